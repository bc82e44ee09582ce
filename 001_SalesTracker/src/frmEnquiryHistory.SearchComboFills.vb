' Builds the search-field list, the search-value lists and the two grid layouts for the enquiry
' history form, and reads the attachment switches. wp_FillSearch_Combo fills cboSearchCombo from
' an in-memory table trimmed by lg_Edition. Each wp_FillSearch_* routine then replaces
' cboSearchValue's data source with the active rows of one lookup query, so only the list from the
' most recent call is bound. The grid style routines address columns by position, so grdEnquiry
' and grdFTP must already have their columns. Every routine catches its own exceptions and shows
' the message in a box instead of rethrowing, and all but wp_AddTableStyles set a wait cursor and
' restore the arrow afterwards.
Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

#Region "****** Variable Declaration ******"
    ' CONTROL PANEL VARIABLE DECLARATION

    ' CONTROL PANEL VARIABLE DECLARATION

#End Region

#Region "***** Function & Subroutine *******"
    ''' <summary>
    ''' Builds the fixed list of search fields in a local two-column DataTable with IDs 0 to 8. The
    ''' ID stays with its row through the sort below, so a field is known by its ID, not by its
    ''' position in the combo.
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Me.Cursor = Cursors.WaitCursor
        Dim wobj_Row As DataRow
        Dim wobj_DataTable As New DataTable
        Try
            ' -- Add column To datatable.
            wobj_DataTable.Columns.Add().ColumnName = "ID"
            ' Columns.Add() with no type creates String columns, so each ID is stored as text and
            ' SelectedValue comes back as a String such as "4", not an Integer.
            wobj_DataTable.Columns.Add().ColumnName = "SearchByCombo"

            ' -- Add a data row to datatable, assign a value to it; Repeat to add another datarow.
            wobj_Row = wobj_DataTable.NewRow
            ' ID 0 is the "(none)" entry, which stands for no search field chosen.
            wobj_Row("ID") = 0
            wobj_Row("SearchByCombo") = "(none)"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 1
            wobj_Row("SearchByCombo") = "Customer"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 2
            wobj_Row("SearchByCombo") = "Customer Type"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 3
            wobj_Row("SearchByCombo") = "Region"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 4
            wobj_Row("SearchByCombo") = "Lead Type"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 5
            wobj_Row("SearchByCombo") = "Source"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 6
            wobj_Row("SearchByCombo") = "Priority"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 7
            wobj_Row("SearchByCombo") = "Stage"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            wobj_Row = wobj_DataTable.NewRow
            wobj_Row("ID") = 8
            wobj_Row("SearchByCombo") = "Closure"
            wobj_DataTable.Rows.Add(wobj_Row)
            wobj_Row = Nothing

            ' Setting the view's Sort does not move the rows in the table. ToTable copies them out
            ' in view order into a new table, which replaces the local reference. For example,
            ' "Closure", "Customer" and "Customer Type" then sit in that order, each still holding
            ' its ID 8, 1 and 2.
            wobj_DataTable.DefaultView.Sort = "SearchByCombo ASC"

            wobj_DataTable = wobj_DataTable.DefaultView.ToTable

            ' EDITION
            Select Case lg_Edition
                ' Standard and Professional remove Lead Type (4) and Closure (8), and Premium
                ' removes Lead Type only. Any edition not named here keeps all nine rows. The
                ' numbers passed are the same ones assigned as IDs above.
                Case Is = enumEdition.Standard
                    Call gp_RemoveRow_SearchCombo(wobj_DataTable, 4)
                    Call gp_RemoveRow_SearchCombo(wobj_DataTable, 8)

                Case Is = enumEdition.Professional
                    Call gp_RemoveRow_SearchCombo(wobj_DataTable, 4)
                    Call gp_RemoveRow_SearchCombo(wobj_DataTable, 8)

                Case Is = enumEdition.Premium
                    Call gp_RemoveRow_SearchCombo(wobj_DataTable, 4)

                Case Is = enumEdition.Premium
                    Call gp_RemoveRow_SearchCombo(wobj_DataTable, 4)

            End Select

            ' loading data To combo
            cboSearchCombo.DataSource = wobj_DataTable
            ' ValueMember and DisplayMember are set after DataSource, so they name columns of the
            ' newly bound table.
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            ' Binding a data source selects the first item by default. Resetting to -1 leaves the
            ' combo blank until the user chooses.
            cboSearchCombo.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            ' The exception is swallowed here, so execution continues to the cursor reset below
            ' and the cursor is restored even after a failure.
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads active customers into cboSearchValue, ordered by name. The active test compares
    ''' cusIsActive with the text that ClsValueParser.BooleanValue(True) returns, concatenated
    ''' directly into the SQL.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerName()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = ""
            ls_SQL = "SELECT cusID,cusName FROM Customer WHERE cusIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY cusName"

            ' Assigning a new DataSource discards whatever list an earlier wp_FillSearch_* call
            ' bound, so only one value list is bound at a time.
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "cusID"
            cboSearchValue.DisplayMember = "cusName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Customer types are usrChild rows whose usrpID equals eUsrParent.CustomerType. The region,
    ''' lead type, source, priority and stage routines below repeat this query and differ only in
    ''' the parent enum value.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = ""

            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.CustomerType _
            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & " ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same usrChild query as the customer type routine, filtered by eUsrParent.Region.
    ''' </summary>
    Private Sub wp_FillSearch_Region()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = ""

            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Region _
            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & " ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same usrChild query, filtered by eUsrParent.LeadType.
    ''' </summary>
    Private Sub wp_FillSearch_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = ""

            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.LeadType _
            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & " ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same usrChild query, filtered by eUsrParent.Source.
    ''' </summary>
    Private Sub wp_FillSearch_Source()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = ""

            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Source _
            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & " ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same usrChild query, filtered by eUsrParent.Priority.
    ''' </summary>
    Private Sub wp_FillSearch_Priority()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = ""

            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Priority _
            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & " ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same usrChild query, filtered by eUsrParent.LeadStage.
    ''' </summary>
    Private Sub wp_FillSearch_LeadStage()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = ""

            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.LeadStage _
            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & " ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Closure values come from sysChild rather than usrChild. An extra entry with ID 0 and the
    ''' text '- OPEN -' is added through a UNION.
    ''' </summary>
    Private Sub wp_FillSearch_Closure()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = ""
            ls_sql = "SELECT syscID,syscName FROM sysChild WHERE syspID= " & eUsrParent.LeadClosure _
                       & " AND syscIsActive = " & ClsValueParser.BooleanValue(True)

            ' Opening = Row 0
            ls_sql = ls_sql & " UNION "
            ' This SELECT yields one identical row for every sysChild row, and UNION (not UNION
            ' ALL) collapses them into one. With 20 sysChild rows, '- OPEN -' still appears once.
            ' If sysChild is empty, it does not appear at all.
            ls_sql = ls_sql & "SELECT 0 AS syscID, '- OPEN -' AS syscName FROM sysChild  "

            ' ORDER BY applies to the whole union, so '- OPEN -' is placed by its name among the
            ' closure names rather than being pinned to a fixed position.
            ls_sql = ls_sql & "  ORDER BY syscName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "syscID"
            cboSearchValue.DisplayMember = "syscName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads active employees into cboSearchValue, ordered by name.
    ''' </summary>
    Private Sub wp_FillSearch_AssignedTo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = ""
            ls_SQL = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & " ORDER BY Employee.empName "

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "empID"
            cboSearchValue.DisplayMember = "empName"
            cboSearchValue.SelectedIndex = -1      'Diplay Combo box Empty when form load.

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lays out the attachments grid by column position. If grdFTP has fewer than four columns, the
    ''' indexer throws, the message is shown, and any later columns stay unstyled.
    ''' </summary>
    Private Sub wp_AddTableStyleAttachmentS()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only the header font is set for the whole grid. Widths and alignment are set per
            ' column below.
            grdFTP.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdFTP
                .Columns(0).HeaderText = "Date"
                .Columns(0).Width = 90
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "File Name"
                .Columns(1).Width = 300
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                ' The Document Type column appears only in Enterprise. The visible width is 1310
                ' there (90+300+250+670) and 1060 in other editions.
                If lg_Edition = enumEdition.Enterprise Then
                    .Columns(2).HeaderText = "Document Type"
                    .Columns(2).Width = 250
                    .Columns(2).ReadOnly = True
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(2).Visible = False
                End If

                .Columns(3).HeaderText = "Notes"
                .Columns(3).Width = 670
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Lays out the enquiry grid by position, so grdEnquiry must have at least twelve columns.
    ''' Unlike the other routines, this one does not change the cursor.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            grdEnquiry.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdEnquiry
                .Columns(0).HeaderText = "Lead No."
                .Columns(0).Width = 120
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 90
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                Select Case lg_Edition
                    ' The Time column appears only for an edition not listed here. For example,
                    ' Standard falls to Case Else and shows Time at width 120.
                    Case Is = enumEdition.Lite, enumEdition.Basic, enumEdition.Professional, enumEdition.Premium, enumEdition.Enterprise
                        .Columns(2).Visible = False
                        Exit Select

                    Case Else
                        .Columns(2).HeaderText = "Time"
                        .Columns(2).Width = 120
                        .Columns(2).ReadOnly = True
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select

                .Columns(3).Visible = False         ' AuditID

                .Columns(4).HeaderText = "Name"
                .Columns(4).Width = 150
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Contact Person"
                .Columns(5).Width = 150
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Amount"
                .Columns(6).Width = 180
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' The Team column appears only in Enterprise, in the same way as Document Type in
                ' the attachments grid.
                If lg_Edition = enumEdition.Enterprise Then
                    .Columns(7).HeaderText = "Team"
                    .Columns(7).Width = 150
                    .Columns(7).ReadOnly = True
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(7).Visible = False
                End If

                .Columns(8).HeaderText = "Assigned To"
                .Columns(8).Width = 150
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Columns 9 to 11 are hidden but stay in the grid, so code can still read their
                ' cell values from a row.
                .Columns(9).Visible = False
                .Columns(10).Visible = False
                .Columns(11).Visible = False

            End With

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub
    ''' <summary>
    ''' Reads both attachment switches by creating control panel objects and copying their flags
    ''' into form fields. The objects themselves stay referenced in wo_cpAttachment and
    ''' wo_cpAttachmentS.
    ''' </summary>
    Private Sub wp_CP_Settings()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' ### Attachment
            wo_cpAttachment = New clsControlPanel.Attachment
            wb_EnableAttachment = wo_cpAttachment.pIsAttachment

            ' If the first object's constructor throws, this second flag is never read and keeps
            ' its previous value.
            wo_cpAttachmentS = New clsControlPanel.AttachmentS
            wb_EnableAttachment_S = wo_cpAttachmentS.pIsAttachmentS

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
