' Lets a user choose one active employee from a combo box and either add that employee to, or
' change them within, a team-member DataTable that the caller supplies and keeps. The caller sets
' the table, the row key and the owner's ID through the properties before the form is shown. On
' load, the combo is filled with active employees other than the owner, and a nonzero key
' preselects that row's employee. OK, from the button or Ctrl+O, needs a selection; it then adds a
' row when the key is zero or rewrites the keyed row otherwise, marks it IsDirty and closes the
' form. Both paths reject an employee already held by another row that is not flagged IsDeleted.
Imports System.ComponentModel

''' <summary>
''' This class has been implemented using the Transaction Interface 
''' </summary>
''' <remarks>This class is used to Add new TeamMember for TeamLead chosed from the combo box</remarks>
''' <Purpose>This class is designed  to add the TeamMember</Purpose>
Public Class FrmTeamMember
    Implements ITransaction

    ''' <summary>
    ''' Shared with the caller through odt_TeamMembers as the same object, so rows added or edited
    ''' here are visible to the caller after the form closes.
    ''' </summary>
    Dim odt_Team As DataTable
    ''' <summary>
    ''' Zero selects add mode in wp_Ok; a positive value is looked up with Rows.Find, so it must
    ''' match the table's primary key column.
    ''' </summary>
    Dim wl_TMemberID As Long
    ''' <summary>
    ''' Excluded from the employee list built by wp_Fill, so the owner cannot be chosen as a member.
    ''' </summary>
    Dim wl_OwnerID As Long

#Region " Class Variable"

    Public Property StaticID() As Long
        Get
            Return (wl_TMemberID)
        End Get
        Set(ByVal Value As Long)
            wl_TMemberID = Value
        End Set
    End Property

    Public Property odt_TeamMembers() As DataTable
        Get
            Return (odt_Team)
        End Get
        Set(ByVal Value As DataTable)
            odt_Team = Value
        End Set
    End Property


    Public Property OwnerID() As Long
        Get
            Return (wl_OwnerID)
        End Get
        Set(ByVal Value As Long)
            wl_OwnerID = Value
        End Set
    End Property

#End Region


#Region " ITransaction Member"

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim odr_Row As DataRow = odt_Team.NewRow
        Try
            Dim wl_Memberid As Long
            wl_Memberid = CType(cboTeamMember.SelectedValue, Long)
            ' Rows with IsDeleted True are ignored, so an employee removed earlier can be added
            ' again; with an active row of empID 12, choosing 12 sets the error and leaves the
            ' form open, while a deleted row of 12 lets the add go ahead.
            For Each odr_Row In odt_Team.Rows
                If odr_Row.Item("IsDeleted") = False And odr_Row.Item("empID") = wl_Memberid Then
                    errProvider.SetError(cboTeamMember, "The employee already exists")
                    Exit Sub
                Else
                    errProvider.SetError(cboTeamMember, "")
                End If
            Next
            ' The row is built only after the whole table has passed the duplicate scan, and
            ' IsDirty marks it for the caller to persist.
            odr_Row = odt_Team.NewRow
            odr_Row.Item("empID") = wl_Memberid
            odr_Row.Item("empName") = cboTeamMember.Text
            odr_Row.Item("IsDirty") = True
            odt_Team.Rows.Add(odr_Row)
            ' Closing here hands control back to the caller, which then reads the updated table.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            odr_Row = Nothing
        End Try
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Try
            ' Rows.Find needs a primary key on the table; it locates the row chosen by StaticID.
            Dim odr_Row As DataRow = odt_Team.Rows.Find(wl_TMemberID)
            Dim wl_Memberid As Long = CType(cboTeamMember.SelectedValue, Long)
            For Each odr_Other As DataRow In odt_Team.Rows
                ' The edited row is skipped by reference, so keeping the same employee is not a
                ' duplicate: editing a row with empID 5 and choosing 5 again passes the scan.
                If odr_Other IsNot odr_Row AndAlso odr_Other.Item("IsDeleted") = False AndAlso odr_Other.Item("empID") = wl_Memberid Then
                    errProvider.SetError(cboTeamMember, "The employee already exists")
                    Exit Sub
                End If
            Next
            Dim wl_Index As Long
            ' The row is rewritten in place through its index; only empID, empName and IsDirty
            ' change, and all other columns keep their values.
            wl_Index = odt_Team.Rows.IndexOf(odr_Row)
            odt_Team.Rows(wl_Index).Item("empID") = cboTeamMember.SelectedValue
            odt_Team.Rows(wl_Index).Item("empName") = cboTeamMember.Text
            odt_Team.Rows(wl_Index).Item("IsDirty") = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_Query As String
        Try
            ' The query is built by concatenation; with OwnerID 7 it ends "AND empID <> 7 ORDER BY
            ' empName".
            ls_Query = " SELECT empID, empName FROM Employee WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & " AND empID <> " & OwnerID & " ORDER BY empName"
            cboTeamMember.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            cboTeamMember.DisplayMember = "empName"
            cboTeamMember.ValueMember = "empID"
            If cboTeamMember.Items.Count > 0 Then
                ' Binding a data source selects the first item by default; clearing it forces a
                ' real choice, so SelectedValue stays Nothing until the user picks and wp_Ok
                ' reports "Please select the Employee Name".
                cboTeamMember.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Try
            ' A key with no matching row gives Nothing here, and the exception from the next line
            ' is shown in the message box.
            Dim odr_Row As DataRow = odt_Team.Rows.Find(wl_TMemberID)
            cboTeamMember.SelectedValue = odr_Row.Item("empID")
            odr_Row = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region


