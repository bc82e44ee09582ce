' Builds the in-memory DataTables that hold a lead's follow-ups, attachments, links, FTP files,
' products and contacts, binds each one to its grid on this form, and styles the contact and
' quotation grids. wp_TableFormat creates each table's columns, types, defaults and primary key,
' then immediately calls the matching wp_Fill or wp_EnqProductDetail method. Where the table has
' an IsDeleted column, that method applies a RowFilter on it before setting the grid's DataSource.
' Rows flagged IsDeleted stay in the tables but drop out of the grids' views. The styling methods
' address grid columns by index, so they only work once a grid has columns, and the contact
' indexes follow the order in which wodt_ContactDetail is built.
Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides the two ID columns and the trailing IsDeleted column, and labels and sizes the rest.
    ''' When grdContact's columns come from wodt_ContactDetail, indexes 0 to 8 match the order
    ''' wp_TableFormat adds them: lConID, enqID, lConName, lConDesignation, lConMobile,
    ''' lConTelephone, lConEmailID, lConAddress, IsDeleted. Adding or reordering columns there
    ''' shifts every label here. On a grid with fewer than nine columns the indexer throws, and the
    ''' Catch shows the message instead.
    ''' </summary>
    Private Sub wp_AddTableStylesToContacts()
        Try
            ' Only the header cells get Tahoma 9 pt; body cells keep the grid's own font.
            Me.grdContact.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            With Me.grdContact
                .Columns(0).Visible = False
                ' The header text is set even though the column is hidden, so it only appears if
                ' Visible is later turned back on.
                .Columns(0).HeaderText = "lConID"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                ' Every styled column here is ReadOnly, so no contact field can be edited in the
                ' grid cells.
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Visible = False
                .Columns(1).HeaderText = "enqID"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' The visible columns are 200 pixels wide except Address at 360, for a total of 5
                ' × 200 + 360 = 1360 pixels.
                .Columns(2).HeaderText = "Name"
                .Columns(2).Width = 200
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Designation"
                .Columns(3).Width = 200
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Mobile No"
                .Columns(4).Width = 200
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Telephone No"
                .Columns(5).Width = 200
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Email"
                .Columns(6).Width = 200
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Address"
                .Columns(7).Width = 360
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Index 8 is IsDeleted. It is only hidden, because the view filter already limits
                ' it to False rows.
                .Columns(8).Visible = False
            End With
        Catch ex As Exception
            ' Any failure, such as a missing column index, ends the styling at that point and is
            ' reported only in this message box.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Styles grdQuotation by index and assumes at least four columns in the order QID, Quotation
    ''' No, Date, Amount. It has no Try, so a missing column or an unbound grid throws to the caller
    ''' instead of showing a message box.
    ''' </summary>
    Private Sub wp_AddTableStylesQuotation()
        With Me.grdQuotation
            .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)

            .Columns(0).HeaderText = "QID"
            .Columns(0).ReadOnly = True
            .Columns(0).Resizable = DataGridViewTriState.True
            .Columns(0).Width = 180
            ' Right alignment is applied to every column here, the hidden QID included.
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Quotation No"
            .Columns(1).ReadOnly = True
            .Columns(1).Resizable = DataGridViewTriState.True
            ' The visible widths add up to 180 + 250 + 250 = 680 pixels.
            .Columns(1).Width = 180
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "Date"
            .Columns(2).ReadOnly = True
            .Columns(2).Resizable = DataGridViewTriState.True
            .Columns(2).Width = 250
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(3).HeaderText = "Amount"
            .Columns(3).ReadOnly = True
            .Columns(3).Resizable = DataGridViewTriState.True
            .Columns(3).Width = 250
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With
    End Sub
    ''' <summary>
    ''' Creates all six detail tables afresh and wires each one to its grid straight after building
    ''' it. Every wodt_ field is replaced with a new DataTable, so calling this again discards rows
    ''' already held and rebinds the grids to empty tables. One Try covers the whole method, so an
    ''' exception part-way leaves the earlier tables built and bound and the later fields as they
    ''' were.
    ''' </summary>
    Private Sub wp_TableFormat()
        Try
            wodt_FollowUpDetail = New DataTable

            ' Columns.Add with no argument creates a column with a generated name, which is then
            ' renamed; every later lookup by name depends on that rename. DataType is set while
            ' the table is still empty, since a DataColumn's type cannot change once it holds
            ' data.
            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupID"
            wodt_FollowUpDetail.Columns("fupID").DataType = GetType(System.Int64)
            ' fupID is the primary key and defaults to 0, so a row added without an explicit fupID
            ' gets 0. A second such row clashes with the first, and Rows.Add throws a
            ' ConstraintException. Each row needs a distinct fupID.
            wodt_FollowUpDetail.PrimaryKey = New DataColumn() {wodt_FollowUpDetail.Columns("fupID")}
            wodt_FollowUpDetail.Columns("fupID").DefaultValue = 0

            wodt_FollowUpDetail.Columns.Add.ColumnName = "enqID"
            wodt_FollowUpDetail.Columns("enqID").DataType = GetType(System.Int64)
            wodt_FollowUpDetail.Columns("enqID").DefaultValue = 0

            wodt_FollowUpDetail.Columns.Add.ColumnName = "empID"
            wodt_FollowUpDetail.Columns("empID").DataType = GetType(System.Int64)
            wodt_FollowUpDetail.Columns("empID").DefaultValue = 0

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupDate"
            ' fupDate, fupNextDate and enqRemindOn have no default, so new rows hold DBNull there
            ' until they are set, and code reading them must allow for that.
            wodt_FollowUpDetail.Columns("fupDate").DataType = GetType(System.DateTime)

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupTime"
            ' Times are held as strings apart from the DateTime date columns, so the table neither
            ' checks nor converts time-of-day values.
            wodt_FollowUpDetail.Columns("fupTime").DataType = GetType(System.String)

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupType_usrcID"
            wodt_FollowUpDetail.Columns("fupType_usrcID").DataType = GetType(System.Int64)
            wodt_FollowUpDetail.Columns("fupType_usrcID").DefaultValue = 0

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupType_name"
            wodt_FollowUpDetail.Columns("fupType_name").DataType = GetType(System.String)
            wodt_FollowUpDetail.Columns("fupType_name").DefaultValue = 0

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupRemarks"
            wodt_FollowUpDetail.Columns("fupRemarks").DataType = GetType(System.String)
            wodt_FollowUpDetail.Columns("fupRemarks").DefaultValue = ""

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupNextDate"
            wodt_FollowUpDetail.Columns("fupNextDate").DataType = GetType(System.DateTime)

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupNextTime"
            wodt_FollowUpDetail.Columns("fupNextTime").DataType = GetType(System.String)

            wodt_FollowUpDetail.Columns.Add.ColumnName = "enqIsReminderNeeded"
            wodt_FollowUpDetail.Columns("enqIsReminderNeeded").DataType = GetType(System.Boolean)
            wodt_FollowUpDetail.Columns("enqIsReminderNeeded").DefaultValue = False

            wodt_FollowUpDetail.Columns.Add.ColumnName = "enqRemindBefore_syscID"
            wodt_FollowUpDetail.Columns("enqRemindBefore_syscID").DataType = GetType(System.Int64)
            wodt_FollowUpDetail.Columns("enqRemindBefore_syscID").DefaultValue = 0

            wodt_FollowUpDetail.Columns.Add.ColumnName = "enqRemindOn"
            wodt_FollowUpDetail.Columns("enqRemindOn").DataType = GetType(System.DateTime)

            wodt_FollowUpDetail.Columns.Add.ColumnName = "empName"
            wodt_FollowUpDetail.Columns("empName").DataType = GetType(System.String)

            wodt_FollowUpDetail.Columns.Add.ColumnName = "fupNextRemarks"
            wodt_FollowUpDetail.Columns("fupNextRemarks").DataType = GetType(System.String)
            wodt_FollowUpDetail.Columns("fupNextRemarks").DefaultValue = ""

            ' IsDeleted defaults to False so that new rows are shown. Setting it True hides a row
            ' from grdFollowUp through the filter in wp_FillFollowUpDetail while the row stays in
            ' the table.
            wodt_FollowUpDetail.Columns.Add.ColumnName = "IsDeleted"
            wodt_FollowUpDetail.Columns("IsDeleted").DataType = GetType(System.Boolean)
            wodt_FollowUpDetail.Columns("IsDeleted").DefaultValue = False
            ' Binding happens as soon as the schema is complete. The table is still empty at this
            ' point, so the grid shows no rows until some are added.
            wp_FillFollowUpDetail()

            wodt_FollowUpAttachment = New DataTable

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "eaID"
            wodt_FollowUpAttachment.Columns("eaID").DataType = GetType(System.Int64)
            ' eaID follows the same key rule as fupID: after the first row, any row left at the
            ' default 0 collides with it.
            wodt_FollowUpAttachment.PrimaryKey = New DataColumn() {wodt_FollowUpAttachment.Columns("eaID")}
            wodt_FollowUpAttachment.Columns("eaID").DefaultValue = 0

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "enqID"
            wodt_FollowUpAttachment.Columns("enqID").DataType = GetType(System.Int64)
            wodt_FollowUpAttachment.Columns("enqID").DefaultValue = 0

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "eaDate"
            wodt_FollowUpAttachment.Columns("eaDate").DataType = GetType(System.DateTime)

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "eaFileName"
            wodt_FollowUpAttachment.Columns("eaFileName").DataType = GetType(System.String)
            wodt_FollowUpAttachment.Columns("eaFileName").DefaultValue = 0

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "eaType_usrcID"
            wodt_FollowUpAttachment.Columns("eaType_usrcID").DataType = GetType(System.Int64)
            wodt_FollowUpAttachment.Columns("eaType_usrcID").DefaultValue = 0

            ' This column name contains a space, so a RowFilter or Select expression must write it
            ' in brackets as [Document Type].
            wodt_FollowUpAttachment.Columns.Add.ColumnName = "Document Type"
            wodt_FollowUpAttachment.Columns("Document Type").DataType = GetType(System.String)
            wodt_FollowUpAttachment.Columns("Document Type").DefaultValue = ""

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "eaRemarks"
            wodt_FollowUpAttachment.Columns("eaRemarks").DataType = GetType(System.String)
            wodt_FollowUpAttachment.Columns("eaRemarks").DefaultValue = ""

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "eaFileSize"
            wodt_FollowUpAttachment.Columns("eaFileSize").DataType = GetType(System.Double)
            wodt_FollowUpAttachment.Columns("eaFileSize").DefaultValue = 0

            wodt_FollowUpAttachment.Columns.Add.ColumnName = "IsDeleted"
            wodt_FollowUpAttachment.Columns("IsDeleted").DataType = GetType(System.Boolean)
            wodt_FollowUpAttachment.Columns("IsDeleted").DefaultValue = False
            wp_FillFollowUpAttachment()

            wodt_FollowupLink = New DataTable

            wodt_FollowupLink.Columns.Add.ColumnName = "elStaticID"
            wodt_FollowupLink.Columns("elStaticID").DataType = GetType(System.Int64)
            wodt_FollowupLink.PrimaryKey = New DataColumn() {wodt_FollowupLink.Columns("elStaticID")}
            ' The table generates elStaticID itself. With seed 1 and the default step of 1, the
            ' first row gets 1, the next 2, and so on. Link rows therefore need no caller-supplied
            ' key, and several can share elID 0 without breaking the primary key.
            wodt_FollowupLink.Columns("elStaticID").AutoIncrement = True
            wodt_FollowupLink.Columns("elStaticID").AutoIncrementSeed = 1

            wodt_FollowupLink.Columns.Add.ColumnName = "elID"
            wodt_FollowupLink.Columns("elID").DataType = GetType(System.Int64)
            wodt_FollowupLink.Columns("elID").DefaultValue = 0

            wodt_FollowupLink.Columns.Add.ColumnName = "enqID"
            wodt_FollowupLink.Columns("enqID").DataType = GetType(System.Int64)
            wodt_FollowupLink.Columns("enqID").DefaultValue = 0

            wodt_FollowupLink.Columns.Add.ColumnName = "elDate"
            wodt_FollowupLink.Columns("elDate").DataType = GetType(System.DateTime)

            wodt_FollowupLink.Columns.Add.ColumnName = "elFilePath"
            wodt_FollowupLink.Columns("elFilePath").DataType = GetType(System.String)
            wodt_FollowupLink.Columns("elFilePath").DefaultValue = 0

            wodt_FollowupLink.Columns.Add.ColumnName = "elFileName"
            wodt_FollowupLink.Columns("elFileName").DataType = GetType(System.String)
            wodt_FollowupLink.Columns("elFileName").DefaultValue = 0

            wodt_FollowupLink.Columns.Add.ColumnName = "elType_usrcID"
            wodt_FollowupLink.Columns("elType_usrcID").DataType = GetType(System.Int64)
            wodt_FollowupLink.Columns("elType_usrcID").DefaultValue = 0

            wodt_FollowupLink.Columns.Add.ColumnName = "elRemarks"
            wodt_FollowupLink.Columns("elRemarks").DataType = GetType(System.String)
            wodt_FollowupLink.Columns("elRemarks").DefaultValue = ""

            wodt_FollowupLink.Columns.Add.ColumnName = "IsDeleted"
            wodt_FollowupLink.Columns("IsDeleted").DataType = GetType(System.Boolean)
            wodt_FollowupLink.Columns("IsDeleted").DefaultValue = False
            wp_FillFollowupLink()

            wodt_FollowupFTP = New DataTable

            wodt_FollowupFTP.Columns.Add.ColumnName = "efID"
            wodt_FollowupFTP.Columns("efID").DataType = GetType(System.Int64)
            ' efID follows the same rule as the other keys: rows left at the default 0 collide
            ' after the first.
            wodt_FollowupFTP.PrimaryKey = New DataColumn() {wodt_FollowupFTP.Columns("efID")}
            wodt_FollowupFTP.Columns("efID").DefaultValue = 0

            wodt_FollowupFTP.Columns.Add.ColumnName = "enqID"
            wodt_FollowupFTP.Columns("enqID").DataType = GetType(System.Int64)
            wodt_FollowupFTP.Columns("enqID").DefaultValue = 0

            wodt_FollowupFTP.Columns.Add.ColumnName = "efDate"
            wodt_FollowupFTP.Columns("efDate").DataType = GetType(System.DateTime)

            wodt_FollowupFTP.Columns.Add.ColumnName = "efFileName"
            wodt_FollowupFTP.Columns("efFileName").DataType = GetType(System.String)
            wodt_FollowupFTP.Columns("efFileName").DefaultValue = 0

            wodt_FollowupFTP.Columns.Add.ColumnName = "efType_usrcID"
            wodt_FollowupFTP.Columns("efType_usrcID").DataType = GetType(System.Int64)
            wodt_FollowupFTP.Columns("efType_usrcID").DefaultValue = 0

            ' As in the attachment table, this spaced name must be bracketed in expressions.
            wodt_FollowupFTP.Columns.Add.ColumnName = "Document Type"
            wodt_FollowupFTP.Columns("Document Type").DataType = GetType(System.String)
            wodt_FollowupFTP.Columns("Document Type").DefaultValue = ""

            wodt_FollowupFTP.Columns.Add.ColumnName = "efRemarks"
            wodt_FollowupFTP.Columns("efRemarks").DataType = GetType(System.String)
            wodt_FollowupFTP.Columns("efRemarks").DefaultValue = ""

            wodt_FollowupFTP.Columns.Add.ColumnName = "efFileSize"
            wodt_FollowupFTP.Columns("efFileSize").DataType = GetType(System.Double)
            wodt_FollowupFTP.Columns("efFileSize").DefaultValue = 0

            wodt_FollowupFTP.Columns.Add.ColumnName = "IsDeleted"
            wodt_FollowupFTP.Columns("IsDeleted").DataType = GetType(System.Boolean)
            wodt_FollowupFTP.Columns("IsDeleted").DefaultValue = False
            wp_FillFollowupFTP()

            ' The product table has no IsDeleted column, and wp_EnqProductDetail sets no
            ' RowFilter, so every row added here is shown in grdProductDetails.
            wodt_ProductDetail = New DataTable
            wodt_ProductDetail.Columns.Add.ColumnName = "epID"
            wodt_ProductDetail.Columns("epID").DataType = GetType(System.Int64)
            wodt_ProductDetail.PrimaryKey = New DataColumn() {wodt_ProductDetail.Columns("epID")}
            wodt_ProductDetail.Columns("epID").DefaultValue = 0

            wodt_ProductDetail.Columns.Add.ColumnName = "enqID"
            wodt_ProductDetail.Columns("enqID").DataType = GetType(System.Int64)
            wodt_ProductDetail.Columns("enqID").DefaultValue = 0

            wodt_ProductDetail.Columns.Add.ColumnName = "ProdID"
            wodt_ProductDetail.Columns("ProdID").DataType = GetType(System.Int64)
            wodt_ProductDetail.Columns("ProdID").DefaultValue = 0

            wodt_ProductDetail.Columns.Add.ColumnName = "bndID"
            wodt_ProductDetail.Columns("bndID").DataType = GetType(System.Int64)
            wodt_ProductDetail.Columns("bndID").DefaultValue = 0

            wodt_ProductDetail.Columns.Add.ColumnName = "Product Name"
            wodt_ProductDetail.Columns("Product Name").DataType = GetType(System.String)
            wodt_ProductDetail.Columns("Product Name").DefaultValue = ""

            wodt_ProductDetail.Columns.Add.ColumnName = "Brand"
            wodt_ProductDetail.Columns("Brand").DataType = GetType(System.String)
            wodt_ProductDetail.Columns("Brand").DefaultValue = ""

            wodt_ProductDetail.Columns.Add.ColumnName = "Model"
            wodt_ProductDetail.Columns("Model").DataType = GetType(System.String)
            wodt_ProductDetail.Columns("Model").DefaultValue = ""

            wodt_ProductDetail.Columns.Add.ColumnName = "Quantity"
            wodt_ProductDetail.Columns("Quantity").DataType = GetType(System.Double)
            wodt_ProductDetail.Columns("Quantity").DefaultValue = 0

            wodt_ProductDetail.Columns.Add.ColumnName = "Rate"
            wodt_ProductDetail.Columns("Rate").DataType = GetType(System.Double)
            wodt_ProductDetail.Columns("Rate").DefaultValue = 0

            ' Amount is an ordinary column with no Expression, so the table does not derive it
            ' from Quantity and Rate. For Quantity 2 and Rate 150 it stays 0 unless 300 is written
            ' to it.
            wodt_ProductDetail.Columns.Add.ColumnName = "Amount"
            wodt_ProductDetail.Columns("Amount").DataType = GetType(System.Double)
            wodt_ProductDetail.Columns("Amount").DefaultValue = 0

            wodt_ProductDetail.Columns.Add.ColumnName = "epDescription"
            wodt_ProductDetail.Columns("epDescription").DataType = GetType(System.String)
            wodt_ProductDetail.Columns("epDescription").DefaultValue = ""
            wp_EnqProductDetail()

            wodt_ContactDetail = New DataTable

            wodt_ContactDetail.Columns.Add.ColumnName = "lConID"
            wodt_ContactDetail.Columns("lConID").DataType = GetType(System.Int64)
            ' lConID is the key and defaults to 0, so each contact row needs its own lConID before
            ' another is added.
            wodt_ContactDetail.PrimaryKey = New DataColumn() {wodt_ContactDetail.Columns("lConID")}
            wodt_ContactDetail.Columns("lConID").DefaultValue = 0

            wodt_ContactDetail.Columns.Add.ColumnName = "enqID"
            wodt_ContactDetail.Columns("enqID").DataType = GetType(System.Int64)
            wodt_ContactDetail.Columns("enqID").DefaultValue = 0

            wodt_ContactDetail.Columns.Add.ColumnName = "lConName"
            wodt_ContactDetail.Columns("lConName").DataType = GetType(System.String)
            wodt_ContactDetail.Columns("lConName").DefaultValue = ""

            wodt_ContactDetail.Columns.Add.ColumnName = "lConDesignation"
            wodt_ContactDetail.Columns("lConDesignation").DataType = GetType(System.String)
            wodt_ContactDetail.Columns("lConDesignation").DefaultValue = ""

            wodt_ContactDetail.Columns.Add.ColumnName = "lConMobile"
            wodt_ContactDetail.Columns("lConMobile").DataType = GetType(System.String)
            wodt_ContactDetail.Columns("lConMobile").DefaultValue = ""

            wodt_ContactDetail.Columns.Add.ColumnName = "lConTelephone"
            wodt_ContactDetail.Columns("lConTelephone").DataType = GetType(System.String)
            wodt_ContactDetail.Columns("lConTelephone").DefaultValue = ""

            wodt_ContactDetail.Columns.Add.ColumnName = "lConEmailID"
            wodt_ContactDetail.Columns("lConEmailID").DataType = GetType(System.String)
            wodt_ContactDetail.Columns("lConEmailID").DefaultValue = ""

            wodt_ContactDetail.Columns.Add.ColumnName = "lConAddress"
            wodt_ContactDetail.Columns("lConAddress").DataType = GetType(System.String)
            wodt_ContactDetail.Columns("lConAddress").DefaultValue = ""

            wodt_ContactDetail.Columns.Add.ColumnName = "IsDeleted"
            wodt_ContactDetail.Columns("IsDeleted").DataType = GetType(System.Boolean)
            wodt_ContactDetail.Columns("IsDeleted").DefaultValue = False
            ' The contact filter is set inline here instead of in a wp_Fill method. The lowercase
            ' false works because Boolean literals in DataView expressions are not case-sensitive.
            wodt_ContactDetail.DefaultView.RowFilter = "IsDeleted=false"

            ' The grid shows the table's DefaultView, so rows with IsDeleted True are hidden.
            ' wp_AddTableStylesToContacts indexes the columns this binding produces, so it must
            ' run after this line.
            grdContact.DataSource = wodt_ContactDetail

        Catch ex As Exception
            ' A failure anywhere in the schema or binding steps surfaces only here. The method
            ' then returns normally, and the caller is not told.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only binds grdProductDetails to wodt_ProductDetail. It sets no RowFilter, and the product
    ''' table has no IsDeleted column that one could test. It expects the table to exist already,
    ''' and wp_TableFormat calls it right after building the table.
    ''' </summary>
    Private Sub wp_EnqProductDetail()
        Try
            grdProductDetails.DataSource = wodt_ProductDetail
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the soft-delete filter and then binds grdFollowUp. Binding a DataTable makes the
    ''' grid show its DefaultView, so the filter takes effect there, while flagged rows remain in
    ''' wodt_FollowUpDetail.Rows for code that walks the full table. It relies on
    ''' wodt_FollowUpDetail already existing, which wp_TableFormat ensures by calling it right after
    ''' creating the table.
    ''' </summary>
    Private Sub wp_FillFollowUpDetail()
        Try
            wodt_FollowUpDetail.DefaultView.RowFilter = "IsDeleted = False"
            Me.grdFollowUp.DataSource = wodt_FollowUpDetail
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same filter-then-bind steps for the attachment table and grdAttachment. Rows
    ''' flagged IsDeleted vanish from the grid but stay in the table.
    ''' </summary>
    Private Sub wp_FillFollowUpAttachment()
        Try
            wodt_FollowUpAttachment.DefaultView.RowFilter = "IsDeleted = False"
            Me.grdAttachment.DataSource = wodt_FollowUpAttachment
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same filter-then-bind steps for the FTP file table and grdFTP.
    ''' </summary>
    Private Sub wp_FillFollowupFTP()
        Try
            wodt_FollowupFTP.DefaultView.RowFilter = "IsDeleted = False"
            Me.grdFTP.DataSource = wodt_FollowupFTP
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_FillFollowupLink()
        Try
            ' "IsDeleted =FALSE" filters the same way as the other tables' filters, because
            ' spacing and the case of Boolean literals do not matter in the expression.
            wodt_FollowupLink.DefaultView.RowFilter = "IsDeleted =FALSE"
            Me.grdFollowupLink.DataSource = wodt_FollowupLink
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
