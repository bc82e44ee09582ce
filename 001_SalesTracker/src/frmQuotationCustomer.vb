''' <summary>
''' Lets the user pick one active customer from a grid and hands the choice back through CustomerID:
''' the row's cusID after OK, 0 after Close or Escape, and -1 after Detach. On load it fills the
''' grid, styles its eight columns by position, adapts the layout to the edition in lg_Edition, and
''' builds the two search option lists. The grid query depends on the edition, on CallingMenu and on
''' ShowCustomer, so the caller has to set those two properties before the form loads. The floating
''' search panel runs the same kind of base query through ClsConditionBuilder, adding conditions for
''' the customer name, one chosen text field and one chosen lookup value. A fixed-ID option list has
''' to stay matched with the Select Case blocks that read it.
''' </summary>
Public Class frmQuotationCustomer
    Implements ITransaction
    ''' <summary>
    ''' Result of the form, read through CustomerID. Only wp_Ok, wp_Close and tsmiDetach_Click write
    ''' it, so a value the caller set beforehand survives when the form is closed any other way.
    ''' </summary>
    Dim wl_CusID As Long
    ''' <summary>
    ''' Mouse position inside the search group box at the last left-button press. MouseMove
    ''' subtracts it from the current position to drag the box.
    ''' </summary>
    Dim ll_mloc As New Point
    ''' <summary>
    ''' Compared with eSysChild.AllCustomer and eSysChild.ContactedCustomer only when the Enterprise
    ''' edition is opened from the My menu, to choose between all active customers and the ones this
    ''' employee has quoted.
    ''' </summary>
    Dim wl_ShowCustomer As Long
    ''' <summary>
    ''' Declared Long but set and read through the CallingMenuList-typed CallingMenu property.
    ''' </summary>
    Dim ll_CalledMenu As Long

#Region "Properties"

    ''' <summary>
    ''' Only My has its own branch in the queries. Organization, Coordinator and Team all fall to
    ''' Case Else, which lists every active customer.
    ''' </summary>
    Public Enum CallingMenuList As Integer
        My = 1
        Organization = 2
        Coordinator = 3
        Team = 4
    End Enum

    ''' <summary>
    ''' Read by wp_fillGrdCustomer during Load, so it must be assigned before the form is shown.
    ''' Left unset it is 0, which matches no member and takes the Case Else query.
    ''' </summary>
    Public Property CallingMenu() As frmQuotationCustomer.CallingMenuList
        Set(ByVal value As frmQuotationCustomer.CallingMenuList)
            ll_CalledMenu = value
        End Set
        Get
            Return ll_CalledMenu
        End Get

    End Property
    ''' <summary>
    ''' Like CallingMenu, this has to be set before Load because the first grid fill reads it. It
    ''' matters only for Enterprise together with CallingMenuList.My.
    ''' </summary>
    Public Property ShowCustomer() As Long

        Get
            Return wl_ShowCustomer
        End Get
        Set(ByVal value As Long)
            wl_ShowCustomer = value
        End Set

    End Property
    ''' <summary>
    ''' Reads the outcome described on wl_CusID. A positive value is a cusID, 0 means closed without
    ''' choosing, and -1 means detached.
    ''' </summary>
    Public Property CustomerID() As Long

        Get
            Return wl_CusID
        End Get
        Set(ByVal Value As Long)
            wl_CusID = Value
        End Set

    End Property

#End Region