#Region " Form Level Event"

    Private Sub FrmTeamMember_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape asks for confirmation before closing; Ctrl+O below runs the same path as the
            ' OK button, but only while that button is enabled and visible.
            If e.KeyValue = Keys.Escape Then
                Dim ll_Ans As Long
                ll_Ans = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If ll_Ans = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control = True Then
                Dim keyControl As Keys = e.KeyData
                Select Case (keyControl)
                    Case (Keys.Control Or Keys.O)
                        If btnOk.Enabled And btnOk.Visible Then
                            wp_Ok()
                        End If
                End Select
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub FrmTeamMember_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            Call wp_Fill()
            ' Fill must run first so that the combo already holds the value wp_Retrieve selects.
            If wl_TMemberID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub FrmTeamMember_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " SelectedIndexChanged"

    Private Sub cboTeamMember_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTeamMember.SelectedIndexChanged
        Try
            ' Any earlier validation message is cleared as soon as the user picks another entry.
            errProvider.SetError(cboTeamMember, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Click "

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

    Private Sub wp_Ok()
        Try
            ' SelectedValue is Nothing while no entry is chosen, which is the state wp_Fill leaves
            ' behind.
            If Not IsNothing(cboTeamMember.SelectedValue) Then
                If wl_TMemberID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            Else
                errProvider.SetError(cboTeamMember, "Please select the Employee Name")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnAddEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                ' Code after Close still runs, so the employee form is opened or focused after
                ' this one closes; a single instance is kept in ObjectForm.ObjFrmEmployee and
                ' reused if present.
                Me.Close()
                If IsNothing(ObjectForm.ObjFrmEmployee) Then
                    ObjectForm.ObjFrmEmployee = New frmEmployee
                    ObjectForm.ObjFrmEmployee.MdiParent = BasCommon.ow_Main
                    ObjectForm.ObjFrmEmployee.Show()
                Else
                    ObjectForm.ObjFrmEmployee.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnRefreshEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Refilling picks up employees added elsewhere, but it also clears the current
            ' selection.
            Call wp_Fill()
            cboTeamMember.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor reset sits outside the Try, so it also runs after a caught error.
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region


    ''' <summary>
    ''' Applies the shared BasCommon colour to both the form and its tool strip so they match.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = BasCommon.gc_BackColor
            TlStrip.BackColor = BasCommon.gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Set after InitializeComponent, which is what creates TlStrip.
        TlStrip.Renderer = New ClsToolbarRenderer
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
