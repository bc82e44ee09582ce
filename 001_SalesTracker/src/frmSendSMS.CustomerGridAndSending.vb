' Fills the region and product pick lists, loads enquiry contacts into a customer grid according
' to the chosen filters and dates, and sends an SMS to each listed mobile number. wp_DataTable
' builds the shape of dt_CustomerGrid and wp_FillDefaultCustomerGrid binds that one table to both
' grdCustomerList and grdSendSMSCustomer, so a change to a row shows in both grids.
' wp_FillCustomerGrid loads query results into that table from the ws_*Selection strings, wl_ModID
' and the two date pickers. wp_SplitMobileNo can then turn multi-number entries into one row per
' number. wp_SendSMS walks the table and records a status image and message on each row.
Imports SalesTracker.clsApp
Partial Public Class frmSendSMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the active regions of eUsrParent.Region into the left list box and gives the right
    ''' list box an empty table with the same columns, for regions moved across.
    ''' </summary>
    Private Sub wp_FillCustomerRegion()
        Try

            Dim ls_SQL As String

            ls_SQL = " SELECT usrcID,usrcName FROM usrChild WHERE usrpID =" & eUsrParent.Region & ""
            ls_SQL = ls_SQL & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""
            ls_SQL = ls_SQL & " ORDER BY usrcName"

            clsDataStore.Access.FillStatement(ls_SQL, dt_CustomerRegionMain)

            lstboxRegionFrom.DataSource = dt_CustomerRegionMain
            ' The placeholder row with ID 0 is added after the ordered fill, so it sits at the end
            ' of the table rather than in name order.
            Dim drRow As DataRow = dt_CustomerRegionMain.NewRow
            drRow("usrcName") = "*Not Defined*"
            drRow("usrcID") = 0
            dt_CustomerRegionMain.Rows.Add(drRow)

            lstboxRegionFrom.DisplayMember = "usrcName"
            lstboxRegionFrom.ValueMember = "usrcID"

            ' The condition 1 <> 1 is never true, so this returns no rows but still gives
            ' dt_CustomerRegionSelect the usrcID and usrcName columns that the bound list box
            ' needs.
            ls_SQL = " SELECT usrcID,usrcName FROM usrChild WHERE usrpID =" & eUsrParent.Region & " AND 1 <> 1 ORDER BY usrcName"
            clsDataStore.Access.FillStatement(ls_SQL, dt_CustomerRegionSelect)

            lstboxRegionTo.DataSource = dt_CustomerRegionSelect
            lstboxRegionTo.DisplayMember = "usrcName"
            lstboxRegionTo.ValueMember = "usrcID"


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as wp_FillCustomerRegion: active products plus a "*Not Defined*" row with ID 0
    ''' on the left, and an empty table with the same columns on the right.
    ''' </summary>
    Private Sub wp_FillProduct()
        Try

            Dim ls_SQL As String

            ls_SQL = " SELECT ProdID, ProdName FROM Product"
            ls_SQL = ls_SQL & " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & ""
            ls_SQL = ls_SQL & " ORDER BY ProdName"
            clsDataStore.Access.FillStatement(ls_SQL, dt_ProductListMain)

            lstProductFrom.DataSource = dt_ProductListMain
            Dim drRow As DataRow = dt_ProductListMain.NewRow
            drRow("ProdName") = "*Not Defined*"
            drRow("ProdID") = 0
            dt_ProductListMain.Rows.Add(drRow)

            lstProductFrom.DisplayMember = "ProdName"
            lstProductFrom.ValueMember = "ProdID"

            ' Empty result on purpose, only to give dt_ProductListSelect its columns.
            ls_SQL = " SELECT ProdID, ProdName FROM Product WHERE 1 <> 1 ORDER BY ProdName"
            clsDataStore.Access.FillStatement(ls_SQL, dt_ProductListSelect)

            lstProductTo.DataSource = dt_ProductListSelect
            lstProductTo.DisplayMember = "ProdName"
            lstProductTo.ValueMember = "ProdID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Errors raised while the form closes are shown in a message box and not passed on.
    ''' </summary>
    Private Sub wp_Exit()
        Try
            Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses one of four exclusive paths: any list selection, then From and To both checked, From
    ''' only, or To only. A fifth block at the end covers the case with no selection and no date.
    ''' Each path ends by loading dt_CustomerGrid and rebinding grdCustomerList.
    ''' </summary>
    Private Sub wp_FillCustomerGrid()
        Dim ls_sql As String = ""
        Dim ClsSeached As New ClsConditionBuilder
        Try

            ' MYENQUIRYLEAD_SMSDISPATCH already has a WHERE on empID, so later clauses join with AND.
            ' ORGENQUIRYLED_SMSDISPATCH has no WHERE, so the status clause below must open one. Only
            ' these two values produce a base query.
            Select Case wl_ModID
                Case g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                    ls_sql = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqMoblie As [Mobile No] FROM Enquiry left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid WHERE empID = " & ObjectForm.gl_EmpID & ""

                Case g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                    ls_sql = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqMoblie As [Mobile No] FROM Enquiry left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid "
            End Select


            ' This path is taken when any one of the five selection strings is non-empty. The
            ' date-only paths below are reached only when all five are empty.
            If ws_CustTypeSelection <> "" Or ws_EnquiryTypeSelection <> "" Or ws_ProductSelection <> "" Or ws_RegionSelection <> "" Or ws_SourceSelection <> "" Then
                Select Case wl_ModID
                    Case g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                        ls_sql = ls_sql + " AND enqStatus_syscID=0"
                    Case g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                        ls_sql = ls_sql + " WHERE enqStatus_syscID=0"
                End Select
                ' The status clause is added before the base query goes to the builder, so the
                ' builder's conditions follow an existing WHERE.
                ClsSeached.BaseQuery = ls_sql

                ' Excludes enquiries whose mobile field is an empty string. The later " AND ..."
                ' appends rely on the text from GetQuery already having a WHERE.
                ClsSeached.Add("enqMoblie", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)

                ls_sql = ClsSeached.GetQuery
                ' Each selection string is pasted straight into an IN list, so it has to be a
                ' comma-separated list of IDs already. For example "3,7" gives enqType_usrcID In
                ' (3,7).
                If ws_EnquiryTypeSelection <> "" Then
                    ls_sql = ls_sql & " AND enqType_usrcID In (" & ws_EnquiryTypeSelection & ")"
                End If
                If ws_SourceSelection <> "" Then
                    ls_sql = ls_sql & " AND enqSource_usrcID In (" & ws_SourceSelection & ")"
                End If
                If ws_RegionSelection <> "" Then
                    ls_sql = ls_sql & " AND enqRegion_usrcID In (" & ws_RegionSelection & ")"
                End If
                If ws_CustTypeSelection <> "" Then
                    ls_sql = ls_sql & " AND enqCustType_usrcID IN (" & ws_CustTypeSelection & ")"
                End If
                If ws_ProductSelection <> "" Then
                    ls_sql = ls_sql & " AND Prodid IN (" & ws_ProductSelection & ")"
                End If


                ' Date range rules: with both dates checked it runs From to To; with only From it
                ' runs From to Now.Date (today at midnight); with only To it runs from the
                ' earliest enquiry date to To. With neither checked, no date clause is added.
                If dtpFromDt.Checked = True And dtpToDate.Checked = True Then

                    ' With an empty base query, GetQuery yields condition text that is joined onto
                    ' ls_sql after " AND ".
                    ClsSeached.BaseQuery = ""

                    ClsSeached.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, dtpToDate.Value, True)
                    Dim ls_String As String = ClsSeached.GetQuery
                    ls_sql = ls_sql + " AND " + ls_String

                ElseIf dtpFromDt.Checked = True And dtpToDate.Checked = False Then

                    ClsSeached.BaseQuery = ""

                    ClsSeached.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, Now.Date, True)
                    Dim ls_String As String = ClsSeached.GetQuery
                    ls_sql = ls_sql + " AND " + ls_String
                ElseIf dtpToDate.Checked = True And dtpFromDt.Checked = False Then
                    ' The lower bound is the earliest enqDate over the whole Enquiry table, not
                    ' just the rows that match the other filters, so in effect only an upper bound
                    ' applies.
                    Dim dte_min As DateTime = (clsDataStore.Access.GetSingleValue("SELECT min(enqDate) from enquiry"))

                    ClsSeached.BaseQuery = ""

                    ClsSeached.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dte_min, dtpToDate.Value, True)
                    Dim ls_String As String = ClsSeached.GetQuery
                    ls_sql = ls_sql + " AND " + ls_String
                End If

                clsDataStore.Access.FillStatement(ls_sql, dt_CustomerGrid)
                grdCustomerList.DataSource = dt_CustomerGrid

            ElseIf dtpFromDt.Checked = True And dtpToDate.Checked = True Then

                ' No list selection but at least one date: each of these three paths adds the same
                ' status and mobile conditions as above, then the date range.
                ClsSeached = New ClsConditionBuilder
                Select Case wl_ModID
                    Case g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                        ls_sql = ls_sql + " AND enqStatus_syscID=0"
                    Case g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                        ls_sql = ls_sql + " WHERE enqStatus_syscID=0"
                End Select

                ClsSeached.BaseQuery = ls_sql

                ClsSeached.Add("enqMoblie", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)

                ls_sql = ClsSeached.GetQuery
                ' A new builder holds only the date condition, so the second GetQuery does not
                ' repeat the mobile condition.
                ClsSeached = New ClsConditionBuilder

                ClsSeached.BaseQuery = ""

                ClsSeached.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, dtpToDate.Value, True)
                Dim ls_String As String = ClsSeached.GetQuery
                ls_sql = ls_sql + " AND " + ls_String

                clsDataStore.Access.FillStatement(ls_sql, dt_CustomerGrid)
                grdCustomerList.DataSource = dt_CustomerGrid

            ElseIf dtpFromDt.Checked = True And dtpToDate.Checked = False Then

                ClsSeached = New ClsConditionBuilder
                Select Case wl_ModID
                    Case g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                        ls_sql = ls_sql + " AND enqStatus_syscID=0"
                    Case g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                        ls_sql = ls_sql + " WHERE enqStatus_syscID=0"
                End Select

                ClsSeached.BaseQuery = ls_sql

                ClsSeached.Add("enqMoblie", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)

                ls_sql = ClsSeached.GetQuery
                ClsSeached = New ClsConditionBuilder

                ClsSeached.BaseQuery = ""

                ClsSeached.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDt.Value, Now.Date, True)
                Dim ls_String As String = ClsSeached.GetQuery
                ls_sql = ls_sql + " AND " + ls_String

                clsDataStore.Access.FillStatement(ls_sql, dt_CustomerGrid)
                grdCustomerList.DataSource = dt_CustomerGrid

            ElseIf dtpToDate.Checked = True And dtpFromDt.Checked = False Then

                ' As in the list-selection path, a To-only range starts at the earliest enquiry
                ' date in the table.
                Dim dte_min As DateTime = (clsDataStore.Access.GetSingleValue("SELECT min(enqDate) from enquiry"))

                ClsSeached = New ClsConditionBuilder
                Select Case wl_ModID
                    Case g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                        ls_sql = ls_sql + " AND enqStatus_syscID=0"
                    Case g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                        ls_sql = ls_sql + " WHERE enqStatus_syscID=0"
                End Select

                ClsSeached.BaseQuery = ls_sql

                ClsSeached.Add("enqMoblie", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)

                ls_sql = ClsSeached.GetQuery
                ClsSeached = New ClsConditionBuilder

                ClsSeached.BaseQuery = ""

                ClsSeached.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dte_min, dtpToDate.Value, True)
                Dim ls_String As String = ClsSeached.GetQuery
                ls_sql = ls_sql + " AND " + ls_String

                clsDataStore.Access.FillStatement(ls_sql, dt_CustomerGrid)
                grdCustomerList.DataSource = dt_CustomerGrid

            End If

            'TO FILL FULL DATA
            If ws_CustTypeSelection = "" And ws_EnquiryTypeSelection = "" And ws_ProductSelection = "" And ws_RegionSelection = "" And ws_SourceSelection = "" _
            And dtpFromDt.Checked = False And dtpToDate.Checked = False Then

                ' No selection and no date. These base queries put enqStatus_syscID=0 inside their
                ' WHERE, so here there is no need to choose between AND and WHERE for each module.
                ClsSeached = New ClsConditionBuilder
                ls_sql = String.Empty
                Select Case wl_ModID
                    Case g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                        ls_sql = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqMoblie As [Mobile No] FROM Enquiry left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid WHERE enqStatus_syscID=0 AND empID = " & ObjectForm.gl_EmpID & ""

                    Case g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                        ls_sql = "SELECT distinct enqName as [Name], enqContactPerson AS [Contact Person], enqMoblie As [Mobile No] FROM Enquiry left outer join enquiryproduct ON enquiryproduct.enqid = enquiry.enqid WHERE enqStatus_syscID=0"
                End Select

                ClsSeached.BaseQuery = ls_sql

                ClsSeached.Add("enqMoblie", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.StringType, "", Nothing, True)

                ls_sql = ClsSeached.GetQuery
                clsDataStore.Access.FillStatement(ls_sql, dt_CustomerGrid)
                grdCustomerList.DataSource = dt_CustomerGrid
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current row of grdCustomerList from the table that both grids share.
    ''' </summary>
    Private Sub wp_RemoveCustomerGrid()

        Try
            If grdCustomerList.Rows.Count > 0 Then
                ' Delete followed by AcceptChanges removes the row from the table at once, not
                ' just marks it as deleted. Because both grids show this table, it vanishes from
                ' both.
                CType(grdCustomerList.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
                dt_CustomerGrid.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the grid table's columns in a set order. The styling methods address columns by
    ''' position: 0 Select, 1 Name, 2 Contact Person, 3 Mobile No, 4 IsDeleted, 5 Status, 6 Message.
    ''' </summary>
    Private Sub wp_DataTable()

        Try

            dt_CustomerGrid = New DataTable

            dt_CustomerGrid.Columns.Add().ColumnName = "Select"
            dt_CustomerGrid.Columns("Select").DataType = GetType(Boolean)
            dt_CustomerGrid.Columns("Select").DefaultValue = False

            ' Name, Contact Person and Mobile No match the column aliases in the queries of
            ' wp_FillCustomerGrid, so query results line up with these columns.
            dt_CustomerGrid.Columns.Add().ColumnName = "Name"
            dt_CustomerGrid.Columns("Name").DataType = GetType(String)
            dt_CustomerGrid.Columns("Name").DefaultValue = ""

            dt_CustomerGrid.Columns.Add().ColumnName = "Contact Person"
            dt_CustomerGrid.Columns("Contact Person").DataType = GetType(String)
            dt_CustomerGrid.Columns("Contact Person").DefaultValue = ""

            dt_CustomerGrid.Columns.Add().ColumnName = "Mobile No"
            dt_CustomerGrid.Columns("Mobile No").DataType = GetType(String)
            dt_CustomerGrid.Columns("Mobile No").DefaultValue = ""

            dt_CustomerGrid.Columns.Add().ColumnName = "IsDeleted"
            dt_CustomerGrid.Columns("IsDeleted").DataType = GetType(Boolean)
            dt_CustomerGrid.Columns("IsDeleted").DefaultValue = False

            dt_CustomerGrid.Columns.Add().ColumnName = "Status"
            ' Status starts as an empty image until a send sets the success or failure image.
            dt_CustomerGrid.Columns("Status").DataType = GetType(Bitmap)
            dt_CustomerGrid.Columns("Status").DefaultValue = New Bitmap(1, 1)

            dt_CustomerGrid.Columns.Add().ColumnName = "Message"
            dt_CustomerGrid.Columns("Message").DataType = GetType(String)
            dt_CustomerGrid.Columns("Message").DefaultValue = ""

            ' Binds the table to both grids once its columns exist.
            wp_FillDefaultCustomerGrid()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Binding a DataTable uses its DefaultView, so the row filter and any sorting are shared by
    ''' both grids.
    ''' </summary>
    Private Sub wp_FillDefaultCustomerGrid()
        Try
            ' Rows whose IsDeleted is True are hidden from both grids but stay in the table.
            ' wp_SendSMS also skips them.
            dt_CustomerGrid.DefaultView.RowFilter = "IsDeleted = FALSE"

            grdCustomerList.DataSource = dt_CustomerGrid
            grdSendSMSCustomer.DataSource = dt_CustomerGrid

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Shows only Name, Contact Person and Mobile No (positions 1 to 3) as read-only. Columns 0 and
    ''' 4 to 6 are hidden. The positions assume the column order set in wp_DataTable.
    ''' </summary>
    Private Sub wp_AddtableStylesForCustomerList()

        Me.Cursor = Cursors.WaitCursor

        Try

            grdCustomerList.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdCustomerList
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 300
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Contact Person"
                .Columns(2).Width = 166
                .Columns(2).Resizable = DataGridViewTriState.False
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Mobile No."
                .Columns(3).Width = 166
                .Columns(3).Resizable = DataGridViewTriState.False
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).Visible = False
                .Columns(5).Visible = False
                .Columns(6).Visible = False

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The send grid shows Customer Name (1), Mobile No (3) and the Status image (5). Column 6,
    ''' Message, keeps its default settings.
    ''' </summary>
    Private Sub wp_AddTableStylesForFinalCustomerList()

        Me.Cursor = Cursors.WaitCursor

        Try

            grdSendSMSCustomer.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)


            With grdSendSMSCustomer
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Customer Name"
                .Columns(1).Width = 180
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Mobile No."
                .Columns(3).Width = 120
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Contact Person is hidden in the send grid, though the row still holds it.
                .Columns(2).Visible = False

                .Columns(4).HeaderText = "Status"
                .Columns(4).Width = 70
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Column 4 is IsDeleted. It gets a header and width but then is hidden.
                .Columns(4).Visible = False

                .Columns(5).HeaderText = "Status"
                .Columns(5).Width = 100
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Reads whether SMS is enabled once, into wb_SMSenabled. The helper object is used only for
    ''' that check.
    ''' </summary>
    Private Sub wp_LoadSMSsetting()

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_getSMS As New clsApp.Utility.SMS.Customer
            wb_SMSenabled = ls_getSMS.IsEnable
            ls_getSMS = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sends the text of txtSMSContain to each row with a mobile number that is not marked deleted,
    ''' and records a result on that row. Rows that are skipped keep the blank default status and an
    ''' empty message.
    ''' </summary>
    Private Sub wp_SendSMS()
        Dim drRow As DataRow
        Dim li_Fail As Integer = 0
        Dim li_Pass As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim ls_sendsms As New clsApp.Utility.SMS.Customer
            Dim ls_MobileNo As String
            Dim ls_msg As String = txtSMSContain.Text

            ' The Try inside the loop catches errors row by row, so one failed send marks that row
            ' with the failure image and error text and the loop moves on to the next row.
            For Each drRow In dt_CustomerGrid.Rows
                Try
                    If drRow("Mobile No") <> "" And drRow("IsDeleted") = False Then
                        ls_MobileNo = drRow("Mobile No")
                        ls_sendsms.SendSMS(ls_MobileNo, ls_msg)
                        drRow("status") = My.Resources.Success
                        drRow("message") = "Done"
                        li_Pass = li_Pass + 1
                    End If
                Catch ex As Exception
                    drRow("status") = My.Resources.Failure
                    drRow("message") = ex.Message
                    li_Fail = li_Fail + 1
                End Try
            Next
            ls_sendsms = Nothing

            lblSendMsg.Text = "SMS status"
            lblFailCount.Text = li_Fail
            lblSuccessCount.Text = li_Pass
            ' The total is the visible row count of grdCustomerList, not pass plus fail. For
            ' example, 5 visible rows with one empty number and one failed send show Success 3,
            ' Fail 1 and Total 5.
            lblGtotalCount.Text = grdCustomerList.Rows.Count
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Expands entries that hold several numbers into one row per number, split first on commas and
    ''' then each piece on semicolons. For example "111,222;333" becomes three rows with the same
    ''' Name and Contact Person. Parts are not trimmed, so "111, 222" yields " 222".
    ''' </summary>
    Private Sub wp_SplitMobileNo()
        Dim drRow As DataRow
        Dim ia_splitNo() As String
        Dim dt_tempTable As New DataTable

        ' The copy is made before Clear so the original rows can still be read while the table is
        ' rebuilt.
        dt_tempTable = dt_CustomerGrid.Copy
        dt_CustomerGrid.Clear()


        Try
            For Each drRow In dt_tempTable.Rows
                ' New rows copy only Name, Contact Person and the single number. Select,
                ' IsDeleted, Status and Message go back to their column defaults.
                ia_splitNo = Split(drRow("Mobile No"), ",")
                For i = 0 To ia_splitNo.Length - 1
                    Dim ia_splitNoAll() As String
                    ia_splitNoAll = Split(ia_splitNo(i), ";")
                    For j = 0 To ia_splitNoAll.Length - 1
                        Dim dr_newRow As DataRow
                        dr_newRow = dt_CustomerGrid.NewRow
                        ' Empty parts, from ",," or a trailing separator, are skipped. The new row
                        ' made for such a part is never added and is simply dropped.
                        If ia_splitNoAll(j) <> "" Then
                            dr_newRow("Name") = drRow("Name")
                            dr_newRow("Contact Person") = drRow("Contact Person")
                            dr_newRow("Mobile No") = ia_splitNoAll(j)
                            dt_CustomerGrid.Rows.Add(dr_newRow)
                            ' Accepting after each add leaves every rebuilt row in the Unchanged
                            ' state.
                            dt_CustomerGrid.AcceptChanges()
                        End If
                    Next
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

    ''' <summary>
    ''' Edition 4 shows the export control and hides the all-types checkbox and the enquiry-type
    ''' panel. Other edition values leave these controls as they are.
    ''' </summary>
    Private Sub wp_SetControlEdition()

        Me.Cursor = Cursors.WaitCursor
        Try

            Select Case modLogin.lg_Edition
                Case 4
                    pbExport.Visible = True
                    chkboxAllType.Visible = False
                    panelEnqType.Visible = False
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