#Region "Form Controls"

    ''' <summary>
    ''' Escape asks for confirmation and then closes with CustomerID 0. Ctrl+O, Ctrl+M and Ctrl+F
    ''' act only when their button is both enabled and visible, so a shortcut cannot reach an action
    ''' whose button is hidden or disabled.
    ''' </summary>
    Private Sub frmComplaintCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim response As Long
                response = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If response = vbYes Then
                    wp_Close()
                End If
            End If

            ' e.KeyData carries the modifier bits, so each Case compares Keys.Control combined
            ' with the letter. A Ctrl+Shift+O press matches none of them.
            If e.Control Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.O
                        If btnOk.Enabled = True And btnOk.Visible = True Then
                            wp_Ok()
                        End If
                    Case Keys.Control Or Keys.M
                        If tsdbOptions.Enabled = True And tsdbOptions.Visible = True Then
                            tsdbOptions.ShowDropDown()
                        End If
                    Case Keys.Control Or Keys.F
                        If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then
                            wp_showSearch()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The grid is filled first because wp_CustomerTableStyles indexes Columns(0) to Columns(7),
    ''' which exist only once a data source is bound. All five steps share one Try, so an exception
    ''' in one step skips every step after it.
    ''' </summary>
    Private Sub frmComplaintCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Try
            wp_Fill()
            wp_CustomerTableStyles()
            wp_SetEdition()
            wp_FillSearchCombo()
            wp_FillSearchText()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Only the Lite edition changes anything. It hides the drop-down search controls and moves
    ''' both search buttons to where those controls were. The box is expanded only while its height
    ''' is set to 172 and is collapsed again right after.
    ''' </summary>
    Private Sub wp_SetEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case Is = enumEdition.Lite
                    lblByDropdown.Visible = False
                    cboSearchCombo.Visible = False
                    cboSearchValue.Visible = False
                    btnCustomerSearch.Location = New Point(375, 94)
                    btnCustomerShowAll.Location = New Point(22, 94)
                    uegbCustomerSearch.Expanded = True
                    uegbCustomerSearch.Height = 172
                    uegbCustomerSearch.Expanded = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow


    End Sub
    ''' <summary>
    ''' Builds the list of single text fields the search panel can filter on. The IDs 1 to 8 are the
    ''' values wp_Search's Select Case maps to customer columns, so any change here must be made
    ''' there too.
    ''' </summary>
    Private Sub wp_FillSearchText()
        Me.Cursor = Cursors.WaitCursor
        Dim dt As New DataTable
        Dim dr As DataRow
        Try
            dt.Columns.Add().ColumnName = "ID"
            dt.Columns.Add().ColumnName = "SearchBy"

            'None option
            dr = dt.NewRow
            dr("ID") = 0
            dr("SearchBy") = "(none)"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Contact Person
            dr = dt.NewRow
            dr("ID") = 1
            dr("SearchBy") = "Contact Person"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Address
            dr = dt.NewRow
            dr("ID") = 2
            dr("SearchBy") = "Address"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Telephone
            dr = dt.NewRow
            dr("ID") = 3
            dr("SearchBy") = "Telephone"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Mobile
            dr = dt.NewRow
            dr("ID") = 4
            dr("SearchBy") = "Mobile"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Email
            dr = dt.NewRow
            dr("ID") = 5
            dr("SearchBy") = "Email"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Website
            dr = dt.NewRow
            dr("ID") = 6
            dr("SearchBy") = "Website"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Notes
            dr = dt.NewRow
            dr("ID") = 7
            dr("SearchBy") = "Notes"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Tax No
            dr = dt.NewRow
            dr("ID") = 8
            dr("SearchBy") = "Tax No."
            dt.Rows.Add(dr)
            dr = Nothing

            ' Sorting by display text and copying with ToTable reorders the rows, for example
            ' Address (2) ahead of Contact Person (1). Each row keeps its ID, so SelectedValue
            ' still maps to the right column.
            dt.DefaultView.Sort = "SearchBy ASC"
            dt = dt.DefaultView.ToTable

            Select Case lg_Edition
                Case Is = enumEdition.Lite
                    ' For Lite, gp_RemoveRow_SearchCombo is called with 4, 6 and 8, the IDs given
                    ' above to Mobile, Website and Tax No.
                    gp_RemoveRow_SearchCombo(dt, 4)
                    gp_RemoveRow_SearchCombo(dt, 6)
                    gp_RemoveRow_SearchCombo(dt, 8)
            End Select

            ' With SelectedIndex -1 nothing is chosen, so wp_Search's Select Case matches no
            ' branch and any text in txtSearch is ignored until a field is picked.
            cboSearch.DataSource = dt
            cboSearch.ValueMember = "ID"
            cboSearch.DisplayMember = "SearchBy"
            cboSearch.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Used by wp_Ok before it reads a row. An empty grid gets a message box plus an error icon,
    ''' while a grid with rows but no current row gets only the icon. An exception is shown, and the
    ''' function then ends with the Boolean default False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid


        Me.Cursor = Cursors.WaitCursor
        Try

            If grdCustomer.RowCount = 0 Then
                MsgBox("No Customer Details Found", MsgBoxStyle.Critical, "SalesTracker")
                epQuotCustomer.SetError(grdCustomer, "No Customer Details Found")
                Return False
            End If

            If grdCustomer.CurrentRow Is Nothing Then
                epQuotCustomer.SetError(grdCustomer, "Select a Customer")
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow


    End Function

