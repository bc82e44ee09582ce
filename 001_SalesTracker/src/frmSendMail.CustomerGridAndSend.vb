' Lets the user pick enquiry contacts through lookup filters and dates, then emails each picked
' address and records the outcome per row. The three lookup fill methods load active values into
' "From" list boxes and bind empty tables of the same shape to the matching "To" list boxes.
' wp_FillCustomerGrid turns the comma-joined selection strings and the two date pickers into one
' SQL query and loads dt_CustomerGrid. That table is bound to both grids, so a status written by
' wp_SendMail shows in the send grid with no rebinding. wp_DataTable must run before the column
' styling methods, because they address columns by position. wf_Isvalid reports through the
' form-level ws_Flag.
Partial Public Class frmSendMail
    Inherits System.Windows.Forms.Form

#Region "Declaration of variable"
#End Region

#Region "Functions , Procedures"
#Region "Fill Main ListBox"

    ''' <summary>
    ''' Fill filter listBox(From)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_FillCustomerType()
        ' Any failure while querying or binding is shown in a message box, and the lists may then
        ' stay partly bound.
        Try

            Dim ws_query As String
            ' Only children of the customer-type parent that are flagged active are listed, sorted
            ' by name. ClsValueParser.BooleanValue gives the database form of True.
            ws_query = "SELECT usrcID, usrcName from usrChild" & _
                        " Where usrpID =" & eUsrParent.CustomerType & "" & _
                        " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                        " ORDER BY usrcName ASC"
            ' FillStatement loads the query result into the form's table, which the From list then
            ' shows.
            clsDataStore.Access.FillStatement(ws_query, dt_CustomerTypeMain)

            'setting the from listBox
            lstboxCustTypeFrom.DataSource = dt_CustomerTypeMain

            ' The placeholder row with ID 0 is added after the sorted load, so it appears last
            ' rather than in name order, and it can be selected like any real type.
            Dim dr As DataRow = dt_CustomerTypeMain.NewRow
            dr("usrcName") = "*Not Defined*"
            dr("usrcID") = 0
            dt_CustomerTypeMain.Rows.Add(dr)

            ' Items display usrcName, and SelectedValue returns usrcID, the value that ends up in
            ' the IN lists of the customer query.
            lstboxCustTypeFrom.DisplayMember = "usrcName"
            lstboxCustTypeFrom.ValueMember = "usrcID"

            ' The condition 1 <> 1 matches no row, so dt_CustomerTypeSelect gets the same usrcID
            ' and usrcName columns as the From table but starts empty.
            ws_query = "select usrcID, usrcName from usrChild" & _
                           " Where usrpID =" & eUsrParent.CustomerType & _
                           " AND 1 <> 1" & _
                           " ORDER BY usrcName ASC"
            clsDataStore.Access.FillStatement(ws_query, dt_CustomerTypeSelect)
            'set the listBox 
            lstboxCustTypeTo.DataSource = dt_CustomerTypeSelect
            lstboxCustTypeTo.DisplayMember = "usrcName"
            lstboxCustTypeTo.ValueMember = "usrcID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fill filter listBox (FROM)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_FillCustomerRegion()
        Try
            Dim ws_query As String
            ' Same pattern as the customer types, but for children of the region parent, again
            ' only active ones.
            ws_query = " SELECT usrcID,usrcName FROM usrChild WHERE usrpID =" & eUsrParent.Region & "" & _
                        " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                        " ORDER BY usrcName"
            clsDataStore.Access.FillStatement(ws_query, dt_CustomerRegionMain)

            'setting the from listBox
            lstboxRegionFrom.DataSource = dt_CustomerRegionMain

            ' The region list also gets a trailing "*Not Defined*" entry whose value is 0.
            Dim dr As DataRow = dt_CustomerRegionMain.NewRow
            dr("usrcName") = "*Not Defined*"
            dr("usrcID") = 0
            dt_CustomerRegionMain.Rows.Add(dr)

            'set the listbox properties
            lstboxRegionFrom.DisplayMember = "usrcName"
            lstboxRegionFrom.ValueMember = "usrcID"

            ' No rows are returned, so the To list starts empty while keeping the region columns.
            ws_query = " SELECT usrcID,usrcName FROM usrChild WHERE usrpID =" & eUsrParent.Region & "" & _
                       " AND 1 <> 1" & _
                       " ORDER BY usrcName"
            clsDataStore.Access.FillStatement(ws_query, dt_CustomerRegionSelect)

            'setting the from listBox
            lstboxRegionTo.DataSource = dt_CustomerRegionSelect

            'set the listbox properties
            lstboxRegionTo.DisplayMember = "usrcName"
            lstboxRegionTo.ValueMember = "usrcID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Fill filter listBox(From)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_FillProduct()
        Try

            Dim ws_query As String
            ' Products come straight from the Product table and are filtered on their own active
            ' flag, not on a usrChild parent.
            ws_query = " SELECT ProdID, ProdName FROM Product" & _
                        " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                        " ORDER BY ProdName"
            clsDataStore.Access.FillStatement(ws_query, dt_ProductListMain)

            'setting the from listBox
            lstProductFrom.DataSource = dt_ProductListMain

            ' The placeholder product uses ProdID 0 and is appended after the name-sorted rows.
            Dim dr As DataRow = dt_ProductListMain.NewRow
            dr("ProdName") = "*Not Defined*"
            dr("ProdID") = 0
            dt_ProductListMain.Rows.Add(dr)

            'set the listbox properties
            lstProductFrom.DisplayMember = "ProdName"
            lstProductFrom.ValueMember = "ProdID"

            ' This returns the product columns with no rows, giving an empty To list of the same
            ' shape.
            ws_query = " SELECT ProdID, ProdName FROM Product" & _
                       " WHERE 1 <> 1" & _
                       " ORDER BY ProdName"
            clsDataStore.Access.FillStatement(ws_query, dt_ProductListSelect)

            'setting the from listBox
            lstProductTo.DataSource = dt_ProductListSelect

            'set the listbox properties
            lstProductTo.DisplayMember = "ProdName"
            lstProductTo.ValueMember = "ProdID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Close"
    ''' <summary>
    ''' Close The Form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_Exit()
        ' Close runs the form's normal closing sequence. An error raised during it is shown
        ' instead of passed to the caller.
        Try
            'Forms , variable and objects are destroyed here
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Fill Customer grid"
    ''' <summary>
    ''' Fill Grid whenever user click on >>(grid to listBox)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_FillCustomerGrid()
        ' The query text is built up step by step. The condition builder only adds the e-mail and
        ' date conditions.
        Dim ws_qry As String = ""
        Dim objConditionBuilder As New ClsConditionBuilder
        Try
            ' The module decides the base query. MYENQUIRYLEAD_EMAIL limits rows to gl_empID and
            ' already has a WHERE, while ORGENQUIRYLED_EMAIL has none. That is why later steps add
            ' the status filter with AND in one case and WHERE in the other. The outer join to
            ' enquiryproduct allows filtering on Prodid, and DISTINCT folds the copies it creates.
            ' For example, an enquiry with three products gives three joined rows but one Name,
            ' Contact Person and E-MailID row.
            Select Case wl_ModID
                Case g_enmModule.MYENQUIRYLEAD_EMAIL
                    ws_qry = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqEmail As [E-MailID]" & _
                            " FROM Enquiry" & _
                          " left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid" & _
                            " WHERE empID = " & gl_empID & ""

                Case g_enmModule.ORGENQUIRYLED_EMAIL
                    ws_qry = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqEmail As [E-MailID]" & _
                              " FROM Enquiry" & _
                              " left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid "


            End Select


            ''quotation the deletetion related

            If ws_CustTypeSelection <> "" Or ws_EnquiryTypeSelection <> "" Or ws_ProductSelection <> "" Or ws_RegionSelection <> "" Or ws_SourceSelection <> "" Then

                ' At least one list filter is set here, so the status filter comes first, then the
                ' non-empty e-mail condition, then each IN list.
                Select Case wl_ModID
                    Case g_enmModule.MYENQUIRYLEAD_EMAIL
                        ws_qry = ws_qry + " AND enqStatus_syscID=0 "
                    Case g_enmModule.ORGENQUIRYLED_EMAIL
                        ws_qry = ws_qry + " WHERE enqStatus_syscID=0 "
                End Select
                objConditionBuilder.BaseQuery = ws_qry
                ' This asks the builder for the base query plus a condition that enqEmail differs
                ' from an empty string, so contacts without an address are left out.
                objConditionBuilder.Add("enqEmail", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)
                ws_qry = objConditionBuilder.GetQuery

                ' Each selection string is pasted as is inside IN (...), so it must already be a
                ' comma-separated list of IDs. For example, "3,7" gives "AND enqType_usrcID In
                ' (3,7)".
                If ws_EnquiryTypeSelection <> "" Then
                    ws_qry = ws_qry & " AND enqType_usrcID In (" & ws_EnquiryTypeSelection & ")"
                End If
                If ws_SourceSelection <> "" Then
                    ws_qry = ws_qry & " AND enqSource_usrcID In (" & ws_SourceSelection & ")"
                End If
                If ws_RegionSelection <> "" Then
                    ws_qry = ws_qry & " AND enqRegion_usrcID In (" & ws_RegionSelection & ")"
                End If

                If ws_CustTypeSelection <> "" Then
                    ws_qry = ws_qry & " AND enqCustType_usrcID IN (" & ws_CustTypeSelection & ")"
                End If

                If ws_ProductSelection <> "" Then
                    ws_qry = ws_qry & " AND Prodid IN (" & ws_ProductSelection & ")"
                End If

                ' Date cases: with both pickers checked, the range is from-date to to-date. With
                ' only From checked, the range ends at today's date. With only To checked, it
                ' starts at the earliest enquiry date. Clearing BaseQuery makes GetQuery return
                ' just the date condition, which is then joined with AND.
                If (dtpFromDt.Checked = True And dtpToDate.Checked = True) Then
                    objConditionBuilder.BaseQuery = ""
                    objConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, dtpToDate.Value, True)
                    Dim ws_condition As String = objConditionBuilder.GetQuery
                    ws_qry = ws_qry & " AND " & ws_condition & ""
                End If

                If (dtpFromDt.Checked = True And dtpToDate.Checked = False) Then
                    objConditionBuilder.BaseQuery = ""
                    ' Now.Date drops the time part, so the open upper bound is midnight today.
                    objConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, Now.Date, True)
                    Dim ws_condition As String = objConditionBuilder.GetQuery
                    ws_qry = ws_qry & " AND " & ws_condition & ""
                End If

                If (dtpToDate.Checked = True And dtpFromDt.Checked = False) Then
                    ' The earliest enqDate is taken over the whole enquiry table, not just the
                    ' current employee's rows, so it covers every possible start date.
                    Dim ws_date As Date = CDate(clsDataStore.Access.GetSingleValue("SELECT min(enqDate) from enquiry"))
                    objConditionBuilder.BaseQuery = ""
                    objConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ws_date, dtpToDate.Value, True)
                    Dim ws_condition As String = objConditionBuilder.GetQuery
                    ws_qry = ws_qry & " AND " & ws_condition & ""
                End If
                ' The customer table is refilled and rebound, so both grids show the new result
                ' through the shared table.
                clsDataStore.Access.FillStatement(ws_qry, dt_CustomerGrid)
                grdCustomerList.DataSource = dt_CustomerGrid
            Else
                ' With no list filter set, only a date filter can apply. The three checks below
                ' cannot be true together, so exactly one of them builds the query, or none does
                ' if no date is checked.
                If (dtpFromDt.Checked = True And dtpToDate.Checked = True) Then
                    ' A fresh builder keeps the e-mail condition and the date condition apart.
                    objConditionBuilder = New ClsConditionBuilder

                    Select Case wl_ModID
                        Case g_enmModule.MYENQUIRYLEAD_EMAIL
                            ws_qry = ws_qry + " AND enqStatus_syscID=0 "
                        Case g_enmModule.ORGENQUIRYLED_EMAIL
                            ws_qry = ws_qry + " WHERE enqStatus_syscID=0 "
                    End Select
                    objConditionBuilder.BaseQuery = ws_qry
                    objConditionBuilder.Add("enqEmail", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)
                    ws_qry = objConditionBuilder.GetQuery

                    ' A second fresh builder with an empty base query yields the date condition
                    ' alone.
                    objConditionBuilder = New ClsConditionBuilder
                    objConditionBuilder.BaseQuery = ""
                    objConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, dtpToDate.Value, True)
                    Dim ws_condition As String = objConditionBuilder.GetQuery
                    ws_qry = ws_qry & " AND " & ws_condition & ""
                    clsDataStore.Access.FillStatement(ws_qry, dt_CustomerGrid)
                    grdCustomerList.DataSource = dt_CustomerGrid
                End If

                If (dtpFromDt.Checked = True And dtpToDate.Checked = False) Then

                    ' Same build as above, but the range runs from the From date to today.
                    objConditionBuilder = New ClsConditionBuilder

                    Select Case wl_ModID
                        Case g_enmModule.MYENQUIRYLEAD_EMAIL
                            ws_qry = ws_qry + " AND enqStatus_syscID=0 "
                        Case g_enmModule.ORGENQUIRYLED_EMAIL
                            ws_qry = ws_qry + " WHERE enqStatus_syscID=0 "
                    End Select
                    objConditionBuilder.BaseQuery = ws_qry
                    objConditionBuilder.Add("enqEmail", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)
                    ws_qry = objConditionBuilder.GetQuery

                    objConditionBuilder = New ClsConditionBuilder
                    objConditionBuilder.BaseQuery = ""
                    objConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, Now.Date, True)
                    Dim ws_condition As String = objConditionBuilder.GetQuery
                    ws_qry = ws_qry & " AND " & ws_condition & ""
                    clsDataStore.Access.FillStatement(ws_qry, dt_CustomerGrid)
                    grdCustomerList.DataSource = dt_CustomerGrid
                End If

                If (dtpToDate.Checked = True And dtpFromDt.Checked = False) Then

                    ' The lower bound again comes from the earliest enquiry date in the table.
                    Dim ws_date As Date = CDate(clsDataStore.Access.GetSingleValue("SELECT min(enqDate) from enquiry"))

                    objConditionBuilder = New ClsConditionBuilder
                    Select Case wl_ModID
                        Case g_enmModule.MYENQUIRYLEAD_EMAIL
                            ws_qry = ws_qry + " AND enqStatus_syscID=0 "
                        Case g_enmModule.ORGENQUIRYLED_EMAIL
                            ws_qry = ws_qry + " WHERE enqStatus_syscID=0 "
                    End Select

                    objConditionBuilder.BaseQuery = ws_qry
                    objConditionBuilder.Add("enqEmail", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)
                    ws_qry = objConditionBuilder.GetQuery

                    objConditionBuilder = New ClsConditionBuilder
                    objConditionBuilder.BaseQuery = ""
                    objConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ws_date, dtpToDate.Value, True)
                    Dim ws_condition As String = objConditionBuilder.GetQuery
                    ws_qry = ws_qry & " AND " & ws_condition & ""
                    clsDataStore.Access.FillStatement(ws_qry, dt_CustomerGrid)
                    grdCustomerList.DataSource = dt_CustomerGrid

                End If
            End If

            ' With no filter of any kind, the query is rebuilt from scratch with the status filter
            ' written into the WHERE clause directly. The earlier Else branch has already done
            ' nothing in this case.
            If ws_CustTypeSelection = "" And ws_EnquiryTypeSelection = "" And ws_ProductSelection = "" And ws_RegionSelection = "" And ws_SourceSelection = "" And dtpFromDt.Checked = False And dtpToDate.Checked = False Then
                objConditionBuilder = New ClsConditionBuilder

                ws_qry = String.Empty
                Select Case wl_ModID
                    Case g_enmModule.MYENQUIRYLEAD_EMAIL
                        ws_qry = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqEmail As [E-MailID]" & _
                            " FROM Enquiry" & _
                             " left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid" & _
                        " WHERE enqStatus_syscID=0" & _
                        " AND empID = " & gl_empID & ""

                    Case g_enmModule.ORGENQUIRYLED_EMAIL
                        ws_qry = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqEmail As [E-MailID]" & _
                              " FROM Enquiry" & _
                               " left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid" & _
                              " WHERE enqStatus_syscID=0 "
                End Select


                objConditionBuilder.BaseQuery = ws_qry
                objConditionBuilder.Add("enqEmail", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)
                ' The only added condition is the non-empty e-mail check, so every active-status
                ' contact with an address in scope is loaded.
                ws_qry = objConditionBuilder.GetQuery
                clsDataStore.Access.FillStatement(ws_qry, dt_CustomerGrid)
                grdCustomerList.DataSource = dt_CustomerGrid
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Delete customer from grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_RemoveCustomerGrid()
        Try
            If grdCustomerList.Rows.Count > 0 Then

                ' The row behind the grid's current row is deleted, so a sorted grid removes the
                ' customer it shows. AcceptChanges removes the deleted row outright. Left in the
                ' Deleted state it would stay in Rows, and reading its fields in wp_SendMail would
                ' throw.
                CType(grdCustomerList.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
                dt_CustomerGrid.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#Region "Create Datatable and Fill Grid"

    ''' <summary>
    ''' create datatable for customer
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_DataTable()
        Try
            ' A new table replaces any earlier one. The Name, Contact Person and E-MailID columns
            ' share the aliases used in the customer queries. The column order Select, Name,
            ' Contact Person, E-MailID, IsDeleted, Status, Message gives the indexes 0 to 6 that
            ' the styling methods rely on.
            dt_CustomerGrid = New DataTable()
            ' Columns.Add() creates a column with a default name, which is then renamed so later
            ' code can find it by name.
            dt_CustomerGrid.Columns.Add().ColumnName = "Select"
            dt_CustomerGrid.Columns("Select").DataType = GetType(Boolean)
            ' Rows loaded from the query have no Select value, so they start as False.
            dt_CustomerGrid.Columns("Select").DefaultValue = False

            dt_CustomerGrid.Columns.Add().ColumnName = "Name"
            dt_CustomerGrid.Columns("Name").DataType = GetType(String)
            dt_CustomerGrid.Columns("Name").DefaultValue = ""

            dt_CustomerGrid.Columns.Add().ColumnName = "Contact Person"
            dt_CustomerGrid.Columns("Contact Person").DataType = GetType(String)
            dt_CustomerGrid.Columns("Contact Person").DefaultValue = ""

            dt_CustomerGrid.Columns.Add().ColumnName = "E-MailID"
            dt_CustomerGrid.Columns("E-MailID").DataType = GetType(String)
            dt_CustomerGrid.Columns("E-MailID").DefaultValue = ""

            dt_CustomerGrid.Columns.Add().ColumnName = "IsDeleted"
            dt_CustomerGrid.Columns("IsDeleted").DataType = GetType(Boolean)
            ' IsDeleted defaults to False, so new rows pass the view filter and are included when
            ' sending.
            dt_CustomerGrid.Columns("IsDeleted").DefaultValue = False

            dt_CustomerGrid.Columns.Add().ColumnName = "Status"
            ' Status starts as an empty image until a send attempt stores the success or failure
            ' image.
            dt_CustomerGrid.Columns("Status").DataType = GetType(System.Drawing.Bitmap)
            dt_CustomerGrid.Columns("Status").DefaultValue = New System.Drawing.Bitmap(1, 1)

            dt_CustomerGrid.Columns.Add().ColumnName = "Message"
            dt_CustomerGrid.Columns("Message").DataType = GetType(String)
            dt_CustomerGrid.Columns("Message").DefaultValue = ""


            ' The grids are bound only after every column exists, so their generated columns
            ' follow the order above.
            wp_FillDefaultCustomerGrid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' To make default view of grid and bind both grids with the customer table
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_FillDefaultCustomerGrid()
        Try

            ' Both grids bind the table's DefaultView, so this filter hides rows flagged IsDeleted
            ' in both grids at once.
            dt_CustomerGrid.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdCustomerList.DataSource = dt_CustomerGrid
            grdSendMailCustomer.DataSource = dt_CustomerGrid
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#Region "Grid Propertties"
    ''' <summary>
    ''' To add grid properties(only for customer grid)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_AddtableStylesForCustomerList()
        ' Columns are addressed by index, so the column order set in wp_DataTable must not change.
        ' Only Name, Contact Person and E-mail are shown. Select, IsDeleted, Status and Message
        ' are hidden.
        grdCustomerList.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        With grdCustomerList
            'hide column
            .Columns(0).Visible = False
            'to existing column

            .Columns(1).HeaderText = "Name"
            .Columns(1).Width = 300
            .Columns(1).Resizable = DataGridViewTriState.True
            .Columns(1).ReadOnly = True
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            'Contact person column
            .Columns(2).HeaderText = "Contact Person"
            .Columns(2).Width = 300
            .Columns(2).Resizable = DataGridViewTriState.True
            .Columns(2).ReadOnly = True
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            'E-mail column
            .Columns(3).HeaderText = "E-Mail ID"
            ' The e-mail column keeps a fixed width, while the two 300-wide columns before it can
            ' be resized.
            .Columns(3).Width = 207
            .Columns(3).Resizable = DataGridViewTriState.False
            .Columns(3).ReadOnly = True
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            'Hide the column
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False

        End With
    End Sub


    ''' <summary>
    ''' To add grid properties(only for customer grid)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_AddTableStylesForFinalCustomerList()
        ' The send grid uses the same table but shows Name as "Customer Name", the e-mail, and the
        ' status image at index 5. Contact Person and the column at index 4 are hidden.
        grdSendMailCustomer.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        With grdSendMailCustomer
            'hide column
            .Columns(0).Visible = False
            'to existing column

            .Columns(1).HeaderText = "Customer Name"
            .Columns(1).Width = 195
            .Columns(1).Resizable = DataGridViewTriState.True
            .Columns(1).ReadOnly = True
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            'E-mail column
            .Columns(3).HeaderText = "E-Mail ID"
            .Columns(3).Width = 140
            .Columns(3).Resizable = DataGridViewTriState.True
            .Columns(3).ReadOnly = True
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(2).Visible = False

            .Columns(4).HeaderText = "Status"
            .Columns(4).Width = 70
            .Columns(4).Resizable = DataGridViewTriState.True
            .Columns(4).ReadOnly = True
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' This column's header is set, but it stays hidden, so only index 5 shows a status.
            .Columns(4).Visible = False

            .Columns(5).HeaderText = "Status"
            .Columns(5).Width = 100
            .Columns(5).Resizable = DataGridViewTriState.True
            .Columns(5).ReadOnly = True
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
    End Sub

#End Region

#Region "Status of send E-mail"
    ''' <summary>
    ''' Send mail to customter
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_SendMail()
        ' The counters are updated row by row and shown in the labels after the loop.
        Dim _failCount As Integer = 0
        Dim _sucessCount As Integer = 0
        Try
            ' The wait cursor stays on while every send runs on this thread.
            Cursor = Cursors.WaitCursor
            Dim objMail As New clsApp.Utility.Mail.Customer
            Dim ws_mailId As String = String.Empty
            Dim ws_Subject As String = String.Empty
            Dim ws_HTMLData As String = String.Empty
            Dim wb_IsHTML As Boolean
            Dim status As String

            ws_Subject = txtSubject.Text
            ws_HTMLData = txtMsgText.Text

            ' The radio button decides whether SendMail treats the body as HTML or as plain text.
            If rdbtnHTML.Checked = True Then
                wb_IsHTML = True
            Else
                wb_IsHTML = False
            End If
            ' The attachment path text is passed as the last SendMail argument.
            status = txtAttachFileBrowse.Text
            Dim _row As DataRow

            ' This loop walks the table's Rows, not the filtered view, so IsDeleted is checked
            ' here as well. Each row has its own Try, so a failing address is marked and the loop
            ' goes on. For example, with 10 sendable rows where 2 throw, the labels show 8
            ' successes and 2 failures.
            For Each _row In dt_CustomerGrid.Rows
                Try
                    If _row("E-MailID") <> "" And _row("IsDeleted") = False Then
                        ws_mailId = _row("E-MailID")
                        objMail.SendMail(ws_mailId, ws_Subject, ws_HTMLData, wb_IsHTML, status)
                        ' "status" and "message" resolve to the Status and Message columns because
                        ' DataRow column lookup ignores case when there is no exact match.
                        _row("status") = My.Resources.Success
                        _row("message") = "Done"
                        _sucessCount = _sucessCount + 1

                    End If
                Catch ex As Exception
                    ' The failure image and the exception text are stored on that row, so the send
                    ' grid shows why each address failed.
                    _row("status") = My.Resources.Failure
                    _row("message") = ex.Message
                    _failCount = _failCount + 1
                End Try

            Next
            objMail = Nothing
            lblSendMsg.Text = "Mails status"
            lblFailCount.Text = _failCount
            lblSuccessCount.Text = _sucessCount
            ' The total is the number of rows in the customer grid, not the number attempted. Rows
            ' with an empty address count in the total but in neither success nor failure.
            lblGtotalCount.Text = grdCustomerList.Rows.Count
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region


    Private Sub wp_ReadHTML_File(ByVal FileName As String)
        Try
            ' The box is cleared first, so if the read fails it stays empty rather than keeping
            ' the previous message.
            txtMsgText.Text = ""
            ' The whole file is read as text into the message box, which wp_SendMail later sends
            ' as the body.
            txtMsgText.Text = System.IO.File.ReadAllText(FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Returns the outcome through ws_Flag. A disabled subject box skips every check and returns
    ''' True. Otherwise the checks run in order, each failure sets its error text and takes focus,
    ''' so focus ends on the last failing control.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean

        Try
            If txtSubject.Enabled = False Then
                ws_Flag = True
                Return True
            End If
            ' In HTML mode a file path is required. The text box's old error is cleared so only
            ' the current problem is shown.
            If rdbtnHTML.Checked = True Then
                If txtHtmlFilePath.Text = "" Then
                    errProvider.SetError(txtMsgText, "")
                    errProvider.SetError(txtHtmlFilePath, "Please select HTML file.")
                    txtHtmlFilePath.Focus()
                    ws_Flag = False
                Else
                    ws_Flag = True
                End If
            End If
            ' In text mode typed text is required, and any stale error on the file path is
            ' cleared.
            If rdbtnText.Checked = True Then
                If txtMsgText.Text = "" Then
                    errProvider.SetError(txtHtmlFilePath, "")
                    errProvider.SetError(txtMsgText, "Please enter text.")
                    txtMsgText.Focus()
                    ws_Flag = False
                Else
                    ws_Flag = True
                End If
            End If
            ' The subject check runs in both modes and can turn a True from the mode check into
            ' False, for example when an HTML file is chosen but the subject is blank.
            If txtSubject.Text = "" Then
                errProvider.SetError(txtSubject, "")
                errProvider.SetError(txtSubject, "Please enter subject.")
                txtSubject.Focus()
                ws_Flag = False
            End If
            ' An empty message fails in either mode, so in HTML mode it also catches a file that
            ' read as empty.
            If txtMsgText.Text = "" Then
                errProvider.SetError(txtMsgText, "")
                errProvider.SetError(txtMsgText, "Please enter Message.")
                txtMsgText.Focus()
                ws_Flag = False
            End If

            Return ws_Flag
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Exit Function inside the Catch returns the Boolean default, False, so an error
            ' during validation blocks sending.
            Exit Function
        End Try

    End Function

#End Region

End Class
