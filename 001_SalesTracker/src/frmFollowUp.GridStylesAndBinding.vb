' Builds the in-memory tables behind the follow-up form's grids and sets how those grids and the
' form's other grids look. wp_TableFormat creates four DataTables for follow-up details,
' attachments, links and FTP files, defining every column before it hands each table to its
' wp_Fill routine. Each wp_Fill routine filters the table's default view to rows whose IsDeleted
' is False and binds the table to its grid. The wp_AddTableStyles routines address grid columns
' only by position, so each grid must already hold its columns in the order the tables define.
' Several columns are shown or hidden by the value of lg_Edition.
Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styles five grids in turn inside one Try, so an exception such as an out-of-range column
    ''' index stops the rest. Any grid after the failing one is left unstyled, and the error is
    ''' shown in a message box instead of reaching the caller.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            ' Only the enquiry grid gets bold headers. The attachment, FTP and follow-up grids use
            ' the same Tahoma 9 point face without bold.
            grdEnquiry.ColumnHeadersDefaultCellStyle.Font = _
             New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            grdAttachment.ColumnHeadersDefaultCellStyle.Font = _
                         New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            grdFTP.ColumnHeadersDefaultCellStyle.Font = _
               New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)

            ' Indexes 0 to 15 are all addressed, so this grid must expose at least sixteen
            ' columns. Otherwise the Catch below reports the error and the grids styled after this
            ' block stay unformatted.
            With grdEnquiry
                .Columns(0).HeaderText = "Follow Up Due Date"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 160
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' When lg_Edition is 1, column 1 is hidden and none of its header or width
                ' settings apply. Every other edition shows it as Follow Up Details.
                If lg_Edition = 1 Then
                    .Columns(1).Visible = False
                Else
                    .Columns(1).HeaderText = "Follow Up Details"
                    .Columns(1).ReadOnly = True
                    .Columns(1).Resizable = DataGridViewTriState.True
                    .Columns(1).Width = 160
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(2).HeaderText = "Name"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 230
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Contact Person"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 150
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Column 4 is shown only for editions 4, 5 and 7, and every other value hides it.
                ' For example, lg_Edition = 3 fails all three tests, so Mobile No is hidden and
                ' Telephone No follows Contact Person directly.
                If lg_Edition = 4 Or lg_Edition = 7 Or lg_Edition = 5 Then
                    .Columns(4).HeaderText = "Mobile No"
                    .Columns(4).ReadOnly = True
                    .Columns(4).Resizable = DataGridViewTriState.True
                    .Columns(4).Width = 160
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(4).Visible = False
                End If

                .Columns(5).HeaderText = "Telephone No"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 120
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Email"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 110
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Amount"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 100
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Lead No"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 80
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(9).HeaderText = "Lead Date"
                .Columns(9).ReadOnly = True
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).Width = 100
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Columns 10 and 11 are hidden with no header text, so only their data is kept in
                ' the grid.
                .Columns(10).Visible = False
                .Columns(11).Visible = False

                ' Team is shown only for edition 5. Unlike the neighbouring columns, it leaves
                ' Resizable at the grid's default.
                If lg_Edition = 5 Then
                    .Columns(12).HeaderText = "Team"
                    .Columns(12).Width = 120
                    .Columns(12).ReadOnly = True
                    .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(12).Visible = False
                End If

                .Columns(13).HeaderText = "Assigned To"
                .Columns(13).ReadOnly = True
                .Columns(13).Resizable = DataGridViewTriState.True
                .Columns(13).Width = 120
                .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' The last two of the sixteen addressed columns are also hidden, so Assigned To is
                ' the rightmost visible column.
                .Columns(14).Visible = False
                .Columns(15).Visible = False


            End With

            'follow up details
            grdFollowUp.ColumnHeadersDefaultCellStyle.Font = _
               New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            ' Indexes follow dt_FollowUpDetail's sixteen columns in the order wp_TableFormat adds
            ' them: 0 fupID, 1 enqID, 2 empID, 3 fupDate, 4 fupTime, 5 fupType_usrcID, 6
            ' fupType_name, 7 fupRemarks, 8 to 10 the next date, time and remarks, 11 to 13 the
            ' reminder fields, 14 empName and 15 IsDeleted.
            With grdFollowUp
                ' The three key columns fupID, enqID and empID stay in the grid for code that
                ' reads them, but they are not shown.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Editions 1 and 3 hide fupTime. Any other value, including one not listed
                ' anywhere here, takes Case Else and shows the Time column.
                Select Case lg_Edition
                    Case 1, 3
                        .Columns(4).Visible = False
                    Case Else
                        .Columns(4).HeaderText = "Time"
                        .Columns(4).ReadOnly = True
                        .Columns(4).Resizable = DataGridViewTriState.True
                        .Columns(4).Width = 100
                        .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select
                ' Column 5 holds the numeric type id. The readable type name is column 6, which is
                ' shown below for every edition except 1.
                .Columns(5).Visible = False
                If lg_Edition = 1 Then
                    .Columns(6).Visible = False
                Else
                    .Columns(6).HeaderText = "Type"
                    .Columns(6).ReadOnly = True
                    .Columns(6).Resizable = DataGridViewTriState.True
                    .Columns(6).Width = 100
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(7).HeaderText = "Notes"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 200
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' The three next-follow-up columns are fully styled and then hidden. Showing one
                ' only needs its Visible flag changed, and its header and width are already set.
                .Columns(8).HeaderText = "Next Date"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 130
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(8).Visible = False

                .Columns(9).HeaderText = "Next Time"
                .Columns(9).ReadOnly = True
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).Width = 130
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(9).Visible = False

                .Columns(10).HeaderText = "Next Notes"
                .Columns(10).ReadOnly = True
                ' Next Notes and Assigned To are fixed-width, unlike the other styled columns in
                ' this grid, which the user can resize.
                .Columns(10).Resizable = DataGridViewTriState.False
                .Columns(10).Width = 150
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(10).Visible = False

                ' Columns 11 to 13 are the reminder flag, the remind-before id and the remind-on
                ' date, which are kept for code but not displayed.
                .Columns(11).Visible = False
                .Columns(12).Visible = False
                .Columns(13).Visible = False

                ' empName is styled as Assigned To but hidden in this grid. Column 15 is the
                ' IsDeleted flag, which the view's row filter already acts on.
                .Columns(14).HeaderText = "Assigned To"
                .Columns(14).ReadOnly = True
                .Columns(14).Resizable = DataGridViewTriState.False
                .Columns(14).Width = 120
                .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(14).Visible = False
                .Columns(15).Visible = False

            End With
            'attachment
            With grdAttachment
                ' Indexes follow dt_FollowUpAttachment's ten columns: 3 eaDate, 4 eaFileName and
                ' 6 eaRemarks show. The keys, enqID, eaType_usrcID, IsDeleted, Document Type and
                ' eaFileSize stay hidden.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 90
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "File Name"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 300
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Visible = False

                .Columns(6).HeaderText = "Notes"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 180
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).Visible = False
                .Columns(8).Visible = False
                .Columns(9).Visible = False

            End With

            'followuplink

            With grdFollowupLink
                ' Indexes follow dt_FollowupLink's nine columns: 0 elStaticID, 1 elID, 2 enqID, 3
                ' elDate, 4 elFilePath, 5 elFileName, 6 elType_usrcID, 7 elRemarks and 8
                ' IsDeleted. The link table has no Document Type or size columns, so index 8 is
                ' the last one addressed here.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 90
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Path and file name are kept in separate columns, and both are shown side by
                ' side.
                .Columns(4).HeaderText = "File Path"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 220
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "File Name"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 180
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).Visible = False
                .Columns(7).HeaderText = "Remarks"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 170
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(8).Visible = False
            End With

            'followup ftp

            With grdFTP
                ' Indexes follow dt_FollowupFTP's ten columns: 3 efDate, 4 efFileName and 6
                ' efRemarks show. The keys, enqID, efType_usrcID, IsDeleted, Document Type and
                ' efFileSize stay hidden.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                ' Uses the same widths and headers as the attachment grid, so the two file lists
                ' line up when a user switches between them.
                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 90
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "File Name"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 300
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Visible = False
                .Columns(6).HeaderText = "Notes"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 180
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).Visible = False
                .Columns(8).Visible = False
                .Columns(9).Visible = False

            End With
        Catch ex As Exception
            ' Reports the error with the application title. The grids styled before the failure
            ' keep their settings, and none of the later ones are touched.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Styles the four product columns by position. Numeric columns are right-aligned so their
    ''' digits line up. There is no Try here, so a missing column raises an exception straight to
    ''' the caller.
    ''' </summary>
    Private Sub wp_AddTableStylesToProduct()
        grdProductDetails.ColumnHeadersDefaultCellStyle.Font = _
           New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        With grdProductDetails
            .Columns(0).HeaderText = "Product Name"
            .Columns(0).ReadOnly = True
            .Columns(0).Resizable = DataGridViewTriState.True
            .Columns(0).Width = 120
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(1).HeaderText = "Quantity"
            .Columns(1).ReadOnly = True
            .Columns(1).Resizable = DataGridViewTriState.True
            .Columns(1).Width = 90
            ' Quantity, Rate and Amount are right-aligned, while the product name stays
            ' left-aligned.
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "Rate"
            .Columns(2).ReadOnly = True
            .Columns(2).Resizable = DataGridViewTriState.True
            .Columns(2).Width = 90
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(3).HeaderText = "Amount"
            .Columns(3).ReadOnly = True
            .Columns(3).Resizable = DataGridViewTriState.True
            .Columns(3).Width = 100
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        End With
    End Sub
    ''' <summary>
    ''' All three quotation columns are right-aligned, including the number and date. Like the
    ''' product routine, it has no Try, so an error reaches the caller.
    ''' </summary>
    Private Sub wp_AddTableStylesQuotation()
        grdQuotation.ColumnHeadersDefaultCellStyle.Font = _
        New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        With grdQuotation
            .Columns(0).HeaderText = "Quotation No"
            .Columns(0).ReadOnly = True
            .Columns(0).Resizable = DataGridViewTriState.True
            .Columns(0).Width = 150
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(1).HeaderText = "Date"
            .Columns(1).ReadOnly = True
            .Columns(1).Resizable = DataGridViewTriState.True
            .Columns(1).Width = 120
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "Amount"
            .Columns(2).ReadOnly = True
            .Columns(2).Resizable = DataGridViewTriState.True
            .Columns(2).Width = 120
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        End With
    End Sub
    ''' <summary>
    ''' Each table is recreated with New, so running this again discards any rows already held and
    ''' rebinds each grid to a fresh, empty table. Each table gets all of its columns before its
    ''' fill routine binds it. That keeps the grid's column indexes equal to the order used by
    ''' wp_AddTableStyles.
    ''' </summary>
    Private Sub wp_TableFormat()
        Try
            dt_FollowUpDetail = New DataTable
            ' Columns.Add() creates a column with a generated name, which is renamed straight
            ' away. DataType is set before any row exists, because a column's type cannot change
            ' once it holds data.
            dt_FollowUpDetail.Columns.Add().ColumnName = "fupID"
            dt_FollowUpDetail.Columns("fupID").DataType = System.Type.GetType("System.Int64")
            ' fupID is the key but not auto-increment, with a default of 0. Each row therefore
            ' needs a distinct fupID before it is added, because a second row left at 0 breaks the
            ' primary key constraint.
            dt_FollowUpDetail.PrimaryKey = New DataColumn() {dt_FollowUpDetail.Columns("fupID")}
            dt_FollowUpDetail.Columns("fupID").DefaultValue = 0

            dt_FollowUpDetail.Columns.Add().ColumnName = "enqID"
            dt_FollowUpDetail.Columns("enqID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpDetail.Columns("enqID").DefaultValue = 0

            dt_FollowUpDetail.Columns.Add().ColumnName = "empID"
            dt_FollowUpDetail.Columns("empID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpDetail.Columns("empID").DefaultValue = 0

            dt_FollowUpDetail.Columns.Add().ColumnName = "fupDate"
            ' fupDate has no default, so a new row holds DBNull here until a date is assigned.
            dt_FollowUpDetail.Columns("fupDate").DataType = System.Type.GetType("System.DateTime")

            ' The follow-up time is stored as text, separate from the date column.
            dt_FollowUpDetail.Columns.Add().ColumnName = "fupTime"
            dt_FollowUpDetail.Columns("fupTime").DataType = System.Type.GetType("System.String")

            ' Both the type id and its name are carried. The grid shows only the name, at index 6.
            dt_FollowUpDetail.Columns.Add().ColumnName = "fupType_usrcID"
            dt_FollowUpDetail.Columns("fupType_usrcID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpDetail.Columns("fupType_usrcID").DefaultValue = 0

            dt_FollowUpDetail.Columns.Add().ColumnName = "fupType_name"
            dt_FollowUpDetail.Columns("fupType_name").DataType = System.Type.GetType("System.String")
            dt_FollowUpDetail.Columns("fupType_name").DefaultValue = 0

            dt_FollowUpDetail.Columns.Add().ColumnName = "fupRemarks"
            dt_FollowUpDetail.Columns("fupRemarks").DataType = System.Type.GetType("System.String")
            dt_FollowUpDetail.Columns("fupRemarks").DefaultValue = ""

            dt_FollowUpDetail.Columns.Add().ColumnName = "fupNextDate"
            dt_FollowUpDetail.Columns("fupNextDate").DataType = System.Type.GetType("System.DateTime")

            dt_FollowUpDetail.Columns.Add().ColumnName = "fupNextTime"
            dt_FollowUpDetail.Columns("fupNextTime").DataType = System.Type.GetType("System.String")

            dt_FollowUpDetail.Columns.Add().ColumnName = "fupNextRemarks"
            dt_FollowUpDetail.Columns("fupNextRemarks").DataType = System.Type.GetType("System.String")
            dt_FollowUpDetail.Columns("fupNextRemarks").DefaultValue = ""

            ' The three reminder fields sit at indexes 11 to 13, and all of them are hidden in the
            ' grid.
            dt_FollowUpDetail.Columns.Add().ColumnName = "enqIsReminderNeeded"
            dt_FollowUpDetail.Columns("enqIsReminderNeeded").DataType = System.Type.GetType("System.Boolean")
            dt_FollowUpDetail.Columns("enqIsReminderNeeded").DefaultValue = False

            dt_FollowUpDetail.Columns.Add().ColumnName = "enqRemindBefore_syscID"
            dt_FollowUpDetail.Columns("enqRemindBefore_syscID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpDetail.Columns("enqRemindBefore_syscID").DefaultValue = 0

            dt_FollowUpDetail.Columns.Add().ColumnName = "enqRemindOn"
            dt_FollowUpDetail.Columns("enqRemindOn").DataType = System.Type.GetType("System.DateTime")

            dt_FollowUpDetail.Columns.Add().ColumnName = "empName"
            dt_FollowUpDetail.Columns("empName").DataType = System.Type.GetType("System.String")

            ' IsDeleted defaults to False, so a newly added row passes the view filter and shows
            ' at once. Setting it True hides the row from the grid but keeps it in the table.
            dt_FollowUpDetail.Columns.Add().ColumnName = "IsDeleted"
            dt_FollowUpDetail.Columns("IsDeleted").DataType = System.Type.GetType("System.Boolean")
            dt_FollowUpDetail.Columns("IsDeleted").DefaultValue = False
            'calling procedure to fill here will consume more memory and slow down various other processes above..
            'so call this procedure after defining the editing datacolumns
            wp_FillFollowUpDetail()

            ' AttStaticID is a local key that numbers rows from 1 upwards, independent of eaID.
            ' For example, three rows added to the new table get AttStaticID 1, 2 and 3, while
            ' each keeps eaID 0 unless it is given one.
            dt_FollowUpAttachment = New DataTable
            dt_FollowUpAttachment.Columns.Add().ColumnName = "AttStaticID"
            dt_FollowUpAttachment.Columns("AttStaticID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpAttachment.PrimaryKey = New DataColumn() {dt_FollowUpAttachment.Columns("AttStaticID")}
            dt_FollowUpAttachment.Columns("AttStaticID").AutoIncrement = True
            dt_FollowUpAttachment.Columns("AttStaticID").AutoIncrementSeed = 1

            ' eaID defaults to 0 for any row added without it, and it is not part of the key.
            dt_FollowUpAttachment.Columns.Add().ColumnName = "eaID"
            dt_FollowUpAttachment.Columns("eaID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpAttachment.Columns("eaID").DefaultValue = 0

            dt_FollowUpAttachment.Columns.Add().ColumnName = "enqID"
            dt_FollowUpAttachment.Columns("enqID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpAttachment.Columns("enqID").DefaultValue = 0

            dt_FollowUpAttachment.Columns.Add().ColumnName = "eaDate"
            dt_FollowUpAttachment.Columns("eaDate").DataType = System.Type.GetType("System.DateTime")

            dt_FollowUpAttachment.Columns.Add().ColumnName = "eaFileName"
            dt_FollowUpAttachment.Columns("eaFileName").DataType = System.Type.GetType("System.String")
            dt_FollowUpAttachment.Columns("eaFileName").DefaultValue = 0

            dt_FollowUpAttachment.Columns.Add().ColumnName = "eaType_usrcID"
            dt_FollowUpAttachment.Columns("eaType_usrcID").DataType = System.Type.GetType("System.Int64")
            dt_FollowUpAttachment.Columns("eaType_usrcID").DefaultValue = 0

            dt_FollowUpAttachment.Columns.Add().ColumnName = "eaRemarks"
            dt_FollowUpAttachment.Columns("eaRemarks").DataType = System.Type.GetType("System.String")
            dt_FollowUpAttachment.Columns("eaRemarks").DefaultValue = ""

            dt_FollowUpAttachment.Columns.Add().ColumnName = "IsDeleted"
            dt_FollowUpAttachment.Columns("IsDeleted").DataType = System.Type.GetType("System.Boolean")
            dt_FollowUpAttachment.Columns("IsDeleted").DefaultValue = False

            ' The attachment dialog fills these two as well (as in frmLeadDetails' table).
            dt_FollowUpAttachment.Columns.Add("Document Type", GetType(System.String)).DefaultValue = ""
            ' Columns.Add with a name and type returns the new column, so its default is set on
            ' the same line. These two become indexes 8 and 9, which grdAttachment hides.
            dt_FollowUpAttachment.Columns.Add("eaFileSize", GetType(System.Double)).DefaultValue = 0
            'calling procedure to fill here will consume more memory and slow down various other processes above..
            'so call this procedure after defining the editing datacolumns
            wp_FillFollowUpAttachment()

            ' The link table follows the attachment pattern, with its own auto-incremented key
            ' starting at 1. It adds a separate file path column and has no Document Type or size
            ' columns.
            dt_FollowupLink = New DataTable
            dt_FollowupLink.Columns.Add().ColumnName = "elStaticID"
            dt_FollowupLink.Columns("elStaticID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupLink.PrimaryKey = New DataColumn() {dt_FollowupLink.Columns("elStaticID")}
            dt_FollowupLink.Columns("elStaticID").AutoIncrement = True
            dt_FollowupLink.Columns("elStaticID").AutoIncrementSeed = 1

            dt_FollowupLink.Columns.Add().ColumnName = "elID"
            dt_FollowupLink.Columns("elID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupLink.Columns("elID").DefaultValue = 0

            dt_FollowupLink.Columns.Add().ColumnName = "enqID"
            dt_FollowupLink.Columns("enqID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupLink.Columns("enqID").DefaultValue = 0

            dt_FollowupLink.Columns.Add().ColumnName = "elDate"
            dt_FollowupLink.Columns("elDate").DataType = System.Type.GetType("System.DateTime")

            ' elFilePath defaults to an empty string, so a link row added without a path still
            ' passes the filter and shows in the grid.
            dt_FollowupLink.Columns.Add().ColumnName = "elFilePath"
            dt_FollowupLink.Columns("elFilePath").DataType = System.Type.GetType("System.String")
            dt_FollowupLink.Columns("elFilePath").DefaultValue = ""

            dt_FollowupLink.Columns.Add().ColumnName = "elFileName"
            dt_FollowupLink.Columns("elFileName").DataType = System.Type.GetType("System.String")
            dt_FollowupLink.Columns("elFileName").DefaultValue = 0

            dt_FollowupLink.Columns.Add().ColumnName = "elType_usrcID"
            dt_FollowupLink.Columns("elType_usrcID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupLink.Columns("elType_usrcID").DefaultValue = 0

            dt_FollowupLink.Columns.Add().ColumnName = "elRemarks"
            dt_FollowupLink.Columns("elRemarks").DataType = System.Type.GetType("System.String")
            dt_FollowupLink.Columns("elRemarks").DefaultValue = ""

            dt_FollowupLink.Columns.Add().ColumnName = "IsDeleted"
            dt_FollowupLink.Columns("IsDeleted").DataType = System.Type.GetType("System.Boolean")
            dt_FollowupLink.Columns("IsDeleted").DefaultValue = False
            'calling procedure to fill here will consume more memory and slow down various other processes above..
            'so call this procedure after defining the editing datacolumns
            wp_FillFollowupLink()


            'followupFTP
            dt_FollowupFTP = New DataTable
            ' The FTP table mirrors the attachment table column for column under an ef prefix. The
            ' same grid indexes therefore apply to both.
            dt_FollowupFTP.Columns.Add().ColumnName = "efStaticID"
            dt_FollowupFTP.Columns("efStaticID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupFTP.PrimaryKey = New DataColumn() {dt_FollowupFTP.Columns("efStaticID")}
            dt_FollowupFTP.Columns("efStaticID").AutoIncrement = True
            dt_FollowupFTP.Columns("efStaticID").AutoIncrementSeed = 1

            dt_FollowupFTP.Columns.Add().ColumnName = "efID"
            dt_FollowupFTP.Columns("efID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupFTP.Columns("efID").DefaultValue = 0

            dt_FollowupFTP.Columns.Add().ColumnName = "enqID"
            dt_FollowupFTP.Columns("enqID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupFTP.Columns("enqID").DefaultValue = 0

            dt_FollowupFTP.Columns.Add().ColumnName = "efDate"
            dt_FollowupFTP.Columns("efDate").DataType = System.Type.GetType("System.DateTime")

            dt_FollowupFTP.Columns.Add().ColumnName = "efFileName"
            dt_FollowupFTP.Columns("efFileName").DataType = System.Type.GetType("System.String")
            dt_FollowupFTP.Columns("efFileName").DefaultValue = 0

            dt_FollowupFTP.Columns.Add().ColumnName = "efType_usrcID"
            dt_FollowupFTP.Columns("efType_usrcID").DataType = System.Type.GetType("System.Int64")
            dt_FollowupFTP.Columns("efType_usrcID").DefaultValue = 0

            dt_FollowupFTP.Columns.Add().ColumnName = "efRemarks"
            dt_FollowupFTP.Columns("efRemarks").DataType = System.Type.GetType("System.String")
            dt_FollowupFTP.Columns("efRemarks").DefaultValue = ""

            dt_FollowupFTP.Columns.Add().ColumnName = "IsDeleted"
            dt_FollowupFTP.Columns("IsDeleted").DataType = System.Type.GetType("System.Boolean")
            dt_FollowupFTP.Columns("IsDeleted").DefaultValue = False
            ' These two are added last, so they sit at indexes 8 and 9, which grdFTP hides.
            dt_FollowupFTP.Columns.Add("Document Type", GetType(System.String)).DefaultValue = ""
            dt_FollowupFTP.Columns.Add("efFileSize", GetType(System.Double)).DefaultValue = 0
            'calling procedure to fill here will consume more memory and slow down various other processes above..
            'so call this procedure after defining the editing datacolumns
            wp_FillFollowupFTP()
        Catch ex As Exception
            ' A failure part way through leaves the tables created so far bound to their grids,
            ' and the remaining tables stay as they were.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The filter is set on DefaultView, the view a bound DataTable presents to the grid. Rows
    ''' whose IsDeleted becomes True drop out of grdFollowUp without being removed from
    ''' dt_FollowUpDetail.
    ''' </summary>
    Private Sub wp_FillFollowUpDetail()
        Try
            'here base table is filled only , no validation cell is included for addnew row
            dt_FollowUpDetail.DefaultView.RowFilter = "IsDeleted = False"
            ' Binding after the filter is set means the grid never lists deleted rows, even
            ' briefly.
            grdFollowUp.DataSource = dt_FollowUpDetail
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub wp_FillFollowUpAttachment()
        Try
            ' The attachment grid shows only rows still marked not deleted, using the same
            ' soft-delete rule as the detail table.
            dt_FollowUpAttachment.DefaultView.RowFilter = "IsDeleted = False"
            grdAttachment.DataSource = dt_FollowUpAttachment
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_FillFollowupFTP()
        Try
            ' The FTP rows are filtered the same way before grdFTP is bound.
            dt_FollowupFTP.DefaultView.RowFilter = "IsDeleted = False"
            grdFTP.DataSource = dt_FollowupFTP
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub wp_FillFollowupLink()
        Try
            ' The filter expression ignores the spacing and letter case of the literal, so this
            ' selects the same rows as "IsDeleted = False" used in the other fill routines.
            dt_FollowupLink.DefaultView.RowFilter = "IsDeleted =FALSE"
            ' Binding shows dt_FollowupLink through its filtered default view, so link rows
            ' flagged as deleted stay hidden in the grid.
            grdFollowupLink.DataSource = dt_FollowupLink
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub



End Class