#End Region

#Region "Database Routines"
    ''' <summary>
    ''' This form gives ITransaction members behaviour only through wp_Fill and wf_Isvalid. Add,
    ''' Clear, Delete, Edit and Retrieve have empty bodies.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub
    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub
    Public Sub wp_Delete() Implements ITransaction.wp_Delete


    End Sub
    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub
    ''' <summary>
    ''' Delegates to wp_fillGrdCustomer, which Show All also calls directly.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_fillGrdCustomer()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve


    End Sub

    ''' <summary>
    ''' Picks the SQL by edition first, then by CallingMenu, then by ShowCustomer. Every variant
    ''' selects the same eight columns in the same order, which wp_CustomerTableStyles and wp_Ok
    ''' depend on. The Region column comes from a LEFT JOIN, so customers without a region still
    ''' appear with an empty Region.
    ''' </summary>
    Public Sub wp_fillGrdCustomer()
        Dim ls_SQLRevision As String
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case Is = enumEdition.Standard, enumEdition.Professional, enumEdition.Premium
                    ls_SQLRevision = " SELECT cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                                     " cus.cusMobileNo, " & _
                                     " cus.cusEmail " & _
                                     " FROM " & _
                                     " Customer cus" & _
                                     " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                                     " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                                     " Order by cus.cusName "

                ' Only My narrows the list, and only when ShowCustomer is ContactedCustomer. Every
                ' other menu value takes Case Else.
                Case enumEdition.Enterprise
                    Select Case CallingMenu

                        Case CallingMenuList.My
                            If wl_ShowCustomer = eSysChild.AllCustomer Then
                                ls_SQLRevision = " SELECT cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                                                " cus.cusMobileNo, " & _
                                                " cus.cusEmail " & _
                                                " FROM " & _
                                                " Customer cus" & _
                                                " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                                                " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                                                " Order by cus.cusName "
                            ElseIf wl_ShowCustomer = eSysChild.ContactedCustomer Then
                                ' The inner join with QuotationHeader yields one row per
                                ' quotation. DISTINCT collapses them, so a customer with three
                                ' quotations by employee ObjectForm.gl_EmpID appears once.
                                ls_SQLRevision = " SELECT Distinct cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                                 " cus.cusMobileNo, " & _
                                 " cus.cusEmail " & _
                                 " FROM " & _
                                 " QuotationHeader quh INNER JOIN Customer cus ON cus.cusID=quh.cusID   " & _
                                 " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                                 " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                                 " AND empID= " & ObjectForm.gl_EmpID & _
                                 " Order by cus.cusName "
                            End If

                        Case Else

                            ls_SQLRevision = " SELECT cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                                                " cus.cusMobileNo, " & _
                                                " cus.cusEmail " & _
                                                " FROM " & _
                                                " Customer cus" & _
                                                " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                                                " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                                                " Order by cus.cusName "

                    End Select

            End Select
            ' The new table replaces whatever the grid showed, including search results, so Show
            ' All discards filters without touching the search boxes.
            grdCustomer.DataSource = clsDataStore.Access.FillStatement(ls_SQLRevision)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Formats the grid purely by column position, 0 cusID through 7 cusEmail, matching the select
    ''' lists in the queries. Every visible column is read-only, so the grid is only for choosing.
    ''' </summary>
    Private Sub wp_CustomerTableStyles()
        Me.Cursor = Cursors.WaitCursor
        Try

            With grdCustomer
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                ' cusID is hidden rather than removed because wp_Ok still reads it by the name
                ' "cusID".
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Name"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 160
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Contact Person"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 130
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                ' Basic and Lite hide the Region column. All other editions show it with a header
                ' and an 80-pixel width.
                If lg_Edition = enumEdition.Basic Or lg_Edition = enumEdition.Lite Then
                    .Columns(3).Visible = False
                Else
                    .Columns(3).HeaderText = "Region"
                    .Columns(3).ReadOnly = True
                    .Columns(3).Resizable = DataGridViewTriState.True
                    .Columns(3).Width = 80
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(4).HeaderText = "Address"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 90
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Telephone"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 105
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Mobile follows the same edition rule as Region.
                If lg_Edition = enumEdition.Basic Or lg_Edition = enumEdition.Lite Then
                    .Columns(6).Visible = False
                Else
                    .Columns(6).HeaderText = "Mobile"
                    .Columns(6).ReadOnly = True
                    .Columns(6).Resizable = DataGridViewTriState.True
                    .Columns(6).Width = 120
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(7).HeaderText = "Email"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 90
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' Builds the list of lookup fields for the drop-down search. ID 1 is Customer Type and ID 2 is
    ''' Region, and cboSearchCombo_SelectionChangeCommitted and wp_Search both branch on those
    ''' values. After sorting, "(none)" keeps ID 0, which disables the value list.
    ''' </summary>
    Private Sub wp_FillSearchCombo()
        Me.Cursor = Cursors.WaitCursor

        Dim dt As New DataTable
        Dim dr As DataRow
        Try
            dt.Columns.Add().ColumnName = "ID"
            dt.Columns.Add().ColumnName = "SearchByCombo"

            'None option
            dr = dt.NewRow
            dr("ID") = 0
            dr("SearchByCombo") = "(none)"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Type
            dr = dt.NewRow
            dr("ID") = 1
            dr("SearchByCombo") = "Customer Type"
            dt.Rows.Add(dr)
            dr = Nothing

            'Customer Region
            dr = dt.NewRow
            dr("ID") = 2
            dr("SearchByCombo") = "Region"
            dt.Rows.Add(dr)
            dr = Nothing

            dt.DefaultView.Sort = "SearchByCombo ASC"
            dt = dt.DefaultView.ToTable


            cboSearchCombo.DataSource = dt
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The toolbar renderer is assigned after InitializeComponent because TlStrip exists only once
    ''' the designer code has created it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        TlStrip.Renderer = New ClsToolbarRenderer

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Shared by btnClose and Escape. Writing 0 before closing lets the caller tell "closed without
    ''' a choice" apart from a cusID or the -1 of Detach.
    ''' </summary>
    Private Sub wp_Close()
        Try
            wl_CusID = 0
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes with -1, a third outcome besides a positive cusID and 0.
    ''' </summary>
    Private Sub tsmiDetach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDetach.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wl_CusID = -1
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Builds the same base query as wp_fillGrdCustomer but leaves out ORDER BY, because
    ''' ClsConditionBuilder adds its conditions to BaseQuery and the sort has to come after them.
    ''' Three optional criteria may be added: name, one text field and one lookup value. A rejected
    ''' character stops the search before the grid changes.
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_SQL As String
        Dim ls_Condition As New ClsConditionBuilder
        Me.Cursor = Cursors.WaitCursor

        Try
            Select Case lg_Edition
                Case Is = enumEdition.Standard, enumEdition.Professional, enumEdition.Premium
                    ls_SQL = " SELECT cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                         " cus.cusMobileNo, " & _
                         " cus.cusEmail " & _
                         " FROM " & _
                         " Customer cus" & _
                         " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                         " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                         " "

                Case enumEdition.Enterprise
                    Select Case CallingMenu

                        Case CallingMenuList.My
                            If wl_ShowCustomer = eSysChild.AllCustomer Then
                                ls_SQL = " SELECT cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                                     " cus.cusMobileNo, " & _
                                     " cus.cusEmail " & _
                                     " FROM " & _
                                     " Customer cus" & _
                                     " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                                     " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                                     " "

                            ElseIf wl_ShowCustomer = eSysChild.ContactedCustomer Then
                                ls_SQL = " SELECT Distinct cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                                     " cus.cusMobileNo, " & _
                                     " cus.cusEmail " & _
                                     " FROM " & _
                                     " QuotationHeader quh INNER JOIN Customer cus ON cus.cusID=quh.cusID   " & _
                                     " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                                     " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                                     " AND empID= " & ObjectForm.gl_EmpID & _
                                     " "
                            End If

                        Case Else
                            ls_SQL = " SELECT cus.cusID, cus.cusName, cus.cusContactPerson, Region.usrcName as [Region],cus.cusAddress,cus.cusTelNo, " & _
                                      " cus.cusMobileNo, " & _
                                      " cus.cusEmail " & _
                                      " FROM " & _
                                      " Customer cus" & _
                                      " LEFT JOIN usrChild AS Region ON cus.cusRegion_usrcID = Region.usrcID " & _
                                      " WHERE cusIsActive = " & ClsValueParser.BooleanValue(True) & _
                                      " "
                    End Select

            End Select

            ' Every condition added below is joined onto this base text by the builder, which
            ' returns the whole statement from GetQuery.
            ls_Condition.BaseQuery = ls_SQL


            'customer's name.
            If txtSearchCustomer.Text <> "" Then
                ' Exit Sub leaves the grid as it was and keeps the error icon on the box. The
                ' Finally block still runs, so the cursor is restored.
                If HasSpecialChr(txtSearchCustomer.Text) = True Then
                    epQuotCustomer.SetError(txtSearchCustomer, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                    Exit Sub
                Else
                    epQuotCustomer.SetError(txtSearchCustomer, "")
                    ' Any single quote is doubled before the text goes into the condition,
                    ' matching cus.cusName by Contains.
                    ls_Condition.Add("cus.cusName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchCustomer.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epQuotCustomer.SetError(txtSearchCustomer, "")
            End If

            If txtSearch.Text <> "" Then
                If HasSpecialChr(txtSearch.Text) = True Then
                    epQuotCustomer.SetError(txtSearch, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                    Exit Sub
                Else

                    epQuotCustomer.SetError(txtSearch, "")

                    ' The values are the IDs from wp_FillSearchText, so 2 filters cusAddress and 8
                    ' filters cusTax. "(none)" (0) or no selection adds nothing.
                    Select Case cboSearch.SelectedValue
                        Case 1
                            ls_Condition.Add("cus.cusContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                        Case 2
                            ls_Condition.Add("cus.cusAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                        Case 3
                            ls_Condition.Add("cus.cusTelNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                        Case 4
                            ls_Condition.Add("cus.cusMobileNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                        Case 5
                            ls_Condition.Add("cus.cusEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                        Case 6
                            ls_Condition.Add("cus.cusWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                        Case 7
                            ls_Condition.Add("cus.cusRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                        Case 8
                            ls_Condition.Add("cus.cusTax", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearch.Text.Replace("'", "''"), Nothing, True)
                    End Select

                End If
            End If

            ' Runs only when a lookup value is selected. Choosing "(none)" in cboSearchCombo
            ' resets the value list to index -1, so this block is skipped.
            If Not IsNothing(cboSearchValue.SelectedValue) Then
                Select Case cboSearchCombo.SelectedValue
                    Case 1
                        ' The value is a usrcID loaded by wp_FillSearch_CustomerType_Combo and is
                        ' compared numerically, with Equals, to cusType_usrcID.
                        ls_Condition.Add("cusType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                    Case 2
                        ls_Condition.Add("cusRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                End Select

            End If

            ' Sorting is appended only after the builder has produced the full statement with its
            ' conditions.
            ls_SQL = ls_Condition.GetQuery

            ls_SQL = ls_SQL & "  ORDER BY cus.cusName Asc"

            grdCustomer.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            ' Clears the highlight on the new rows and removes any "No Customer Details Found"
            ' icon left by an earlier failed OK.
            grdCustomer.ClearSelection()
            epQuotCustomer.SetError(grdCustomer, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Validation runs before the cusID is read. The value comes from the current row's hidden
    ''' cusID column and is stored before closing, so the caller finds it in CustomerID.
    ''' </summary>
    Private Sub wp_Ok()
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                If grdCustomer.RowCount > 0 Then
                    wl_CusID = grdCustomer("cusID", grdCustomer.CurrentRow.Index).Value
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The first Select only enables the value list for IDs other than 0, clearing it for "(none)".
    ''' The second reloads it from usrChild for Customer Type (1) or Region (2).
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    cboSearchValue.Enabled = False
                    cboSearchValue.SelectedIndex = -1
                Case Else
                    cboSearchValue.Enabled = True
            End Select

            Select Case cboSearchCombo.SelectedValue
                Case 1
                    wp_FillSearch_CustomerType_Combo()
                Case 2
                    wp_FillSearch_Region_Combo()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the active usrChild rows under parent eUsrParent.CustomerType, sorted by name. Their
    ''' usrcID is what wp_Search compares with cusType_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerType_Combo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.CustomerType & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            ' Starts with nothing selected, so no filter applies until the user picks a value.
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern for regions. These usrcID values match cusRegion_usrcID, the column the grid
    ''' queries join to label Region.
    ''' </summary>
    Private Sub wp_FillSearch_Region_Combo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Region & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' "(none)" disables txtSearch and empties it so stale text is not sent to wp_Search. The
    ''' WhiteSmoke and White back colours show whether the box is active.
    ''' </summary>
    Private Sub cboSearch_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor

        Try
            Select Case cboSearch.SelectedValue
                Case 0
                    txtSearch.Enabled = False
                    txtSearch.BackColor = Color.WhiteSmoke
                    txtSearch.Text = ""
                Case Else
                    txtSearch.Enabled = True
                    txtSearch.BackColor = Color.White
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow


    End Sub

    Private Sub btnCustomerSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            wp_showSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the search panel. When shown, it sits 600 pixels left of the toolbar's right edge
    ''' and 10 below its top, for example (300, 10) for Right 900 and Top 0, and focus goes to the
    ''' name box. When hidden, focus moves to the grid before the panel disappears, so keyboard
    ''' input lands there afterwards.
    ''' </summary>
    Private Sub wp_showSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If uegbCustomerSearch.Visible = False Then
                uegbCustomerSearch.Visible = True
                uegbCustomerSearch.Expanded = True
                uegbCustomerSearch.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtSearchCustomer.Focus()
            Else
                grdCustomer.Focus()
                uegbCustomerSearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Stores the grab point for the drag done in MouseMove. Only the left button starts a drag.
    ''' </summary>
    Private Sub uegbCustomerSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomerSearch.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub uegbCustomerSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomerSearch.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = MouseButtons.Left Then
                ' e.Location is measured from the box, so adding its change since the press keeps
                ' the grab point under the cursor. For example, pressing at (20, 5) and moving to
                ' (35, 9) shifts the box by (15, 4).
                uegbCustomerSearch.Location += e.Location - ll_mloc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Re-runs the unfiltered query but leaves the search boxes filled, so pressing Search again
    ''' restores the filtered view.
    ''' </summary>
    Private Sub btnCustomerShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_fillGrdCustomer()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only hides the panel. Entered criteria stay and are still there when the panel is shown
    ''' again.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbCustomerSearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Firebrick on hover and black on MouseLeave give the close button its highlight.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
