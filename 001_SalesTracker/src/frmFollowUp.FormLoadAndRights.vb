' Sets up the lead follow-up screen and refreshes its lead list according to the scope held in
' CallingFrm ("My", "Coordinator", "Team" or "Organization"). Load runs a fixed sequence: it sets
' the title and icon, applies rights, fills and formats the grids, then binds empty tables to the
' product, quotation and contact grids so their columns exist before any lead is picked.
' CallingFrm picks the module whose rights apply, the query scope in ChkShowAll_CheckedChanged,
' and which global form reference is cleared on closing. wl_enqID holds the lead chosen in
' grdEnquiry; it is set by a cell click and reset to 0 by search, show all and closing. Each
' method catches its exceptions and shows them in a critical message box instead of passing them
' on.
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private Sub frmFollowUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor is set before the Try so that the Finally below restores the arrow on
        ' success and on error alike.
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.ST_Bg_Icon

            Me.WindowState = FormWindowState.Maximized

            Me.Text = ""

            wp_set_Title_onLoad()
            wp_SetIcon()

            SearchBox.BringToFront()
            ChkShowAll.Location = New Point(930, 56)

            ' Rights are applied before any data is filled, so the add, edit and delete controls
            ' already have their final state when the grids first show rows.
            wp_CheckRightsOnLoad()

            wp_Fill()

            wp_Fill_PendingFollowup()
            wp_TableFormat()
            wp_AddTableStyles()

            Dim ls_sql As String
            ' "WHERE 1 <> 1" matches no row but still returns the column schema, so the grid gets
            ' its four aliased columns with no data; wp_AddTableStylesToProduct styles those
            ' columns and must therefore run after this binding.
            ls_sql = "SELECT Product.prodName AS [Product Name], EnquiryProduct.epQuantity AS [Quantity], " & _
                        " EnquiryProduct.epRate AS [Rate], EnquiryProduct.epAmount AS [Amount]" & _
                        " FROM Product" & _
                        " INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID" & _
                        " WHERE 1 <> 1"

            dt_ProductDetail = clsDataStore.Access.FillStatement(ls_sql)
            grdProductDetails.DataSource = dt_ProductDetail
            wp_AddTableStylesToProduct()

            ' Same empty-schema pattern: the quotation grid gets its three columns, Quotation No,
            ' Date and Amount, and is styled only once they exist.
            ls_sql = "SELECT QuotationHeader.qhID AS [Quotation No],QuotationHeader.qhDate AS [Date], QuotationHeader.qhNetAmount AS [Amount] FROM QuotationHeader WHERE 1 <> 1 "
            odt_Quotation = clsDataStore.Access.FillStatement(ls_sql)
            grdQuotation.DataSource = odt_Quotation
            wp_AddTableStylesQuotation()

            ' The integer 0 is converted to the text "0", so the amount box starts at zero rather
            ' than blank.
            txtAmount.Text = 0

            'fill grid
            wp_FillGrid_Contact_Blank()
            ' wp_AddContactTableStyle addresses contact columns 0 to 7 by index, so it relies on
            ' the eight-column blank table that wp_FillGrid_Contact_Blank has just bound.
            wp_AddContactTableStyle()
            wp_SetCurrentMonth()
            wp_CP_Settings()
            wp_SetControlEdition()
            wp_SetRemarkLength()

            lblEnquiryDetails.Location = New System.Drawing.Point(31, 56)
            grdEnquiry.Location = New System.Drawing.Point(33, 77)
            wp_FillSearch_Combo()
            wp_FillSearch_Text()
            wp_SetReportTitle()

            ' The label starts empty; btnSerach_Click sets it to "Filtered Leads" and
            ' btnShowAll_Click empties it again.
            lblFiltered.Text = ""

        Catch ex As Exception
            ' All setup steps share one Try, so a failure in any of them skips every step after it
            ' and leaves the form partly set up.
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    'To Fill Blank Grid Contact
    Private Sub wp_FillGrid_Contact_Blank()
        ' No Finally here, yet the arrow is still restored after the Try, because the Catch only
        ' shows a message and does not rethrow.
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ls_sql As String

            ' The select order fixes the indexes wp_AddContactTableStyle uses: 0 enqID, 1 lConID,
            ' 2 name, 3 designation, 4 mobile, 5 telephone, 6 email, 7 address; the always-false
            ' WHERE returns the columns with no rows.
            ls_sql = " SELECT enq.enqID,lc.lConID," _
                   & "lc.lConName,lc.lConDesignation,lc.lConMobile, " _
                   & " lc.lConTelephone,lc.lConEmailID,lc.lConAddress " _
                   & "FROM LeadContact lc " _
                   & " LEFT JOIN Enquiry enq ON lc.enqID=enq.enqID " _
                   & " WHERE 1 <> 1 "

            grdContact.DataSource = clsDataStore.Access.FillStatement(ls_sql)
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grdEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellClick
        Me.Cursor = Cursors.WaitCursor
        Try
            ' An empty grid is skipped so CurrentRow is never read without rows. The value comes
            ' from the "Lead No" alias used by every lead query; a value CInt cannot convert
            ' throws and ends in the message box.
            If grdEnquiry.RowCount <> 0 Then
                wl_enqID = CInt(grdEnquiry.Item("Lead No", grdEnquiry.CurrentRow.Index).Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Added a new column in select query and filtered 
    'records on the basis of next followup date
    Private Sub ChkShowAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkShowAll.CheckedChanged
        Dim ls_sql As String = ""
        Dim ldt_ObjEnquiry As New ClsConditionBuilder
        Dim ls_WhereCondition As String
        Try
            ' Checked lists every status 0 lead whatever its next follow-up date. Unchecked keeps
            ' only leads due today or later, or with no date set. The columns are named as in
            ' wp_Search, as the grid click and the follow-up dialog read them by those names.
            If ChkShowAll.Checked = True Then
                ' "My" and "Organization" build a query here; "My" limits rows to gl_EmpID. Team
                ' and Coordinator list their scope as Show All does.
                Select Case CallingFrm
                    Case "My"
                        ls_sql = " SELECT Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqName as [Name], Enquiry.enqContactPerson, Enquiry.enqAmount," _
                               & "Employee.empName AS [Assigned To], Enquiry.enqAddress as [Address], " _
                               & " Enquiry.enqTelephone as [Telephone], " _
                               & " Enquiry.enqNextFupDate as [Followup Due Date], " _
                               & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], " _
                               & "Enquiry.enqNextFupRemarks as [Followup Details], Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                               & " WHERE ((Enquiry.enqStatus_syscID)=0) " _
                               & " AND Enquiry.Empid = " & gl_EmpID _
                               & " ORDER BY Enquiry.EnqId DESC"
                    Case "Organization"
                        ls_sql = " SELECT Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqName as [Name],Enquiry.enqContactPerson, Enquiry.enqAmount, Employee.empName AS [Assigned To], " _
                               & "Enquiry.enqAddress as [Address], " _
                               & " Enquiry.enqTelephone as [Telephone], " _
                               & " Enquiry.enqNextFupDate as [Followup Due Date], " _
                               & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], " _
                               & "Enquiry.enqNextFupRemarks as [Followup Details], Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM Enquiry " _
                               & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                               & " WHERE ((Enquiry.enqStatus_syscID)=0) " _
                               & " ORDER BY Enquiry.EnqId DESC"
                    Case Else
                        ' Exit Sub returns before the ClearSelection call at the end of this
                        ' handler, so after wp_Search the grid selection is left as it is.
                        wp_Search(True)
                        Exit Sub
                End Select

                dt_FollowUp = clsDataStore.Access.FillStatement(ls_sql)
                grdEnquiry.DataSource = dt_FollowUp
            Else
                Select Case CallingFrm
                    Case "My"
                        ls_sql = " SELECT Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqName as [Name],Enquiry.enqContactPerson, Enquiry.enqAmount, Employee.empName AS [Assigned To], Enquiry.enqAddress as [Address], " & _
                                 " Enquiry.enqTelephone as [Telephone], " & _
                                  " Enquiry.enqNextFupDate as [Followup Due Date], " & _
                                   ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], " & _
                                 "Enquiry.enqNextFupRemarks as [Followup Details], Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
                                 " WHERE ("

                        ' With an empty BaseQuery, the text GetQuery returns is appended straight
                        ' after the "WHERE (" that ends the statement above.
                        ldt_ObjEnquiry.BaseQuery = ""
                        ' Now.Date is today at midnight, so a lead due at any time today passes
                        ' while one due yesterday is dropped.
                        ldt_ObjEnquiry.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                        ls_WhereCondition = ldt_ObjEnquiry.GetQuery()
                        ' The closing parenthesis groups the date test with "Or ... Is Null"
                        ' before the status and employee tests. Without it AND would bind before
                        ' OR, and every lead with no due date would appear whatever its status or
                        ' employee.
                        ls_sql = ls_sql & ls_WhereCondition & " Or Enquiry.enqNextFupDate Is Null) " _
                                 & "AND Enquiry.enqStatus_syscID=0  AND Enquiry.Empid = " & gl_EmpID _
                                 & " ORDER BY Enquiry.EnqId DESC"
                    Case "Organization"
                        ls_sql = " SELECT Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqName as [Name],Enquiry.enqContactPerson, Enquiry.enqAmount, Employee.empName AS [Assigned To], Enquiry.enqAddress as [Address], " & _
                                " Enquiry.enqTelephone as [Telephone], " & _
                                 " Enquiry.enqNextFupDate as [Followup Due Date], " & _
                                  ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], " & _
                                 "Enquiry.enqNextFupRemarks as [Followup Details], Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
                                 " WHERE ("

                        ldt_ObjEnquiry.BaseQuery = ""
                        ldt_ObjEnquiry.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                        ls_WhereCondition = ldt_ObjEnquiry.GetQuery()
                        ' Same grouping as the "My" case, without the employee filter, so all
                        ' status 0 leads due today or later, or with no due date, are listed.
                        ls_sql = ls_sql & ls_WhereCondition & " Or Enquiry.enqNextFupDate Is Null) " _
                                 & "AND Enquiry.enqStatus_syscID=0 " _
                                 & " ORDER BY Enquiry.EnqId DESC"
                    Case Else
                        ' Team and Coordinator go back to their list of due leads.
                        wp_Fill_PendingFollowup()
                        Exit Sub
                End Select

                ' dt_FollowUp is replaced on each refresh and stays bound to grdEnquiry, so later
                ' reads of the grid see only the newest result.
                dt_FollowUp = clsDataStore.Access.FillStatement(ls_sql)
                grdEnquiry.DataSource = dt_FollowUp

            End If

            'TFS 2782 : For Uncheck Grid Selection After Fill Grid
            grdEnquiry.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmFollowUp_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' The chosen lead is reset so that a form opened later does not start with this form's
            ' selection.
            wl_enqID = 0

            ' Only the global reference matching this form's own scope is cleared; a CallingFrm
            ' outside the four names clears none.
            Select Case CallingFrm
                Case "My"
                    ObjFrmFollowUp_My = Nothing
                Case "Coordinator"
                    ObjFrmFollowUp_Coordinator = Nothing
                Case "Team"
                    ObjFrmFollowUp_Team = Nothing
                Case "Organization"
                    ObjFrmFollowUp_Org = Nothing
            End Select

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSerach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerach.Click
        Dim ls_sql As String = ""
        Dim ldt_objEnquiry As New ClsConditionBuilder
        Dim ldt_objLeadContact As New ClsConditionBuilder
        Dim ls_WhereCondition As String
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The selected lead is reset and the detail controls cleared before the new search, so
            ' no detail of the old lead stays beside the new list.
            wl_enqID = 0
            wp_Clear()
            wp_Search(False)  'call search function with chkshowall as false
            ' The label is set only after wp_Search returns; if the search throws, the Catch runs
            ' and the label keeps its old text.
            lblFiltered.Text = "Filtered Leads"
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Dim ls_sql As String = ""
        Dim ldt_ObjEnquiry As New ClsConditionBuilder
        Try
            Me.Cursor = Cursors.WaitCursor
            wl_enqID = 0
            wp_Clear()
            ' Show All runs the same search routine as btnSerach_Click with the show-all flag set,
            ' and then empties the filter label.
            wp_Search(True)  'call search function with chkshowall as true
            lblFiltered.Text = ""
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'To show next followup details
    Private Sub chkShowNextDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowNextDetail.CheckedChanged
        Try
            If chkShowNextDetail.Checked = True Then
                With grdFollowUp
                    ' These indexes are fixed positions in the follow-up grid's columns, in the
                    ' order wp_TableFormat builds them. A change in that column order must be made
                    ' both here and in the Else branch.
                    .Columns(8).Visible = True  'Next Followup Date
                    .Columns(9).Visible = True 'Time
                    .Columns(10).Visible = True 'Remark
                    .Columns(14).Visible = True 'Assigned To
                End With
            Else
                With grdFollowUp
                    .Columns(8).Visible = False  'Next Followup Date
                    .Columns(9).Visible = False 'Time
                    .Columns(10).Visible = False 'Remark
                    .Columns(14).Visible = False 'Assigned To
                End With
            End If
        Catch ex As Exception
            ' If the follow-up grid has fewer than 15 columns, the index lookups above throw and
            ' end here, and columns already switched keep their new visibility.
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'For enquiry edit rights 
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' With profile -1 the method returns before any change, so every control keeps its
            ' designer state, and tsmQuoAdd is not matched to the main menu.
            If gl_ProfileID = -1 Then   'for super user dont check rights
                Exit Sub
            End If
            ' For a CallingFrm outside the four names no rights check runs, and the bw_Add,
            ' bw_Modify and bw_Delete values tested below are whatever they held before.
            Select Case CallingFrm
                Case "My"
                    Call wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_FOLLOWUP, bw_Add, bw_Modify, bw_Delete)
                Case "Coordinator"
                    Call wf_CheckModuleRights(g_enmModule.COORDINATORFOLLOWUP, bw_Add, bw_Modify, bw_Delete)
                Case "Team"
                    Call wf_CheckModuleRights(g_enmModule.TEAMLEAD_FOLLOWUP, bw_Add, bw_Modify, bw_Delete)
                Case "Organization"
                    Call wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_FOLLOWUP, bw_Add, bw_Modify, bw_Delete)
            End Select
            ' Each flag controls its own group: Add governs attach, the add button and both add
            ' menus; Modify governs editing; Delete governs deleting files and follow-ups. A
            ' control is set only when its flag is exactly True or False.
            If bw_Add = False Then
                tsmAddAttachFile.Enabled = False
                btnFollowupAdd.Enabled = False
                tsmAddFollowupDetail.Enabled = False
                tsmiAddFollowup.Enabled = False
            ElseIf bw_Add = True Then
                tsmAddAttachFile.Enabled = True
                btnFollowupAdd.Enabled = True
                tsmAddFollowupDetail.Enabled = True
                tsmiAddFollowup.Enabled = True
            End If
            If bw_Modify = False Then
                btnFollowUpEdit.Enabled = False
                tsmEditFollowupDetail.Enabled = False
            ElseIf bw_Modify = True Then
                btnFollowUpEdit.Enabled = True
                tsmEditFollowupDetail.Enabled = True
            End If
            If bw_Delete = False Then
                tsmDeleteAttachFile.Enabled = False
                btnFollowUpDelete.Enabled = False
                tsmDeleteFollowupDetail.Enabled = False
            ElseIf bw_Delete = True Then
                tsmDeleteAttachFile.Enabled = True
                btnFollowUpDelete.Enabled = True
                tsmDeleteFollowupDetail.Enabled = True
            End If
            ' The quotation add item takes the enabled state of the matching main-menu quotation
            ' tool; the Team and Coordinator scopes leave it unchanged.
            Select Case CallingFrm
                Case "My"
                    tsmQuoAdd.Enabled = ow_Main.utmMenu.Tools("mnuMyQuotation").SharedProps.Enabled
                Case "Organization"
                    tsmQuoAdd.Enabled = ow_Main.utmMenu.Tools("mnuOrgQuotation").SharedProps.Enabled
            End Select

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
            Exit Sub
        End Try
    End Sub
    Private Sub wp_AddContactTableStyle()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only the header row gets the 9-point Tahoma font; the cell font is not changed here.
            grdContact.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)

            With grdContact
                ' Columns 0 and 1 hold enqID and lConID from the blank contact query; hiding them
                ' keeps the ids in the bound data without showing them.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                ' Each shown column is read-only with a fixed width that cannot be resized, so the
                ' six shown columns take 120+150+150+150+120+120 = 810 pixels.
                .Columns(2).HeaderText = "Name"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.False
                .Columns(2).Width = 120
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Designation"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.False
                .Columns(3).Width = 150
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Mobile No"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).Width = 150
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Telephone No"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.False
                .Columns(5).Width = 150
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Email"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.False
                .Columns(6).Width = 120
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Address"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.False
                .Columns(7).Width = 120
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The arrow is restored after the Try, so it also comes back when a column index fails and
        ' the Catch shows its message.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class 'frmFollowup
