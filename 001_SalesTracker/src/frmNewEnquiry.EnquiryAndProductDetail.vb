' Builds the in-memory tables behind the enquiry form's product, attachment, link and FTP grids,
' fills the lookup combos and the enquiry grid from the database, and lets the user add, edit and
' soft-delete product lines. wp_TableFormat has to run before the product-line methods, because
' they all read dt_EnqProdDetail and find rows by its auto-numbered EPDetailStaticID. Deleting
' only sets IsDeleted, and each grid is bound through a DefaultView filter that hides flagged
' rows, so removed rows stay in the tables but drop out of view. After each add, edit or delete
' the Amount of every unflagged row is summed again into the amount boxes. Errors are caught
' inside each method and shown in a message box rather than passed to the caller.
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Enquiry Detail"

#End Region

    ''' <summary>
    ''' Creates all four detail tables from scratch and binds each one to its grid as soon as its
    ''' columns exist; calling it again replaces the tables held in the fields, so any rows they
    ''' held are no longer reachable through them.
    ''' </summary>
    Private Sub wp_TableFormat()
        Try
            dt_EnqProdDetail = New DataTable
            ' EPDetailStaticID is the form-side key for a product line, separate from the database
            ' EPID, so lines that have not been saved yet can still be found by Rows.Find.
            dt_EnqProdDetail.Columns.Add().ColumnName = "EPDetailStaticID"
            dt_EnqProdDetail.Columns("EPDetailStaticID").DataType = GetType(Long)
            dt_EnqProdDetail.PrimaryKey = New DataColumn() {dt_EnqProdDetail.Columns("EPDetailStaticID")}
            ' AutoIncrement needs the integer type set just above; with seed 1 and the default
            ' step of 1, new rows are numbered 1, 2, 3 and so on.
            dt_EnqProdDetail.Columns("EPDetailStaticID").AutoIncrement = True
            dt_EnqProdDetail.Columns("EPDetailStaticID").AutoIncrementSeed = 1

            ' EPID, ProdID and bndID default to 0, so a row added without them still holds a
            ' number rather than DBNull.
            dt_EnqProdDetail.Columns.Add().ColumnName = "EPID"
            dt_EnqProdDetail.Columns("EPID").DataType = GetType(Long)
            dt_EnqProdDetail.Columns("EPID").DefaultValue = 0

            dt_EnqProdDetail.Columns.Add().ColumnName = "ProdID"
            dt_EnqProdDetail.Columns("ProdID").DataType = GetType(Long)
            dt_EnqProdDetail.Columns("ProdID").DefaultValue = 0

            dt_EnqProdDetail.Columns.Add().ColumnName = "ProdName"
            dt_EnqProdDetail.Columns("ProdName").DataType = GetType(String)
            dt_EnqProdDetail.Columns("ProdName").DefaultValue = ""

            dt_EnqProdDetail.Columns.Add().ColumnName = "bndID"
            dt_EnqProdDetail.Columns("bndID").DataType = GetType(Long)
            dt_EnqProdDetail.Columns("bndID").DefaultValue = 0

            dt_EnqProdDetail.Columns.Add().ColumnName = "bndName"
            dt_EnqProdDetail.Columns("bndName").DataType = GetType(String)
            dt_EnqProdDetail.Columns("bndName").DefaultValue = ""

            dt_EnqProdDetail.Columns.Add().ColumnName = "epModel"
            dt_EnqProdDetail.Columns("epModel").DataType = GetType(String)
            dt_EnqProdDetail.Columns("epModel").DefaultValue = ""


            dt_EnqProdDetail.Columns.Add().ColumnName = "Qty"
            dt_EnqProdDetail.Columns("Qty").DataType = GetType(Double)
            dt_EnqProdDetail.Columns("Qty").DefaultValue = 0

            dt_EnqProdDetail.Columns.Add().ColumnName = "Rate"
            dt_EnqProdDetail.Columns("Rate").DataType = GetType(Double)
            dt_EnqProdDetail.Columns("Rate").DefaultValue = 0

            ' The 0 default matters to the totalling loops below: they add every live row's
            ' Amount, and a row whose Amount was never set adds 0 instead of DBNull.
            dt_EnqProdDetail.Columns.Add().ColumnName = "Amount"
            dt_EnqProdDetail.Columns("Amount").DataType = GetType(Double)
            dt_EnqProdDetail.Columns("Amount").DefaultValue = 0

            dt_EnqProdDetail.Columns.Add().ColumnName = "epDescription"
            dt_EnqProdDetail.Columns("epDescription").DataType = GetType(String)
            dt_EnqProdDetail.Columns("epDescription").DefaultValue = ""

            ' Soft-delete flag: False for live lines, set to True by wp_DeleteProductDetail, and
            ' the row stays in the table.
            dt_EnqProdDetail.Columns.Add().ColumnName = "IsDeleted"
            dt_EnqProdDetail.Columns("IsDeleted").DataType = GetType(Boolean)
            dt_EnqProdDetail.Columns("IsDeleted").DefaultValue = False
            ' Binding waits until every column has been added, so the grid gets the full schema in
            ' one pass.
            wp_EnqProductDetail()


            'Attachment
            odt_EnqAttachment = New DataTable
            ' The attachment, link and FTP tables follow the same pattern: an auto-numbered
            ' StaticID key starting at 1, a database ID and enqID that default to 0, detail
            ' columns, and an IsDeleted flag.
            odt_EnqAttachment.Columns.Add().ColumnName = "AttStaticID"
            odt_EnqAttachment.Columns("AttStaticID").DataType = GetType(Long)
            odt_EnqAttachment.PrimaryKey = New DataColumn() {odt_EnqAttachment.Columns("AttStaticID")}
            odt_EnqAttachment.Columns("AttStaticID").AutoIncrement = True
            odt_EnqAttachment.Columns("AttStaticID").AutoIncrementSeed = 1

            odt_EnqAttachment.Columns.Add().ColumnName = "eaID"
            odt_EnqAttachment.Columns("eaID").DataType = GetType(Long)
            odt_EnqAttachment.Columns("eaID").DefaultValue = 0

            odt_EnqAttachment.Columns.Add().ColumnName = "enqID"
            odt_EnqAttachment.Columns("enqID").DataType = GetType(Long)
            odt_EnqAttachment.Columns("enqID").DefaultValue = 0

            odt_EnqAttachment.Columns.Add().ColumnName = "eaDate"
            ' eaDate has no DefaultValue, so a new row holds DBNull here until a date is assigned;
            ' elDate and efDate below behave the same way.
            odt_EnqAttachment.Columns("eaDate").DataType = GetType(Date)

            odt_EnqAttachment.Columns.Add().ColumnName = "eaFileName"
            odt_EnqAttachment.Columns("eaFileName").DataType = GetType(String)
            odt_EnqAttachment.Columns("eaFileName").DefaultValue = ""

            odt_EnqAttachment.Columns.Add().ColumnName = "eaFilePath"
            odt_EnqAttachment.Columns("eaFilePath").DataType = GetType(String)
            odt_EnqAttachment.Columns("eaFilePath").DefaultValue = ""

            odt_EnqAttachment.Columns.Add().ColumnName = "eaType_usrcID"
            odt_EnqAttachment.Columns("eaType_usrcID").DataType = GetType(Long)
            odt_EnqAttachment.Columns("eaType_usrcID").DefaultValue = 0

            'Document Type
            odt_EnqAttachment.Columns.Add().ColumnName = "Document Type"
            ' This column has a space in its name, so any RowFilter or expression that refers to
            ' it must wrap it in square brackets.
            odt_EnqAttachment.Columns("Document Type").DataType = GetType(String)
            odt_EnqAttachment.Columns("Document Type").DefaultValue = ""

            'Remarks
            odt_EnqAttachment.Columns.Add().ColumnName = "eaRemarks"
            odt_EnqAttachment.Columns("eaRemarks").DataType = GetType(String)
            odt_EnqAttachment.Columns("eaRemarks").DefaultValue = ""

            'File Size
            odt_EnqAttachment.Columns.Add().ColumnName = "eaFileSize"
            odt_EnqAttachment.Columns("eaFileSize").DataType = GetType(Double)
            odt_EnqAttachment.Columns("eaFileSize").DefaultValue = 0

            odt_EnqAttachment.Columns.Add().ColumnName = "IsDeleted"
            odt_EnqAttachment.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_EnqAttachment.Columns("IsDeleted").DefaultValue = False
            ' Each binding follows its own table's build, so if a later table fails, the grids
            ' filled before it stay bound.
            wp_FillAttachment()

            'LINK
            odt_EnqLink = New DataTable
            odt_EnqLink.Columns.Add().ColumnName = "elStaticID"
            odt_EnqLink.Columns("elStaticID").DataType = GetType(Long)
            odt_EnqLink.PrimaryKey = New DataColumn() {odt_EnqLink.Columns("elStaticID")}
            odt_EnqLink.Columns("elStaticID").AutoIncrement = True
            odt_EnqLink.Columns("elStaticID").AutoIncrementSeed = 1

            odt_EnqLink.Columns.Add().ColumnName = "elID"
            odt_EnqLink.Columns("elID").DataType = GetType(Long)
            odt_EnqLink.Columns("elID").DefaultValue = 0

            odt_EnqLink.Columns.Add().ColumnName = "enqID"
            odt_EnqLink.Columns("enqID").DataType = GetType(Long)
            odt_EnqLink.Columns("enqID").DefaultValue = 0

            odt_EnqLink.Columns.Add().ColumnName = "elDate"
            odt_EnqLink.Columns("elDate").DataType = GetType(Date)

            odt_EnqLink.Columns.Add().ColumnName = "elFilePath"
            odt_EnqLink.Columns("elFilePath").DataType = GetType(String)
            odt_EnqLink.Columns("elFilePath").DefaultValue = ""

            odt_EnqLink.Columns.Add().ColumnName = "elFileName"
            odt_EnqLink.Columns("elFileName").DataType = GetType(String)
            odt_EnqLink.Columns("elFileName").DefaultValue = ""


            ' The link table has no Document Type or file-size column, unlike the attachment and
            ' FTP tables.
            odt_EnqLink.Columns.Add().ColumnName = "elType_usrcID"
            odt_EnqLink.Columns("elType_usrcID").DataType = GetType(Long)
            odt_EnqLink.Columns("elType_usrcID").DefaultValue = 0

            'Remarks
            odt_EnqLink.Columns.Add().ColumnName = "elRemarks"
            odt_EnqLink.Columns("elRemarks").DataType = GetType(String)
            odt_EnqLink.Columns("elRemarks").DefaultValue = ""


            odt_EnqLink.Columns.Add().ColumnName = "IsDeleted"
            odt_EnqLink.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_EnqLink.Columns("IsDeleted").DefaultValue = False
            wp_FillLink()

            'odt_EnqFTP
            odt_EnqFTP = New DataTable
            odt_EnqFTP.Columns.Add().ColumnName = "efStaticID"
            odt_EnqFTP.Columns("efStaticID").DataType = GetType(Long)
            odt_EnqFTP.PrimaryKey = New DataColumn() {odt_EnqFTP.Columns("efStaticID")}
            odt_EnqFTP.Columns("efStaticID").AutoIncrement = True
            odt_EnqFTP.Columns("efStaticID").AutoIncrementSeed = 1

            odt_EnqFTP.Columns.Add().ColumnName = "efID"
            odt_EnqFTP.Columns("efID").DataType = GetType(Long)
            odt_EnqFTP.Columns("efID").DefaultValue = 0

            odt_EnqFTP.Columns.Add().ColumnName = "enqID"
            odt_EnqFTP.Columns("enqID").DataType = GetType(Long)
            odt_EnqFTP.Columns("enqID").DefaultValue = 0

            odt_EnqFTP.Columns.Add().ColumnName = "efDate"
            odt_EnqFTP.Columns("efDate").DataType = GetType(Date)

            odt_EnqFTP.Columns.Add().ColumnName = "efFileName"
            odt_EnqFTP.Columns("efFileName").DataType = GetType(String)
            odt_EnqFTP.Columns("efFileName").DefaultValue = ""

            odt_EnqFTP.Columns.Add().ColumnName = "efFilePath"
            odt_EnqFTP.Columns("efFilePath").DataType = GetType(String)
            odt_EnqFTP.Columns("efFilePath").DefaultValue = ""


            odt_EnqFTP.Columns.Add().ColumnName = "efType_usrcID"
            odt_EnqFTP.Columns("efType_usrcID").DataType = GetType(Long)
            odt_EnqFTP.Columns("efType_usrcID").DefaultValue = 0

            'Document Type
            odt_EnqFTP.Columns.Add().ColumnName = "Document Type"
            odt_EnqFTP.Columns("Document Type").DataType = GetType(String)
            odt_EnqFTP.Columns("Document Type").DefaultValue = ""

            'Remarks
            odt_EnqFTP.Columns.Add().ColumnName = "efRemarks"
            odt_EnqFTP.Columns("efRemarks").DataType = GetType(String)
            odt_EnqFTP.Columns("efRemarks").DefaultValue = ""

            'File Size
            odt_EnqFTP.Columns.Add().ColumnName = "efFileSize"
            odt_EnqFTP.Columns("efFileSize").DataType = GetType(Double)
            odt_EnqFTP.Columns("efFileSize").DefaultValue = 0

            odt_EnqFTP.Columns.Add().ColumnName = "IsDeleted"
            odt_EnqFTP.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_EnqFTP.Columns("IsDeleted").DefaultValue = False
            wp_FillFTP()

        Catch ex As Exception
            ' A failure at any step ends the whole build here, and every table after the failing
            ' point is neither created nor bound.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_FillAttachment()
        Try
            ' The filter is set on DefaultView, which is the view a grid shows when it is bound to
            ' a DataTable, so rows flagged IsDeleted stay hidden while remaining in
            ' odt_EnqAttachment.
            odt_EnqAttachment.DefaultView.RowFilter = "IsDeleted = False"
            grdAttachment.DataSource = odt_EnqAttachment

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_FillLink()
        Try
            ' Same filter-then-bind step as wp_FillAttachment, applied to the link table.
            odt_EnqLink.DefaultView.RowFilter = "IsDeleted = False"
            grdLink.DataSource = odt_EnqLink
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_FillFTP()
        Try
            ' Same filter-then-bind step, applied to the FTP table.
            odt_EnqFTP.DefaultView.RowFilter = "IsDeleted = False"
            grdFTP.DataSource = odt_EnqFTP

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub



    ''' <summary>
    ''' Loads the single enquiry named by ll_RemindEnqID into the enquiry grid and then retrieves it
    ''' through wp_Retrieve.
    ''' </summary>
    Public Sub wp_FillByRemind()
        Dim ls_SQL As String
        Try
            ' Both LEFT JOINs keep the enquiry row even when it has no matching employee or team;
            ' the WHERE clause also requires the enquiry's empID to equal wl_Title_empID, so an
            ' enquiry held by another employee returns no row.
            ls_SQL = " SELECT Enquiry.enqID, Enquiry.enqDate," _
                    & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                    & " ,Enquiry.cusID, Enquiry.enqName, Enquiry.enqContactPerson, " _
                    & "Enquiry.enqAmount,Enquiry.enqAddress, " _
                    & " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " _
                    & "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " _
                    & "LEFT JOIN Team ON Team.tID=Enquiry.tID " _
                    & "WHERE Enquiry.enqID=" & ll_RemindEnqID _
                    & " AND Enquiry.empID =" & wl_Title_empID _
                    & " ORDER by EnqId"

            grdNewEnquiry.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            ls_SQL = Nothing

            ' wl_enqID is set before wp_Retrieve is called, and both steps run even when the query
            ' above returned no row.
            wl_enqID = ll_RemindEnqID
            wp_Retrieve()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_EnqProductDetail()
        Try
            'Fills Product Detail table
            dt_EnqProdDetail.DefaultView.RowFilter = "IsDeleted=false"
            ' The filter on DefaultView hides product lines flagged as deleted, and they stay in
            ' dt_EnqProdDetail.
            grdProductDetail.DataSource = dt_EnqProdDetail


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' ls_SQL has no declared type, so it arrives as Object; the query result is kept in
    ''' odt_enquiry and also shown in the enquiry grid.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            odt_enquiry = clsDataStore.Access.FillStatement(ls_SQL)
            grdNewEnquiry.DataSource = odt_enquiry

            ' Clearing the selection leaves no result row highlighted after a new search.
            grdNewEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub wp_GetAttendedBy()
        Try
            ' Only copies the employee name already held by ObjectForm; there is no database call.
            txtAttendedBy.Text = ObjectForm.gs_EmployeeName
        Catch ex As Exception
            Dim ls_SQL As String
            ls_SQL = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' number chooses which combo to reload: 1 customer type, 2 region, 3 source, 4 priority, 5
    ''' lead stage, 6 lead type. Any other value matches no case and does nothing.
    ''' </summary>
    Private Sub wp_RefreshComboBox(ByVal number As Int16)
        Dim ls_SQL As String
        Try
            'Fills the Combo's
            Select Case number
                Case 1
                    Try
                        ' Each case selects the active usrChild entries under one eUsrParent
                        ' category, sorted by name, showing usrcName and storing usrcID as the
                        ' value.
                        ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.CustomerType & "" _
                        & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                        & " ORDER BY usrcName ASC"
                        cboCustType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                        cboCustType.DisplayMember = "usrcName"
                        cboCustType.ValueMember = "usrcID"
                        ' SelectedIndex -1 leaves the combo blank so the user has to pick an
                        ' entry; the step is skipped when the query returned no rows.
                        If cboCustType.Items.Count > 0 Then cboCustType.SelectedIndex = -1
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                    End Try

                ' Case 1 has its own inner Try, while cases 2 to 6 rely on the outer catch; the
                ' message shown is the same either way.
                Case 2
                    ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.Region & "" _
                    & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                    & " ORDER BY usrcName ASC"
                    cboRegion.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                    cboRegion.DisplayMember = "usrcName"
                    cboRegion.ValueMember = "usrcID"
                    If cboRegion.Items.Count > 0 Then cboRegion.SelectedIndex = -1
                Case 3
                    ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.Source & "" _
                    & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                    & " ORDER BY usrcName ASC"
                    cboSource.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                    cboSource.DisplayMember = "usrcName"
                    cboSource.ValueMember = "usrcID"

                    If cboSource.Items.Count > 0 Then cboSource.SelectedIndex = -1
                Case 4
                    ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.Priority & "" _
                    & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                    & " ORDER BY usrcName ASC"
                    cboPriority.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                    cboPriority.DisplayMember = "usrcName"
                    cboPriority.ValueMember = "usrcID"
                    If cboPriority.Items.Count > 0 Then cboPriority.SelectedIndex = -1

                Case 5
                    ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.LeadStage & "" _
                     & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                    & " ORDER BY usrcName ASC"
                    cboEnqStage.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                    cboEnqStage.DisplayMember = "usrcName"
                    cboEnqStage.ValueMember = "usrcID"
                    If cboEnqStage.Items.Count > 0 Then cboEnqStage.SelectedIndex = -1

                Case 6
                    ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.LeadType & "" _
                     & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                     & " ORDER BY usrcName ASC"
                    cboEnqType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                    cboEnqType.DisplayMember = "usrcName"
                    cboEnqType.ValueMember = "usrcID"
                    If cboEnqType.Items.Count > 0 Then cboEnqType.SelectedIndex = -1
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#Region " Product Detail "

    ''' <summary>
    ''' Opens the product-line dialog for a new line, then recomputes the totals from
    ''' dt_EnqProdDetail after the dialog closes.
    ''' </summary>
    Private Sub wp_AddProductDetail()
        Dim o_EnqProductDetail As New frmEnquiryProductDetail
        Dim ld_Price As Double
        Dim lr_Dr As DataRow
        Try
            With o_EnqProductDetail
                ' The dialog receives StaticID 0 here, whereas wp_EditProductDetail passes the
                ' selected row's EPDetailStaticID.
                .StaticID = 0

                .EnquiryProdDetail = dt_EnqProdDetail

                ' ShowDialog is modal, so the totals below are computed only after the user closes
                ' the dialog; they are recomputed whether or not anything changed.
                .ShowDialog()

                ld_Price = 0
                For Each lr_Dr In dt_EnqProdDetail.Rows
                    ' The Boolean IsDeleted value is compared with the string "FALSE", so only
                    ' rows that are not flagged as deleted add their amount. For example, amounts
                    ' 100.456 and 25.1 on live rows plus 40 on a deleted row give 125.556.
                    If lr_Dr("IsDeleted") = "FALSE" Then
                        ld_Price = lr_Dr("amount") + ld_Price
                    End If
                Next
                ' That example total is rounded to 125.56 and written to both txtAmount and
                ' txtTotalAmount.
                txtAmount.Text = Math.Round(ld_Price, 2)
                txtTotalAmount.Text = Math.Round(ld_Price, 2)
                ' wp_TotalCount runs only when lg_Edition is 5.
                If lg_Edition = 5 Then
                    wp_TotalCount()
                End If

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ld_Price = 0
            lr_Dr = Nothing
            ' Finally disposes the dialog on every exit path, including after an exception.
            o_EnqProductDetail.Dispose()
            o_EnqProductDetail = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product-line dialog on the grid's current row, then recomputes the totals in the
    ''' same way as wp_AddProductDetail.
    ''' </summary>
    Private Sub wp_EditProductDetail()
        Dim o_EnqProductDetail As New frmEnquiryProductDetail
        Dim ld_Price As Double
        Dim lr_Dr As DataRow
        Try
            With o_EnqProductDetail
                ' An empty grid means there is no current row to read, so the method warns, marks
                ' the grid through ErrNewEnquiry and leaves.
                If grdProductDetail.RowCount = 0 Then
                    MsgBox("Please Select A Product To Edit", MsgBoxStyle.Exclamation, "SalesTracker")
                    ErrNewEnquiry.SetError(grdProductDetail, "Please Select A Product To Edit")
                    ' Exit Sub inside the Try still runs the Finally block, so the dialog created
                    ' at declaration is disposed here too.
                    Exit Sub
                End If

                ' The key read from the current grid row tells the dialog which row of
                ' dt_EnqProdDetail it is working on.
                .StaticID = grdProductDetail.CurrentRow.Cells("EPDetailStaticID").Value

                .EnquiryProdDetail = dt_EnqProdDetail

                .ShowDialog()

                ld_Price = 0
                For Each lr_Dr In dt_EnqProdDetail.Rows
                    If lr_Dr("IsDeleted") = "FALSE" Then
                        ld_Price = lr_Dr("amount") + ld_Price
                    End If
                Next

                ' The totals are the same as in wp_AddProductDetail, but this method does not call
                ' wp_TotalCount.
                txtAmount.Text = Math.Round(ld_Price, 2)
                txtTotalAmount.Text = Math.Round(ld_Price, 2)

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ld_Price = 0
            lr_Dr = Nothing
            o_EnqProductDetail.Dispose()
            o_EnqProductDetail = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the current product line and recomputes the totals without that line.
    ''' </summary>
    Private Sub wp_DeleteProductDetail()
        Try


            ' With no rows there is no CurrentRow, so the method warns and returns before reading
            ' one.
            If grdProductDetail.RowCount = 0 Then
                MsgBox(" Please Select A Product To Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrNewEnquiry.SetError(grdProductDetail, "Please Select A Product To Delete.")
                Exit Sub
            End If

            Dim ll_StaticID As Long
            ' Rows.Find looks the key up through the primary key set in wp_TableFormat; if the ID
            ' is missing it returns Nothing, the flag assignment then throws, and the catch
            ' reports it.
            ll_StaticID = grdProductDetail.CurrentRow.Cells("EPDetailStaticID").Value

            'Delete static
            dt_EnqProdDetail.Rows.Find(ll_StaticID).Item("IsDeleted") = True

            ' The sum is rebuilt over every row and skips flagged ones, so a line deleted just now
            ' no longer counts. For example, deleting a 40.00 line from lines of 60.00 and 40.00
            ' leaves 60.
            Dim ld_Price As Double = 0
            Dim lr_Dr As DataRow
            For Each lr_Dr In dt_EnqProdDetail.Rows
                If lr_Dr("IsDeleted") = "FALSE" Then
                    ld_Price = lr_Dr("amount") + ld_Price
                End If

            Next

            txtAmount.Text = Math.Round(ld_Price, 2)
            txtTotalAmount.Text = Math.Round(ld_Price, 2)

            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
