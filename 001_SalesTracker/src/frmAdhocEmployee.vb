''' <summary>
''' Description of frmAdhocEmployee.
''' </summary>
Public Class frmAdhocEmployee
    Implements ITransaction

    ''' <summary>
    ''' Caller's employee table, shared by reference, so rows added or changed here are seen by
    ''' whoever set odt_EmployeeName.
    ''' </summary>
    Private odt_Employee As DataTable
    ''' <summary>
    ''' Key of the row being edited; 0 means the form adds a new row, and a value above 0 makes Load
    ''' retrieve that row.
    ''' </summary>
    Private wl_AdhocEmployeeID As Long

    ''' <summary>
    ''' Set this before the form loads: 0 gives add mode, any other value is looked up as a primary
    ''' key in the employee table.
    ''' </summary>
    Public Property StaticID() As Long
        Get
            Return wl_AdhocEmployeeID
        End Get
        Set(ByVal Value As Long)
            wl_AdhocEmployeeID = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Ok or Retrieve runs, since Add, Edit and Retrieve all work directly on
    ''' this table without a null check.
    ''' </summary>
    Public Property odt_EmployeeName() As DataTable
        Get
            Return odt_Employee
        End Get
        Set(ByVal Value As DataTable)
            odt_Employee = Value
        End Set
    End Property

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
       
    End Function

    ''' <summary>
    ''' Appends the chosen employee to the shared table unless a row with that empID is still
    ''' present with IsDeleted False, then closes.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add

        Dim drv_AdhocEmployee As DataRow = odt_Employee.NewRow
        Try
            ' Local copy of the selected key; it hides the field of the same name, so the field
            ' stays 0 while adding.
            Dim wl_AdhocEmployeeID As Long = CType(cboTeam.SelectedValue, Long)
            ' Example: choosing empID 5 when a row with empID 5 and IsDeleted False exists shows
            ' the error and stops, while a row with empID 5 and IsDeleted True lets the add go
            ' ahead.
            For Each row As DataRow In odt_Employee.Rows
                If row.Item("IsDeleted") = False And row.Item("empID") = wl_AdhocEmployeeID Then
                    'Add the error message to the error provider.
                    errProvider.SetError(cboTeam, "The employee already exists")
                    Exit Sub
                Else
                    errProvider.SetError(cboTeam, "")
                End If
            Next
            ' Only empID and empName are set, so every other column, IsDeleted included, takes the
            ' table's default.
            drv_AdhocEmployee = odt_Employee.NewRow
            drv_AdhocEmployee.Item("empID") = wl_AdhocEmployeeID
            drv_AdhocEmployee.Item("empName") = cboTeam.Text

            ' The row joins the caller's table in the Added state, and closing the form leaves it
            ' there for the caller to save.
            odt_Employee.Rows.Add(drv_AdhocEmployee)
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            drv_AdhocEmployee = Nothing
        End Try

      
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        'Not Required
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        'Not Required
    End Sub

    ''' <summary>
    ''' Rewrites the row keyed by the field in place, refusing a selection that matches another live
    ''' row.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit

        Try
            ' Rows.Find searches on the table's primary key, so the table must have one, or the
            ' exception is shown by the Catch.
            Dim drv_AdhocEmployee As DataRow = odt_Employee.Rows.Find(wl_AdhocEmployeeID)
            For Each row As DataRow In odt_Employee.Rows
                ' The row being edited is left out, so keeping the same employee counts as valid
                ' and is not reported as a duplicate.
                If row IsNot drv_AdhocEmployee And row.Item("IsDeleted") = False And row.Item("empID") = CType(cboTeam.SelectedValue, Long) Then
                    errProvider.SetError(cboTeam, "The employee already exists")
                    Exit Sub
                End If
            Next
            ' If Find returned Nothing, IndexOf gives -1 and the indexed access throws, which ends
            ' in the Catch message.
            Dim arrayIndex As Long = odt_Employee.Rows.IndexOf(drv_AdhocEmployee)
            odt_Employee.Rows(arrayIndex).Item("empID") = cboTeam.SelectedValue
            odt_Employee.Rows(arrayIndex).Item("empName") = cboTeam.Text
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the combo to every active employee, sorted by name, showing empName and returning
    ''' empID as the value.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        Try
            Dim ls_sql As String = " SELECT empID, empName " _
                                   & "FROM Employee " _
                                   & "WHERE empIsActive = " & ClsValueParser.BooleanValue(True) _
                                   & " ORDER BY empName asc"
            Me.cboTeam.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboTeam.DisplayMember = "empName"
            Me.cboTeam.ValueMember = "empID"
            ' Selecting index 0 and then -1 leaves the box blank, so SelectedValue stays Nothing
            ' until the user picks a name and wp_Ok reports the empty choice.
            If cboTeam.Items.Count > 0 Then
                cboTeam.SelectedIndex = 0
                cboTeam.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Preselects the employee of the row keyed by the field; a missing key leaves Find returning
    ''' Nothing, and the Item access then throws into the Catch.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

        Try
            Dim drv_AdhocEmployee As DataRow = odt_Employee.Rows.Find(wl_AdhocEmployeeID)
            cboTeam.SelectedValue = drv_AdhocEmployee.Item("empID")
            drv_AdhocEmployee = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    
    ''' <summary>
    ''' Esc asks before closing; Ctrl+O runs the same path as the Ok button, but only while that
    ''' button is both enabled and visible.
    ''' </summary>
    Private Sub frmAdhocEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' *** ESC: Close
            If e.KeyValue = Keys.Escape Then
                Dim ll_Resp As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Resp = MsgBoxResult.Yes Then wp_Close()
            End If
            ' *** CTRL + O: OK
            If e.Control Then
                ' KeyData holds every modifier, so Ctrl+Shift+O does not match this case.
                Select Case e.KeyData
                    Case Keys.O Or Keys.Control
                        If btnOk.Enabled = True And btnOk.Visible = True Then wp_Ok()
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The list must be filled before Retrieve, because setting SelectedValue only finds an item
    ''' once the combo is bound.
    ''' </summary>
    Private Sub frmAdhocEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            btnAddEmployee.Visible = False
            btnEmployeeRefresh.Visible = False          
            wp_Fill()
         
            If wl_AdhocEmployeeID > 0 Then
                wp_Retrieve()
            End If
          

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub
    ''' <summary>
    ''' Closes this form first, then opens the shared employee form under the main window, or
    ''' focuses it if it already exists.
    ''' </summary>
    Private Sub btnAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Try
            Dim i As Integer = MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If i = DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjFrmEmployee) Then
                    ObjFrmEmployee = New frmEmployee
                    ObjFrmEmployee.MdiParent = ow_Main
                    ObjFrmEmployee.Show()
                Else
                    ObjFrmEmployee.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the combo with the same query as wp_Fill, which drops any current selection.
    ''' </summary>
    Private Sub btnEmployeeRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployeeRefresh.Click

        Try

            Dim ls_sql As String = " SELECT empID, empName " _
                                   & "FROM Employee " _
                                   & "WHERE empIsActive = " & ClsValueParser.BooleanValue(True) _
                                   & " ORDER BY empName asc"
            Me.cboTeam.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboTeam.DisplayMember = "empName"
            Me.cboTeam.ValueMember = "empID"
            If cboTeam.Items.Count > 0 Then
                cboTeam.SelectedIndex = 0
                cboTeam.SelectedIndex = -1

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
           
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Chooses add or edit mode from the field, for example StaticID 0 calls wp_Add and StaticID 7
    ''' calls wp_Edit on the row keyed 7.
    ''' </summary>
    Private Sub wp_Ok()
        Try
            If Not IsNothing(cboTeam.SelectedValue) Then
                If wl_AdhocEmployeeID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If

            Else
                errProvider.SetError(cboTeam, "Please select an Employee Name")
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub


    ''' <summary>
    ''' Enables the add-employee button from the prCanView flag of the current profile for the
    ''' employee module; any failure leaves it disabled.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Dim ls_sql As String
        Dim lb_canAdd As Boolean
        Try
            ls_sql = "SELECT prCanView " & _
                            "FROM ProfileRights " & _
                            "WHERE modID = " & g_enmModule.EMPLOYEE & " " & _
                            "AND profID = " & gl_ProfileID
            ' CType of the single value throws if the query returns no usable value, which sends
            ' control to the Catch and disables the button.
            lb_canAdd = CType(clsDataStore.Access.GetSingleValue(ls_sql), Boolean)

            If lb_canAdd Then
                btnAddEmployee.Enabled = True
            Else
                btnAddEmployee.Enabled = False
            End If


        Catch ex As Exception
            btnAddEmployee.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

    ''' <summary>
    ''' Paints the form and its toolstrip in the application-wide back colour.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The renderer is assigned after InitializeComponent, because TlStrip is only created there.
    ''' </summary>
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Same path as Ctrl+O in KeyDown, so both entry points share the validation in wp_Ok.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
End Class
