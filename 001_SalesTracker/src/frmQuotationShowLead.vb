''' <summary>
''' Picks the lead for a new quotation. It lists the open leads the calling quotation window may
''' see and loads the chosen one into that window (the ObjectForm instance of its CallingMenu)
''' through wp_RetrieveBy_LeadID.
''' </summary>
Public Class frmQuotationShowLead

    ''' <summary>
    ''' CallingMenu decides both the filter built in Load and which quotation window receives the
    ''' lead in wp_SelectLead, so it must be set before the form loads.
    ''' </summary>
    Public Property CallingMenu() As frmQuotation.CallingMenuList
    ''' <summary>Employee and team of the quotation window's title; -1 or 0 means all.</summary>
    Public Property pTitle_EmpID() As Long
    Public Property pTitle_TeamID() As Long

    Private Sub frmQuotationShowLead_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_CB As New ClsConditionBuilder
            lo_CB.BaseQuery = "SELECT enq.enqID AS [Lead No], enq.enqDate AS [Date], enq.enqName AS [Name], enq.enqContactPerson AS [Contact Person], enq.enqAmount AS [Amount] " & _
                "FROM Enquiry enq WHERE enq.enqStatus_syscID = 0"
            ' My lists the user's own leads; the other menus follow the title's employee and team.
            If CallingMenu = frmQuotation.CallingMenuList.My Then
                lo_CB.Add("enq.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ElseIf pTitle_EmpID > 0 Then
                lo_CB.Add("enq.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, pTitle_EmpID, Nothing, True)
            End If
            ' My ignores the title team. For the other menus a team of 0 or -1 adds no team
            ' condition, so employee 0 with team 3 lists every open lead in team 3.
            If CallingMenu <> frmQuotation.CallingMenuList.My AndAlso pTitle_TeamID > 0 Then
                lo_CB.Add("enq.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, pTitle_TeamID, Nothing, True)
            End If
            ' ORDER BY is appended after GetQuery so it follows every condition the builder added.
            grdLead.DataSource = clsDataStore.Access.FillStatement(lo_CB.GetQuery & " ORDER BY enq.enqID DESC")
            ' "Date" is the column alias from the query, so renaming that alias breaks this
            ' lookup.
            grdLead.Columns("Date").DefaultCellStyle.Format = "dd/MM/yyyy"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' If Load failed, the grid holds no DataTable, TryCast gives Nothing and typing does
        ' nothing.
        Dim ldt_Lead As DataTable = TryCast(grdLead.DataSource, DataTable)
        If ldt_Lead Is Nothing Then Exit Sub
        ' Quotes are doubled for the filter literal, and [, % and * are bracketed to match
        ' literally. For example, O'Neil 50% becomes [Name] LIKE '%O''Neil 50[%]%'. Empty text
        ' gives '%%', which shows every row.
        ldt_Lead.DefaultView.RowFilter = "[Name] LIKE '%" & txtSearch.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") & "%'"
    End Sub

    Private Sub grdLead_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLead.CellDoubleClick
        ' A RowIndex of -1 is a header double-click, which is ignored.
        If e.RowIndex >= 0 Then wp_SelectLead()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        wp_SelectLead()
    End Sub

    Private Sub wp_SelectLead()
        Try
            If grdLead.CurrentRow Is Nothing Then
                MsgBox("Please select a Lead.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim lo_Quotation As frmQuotation = Nothing
            Select Case CallingMenu
                Case frmQuotation.CallingMenuList.My
                    lo_Quotation = ObjectForm.ObjfrmMy_Quotation
                Case frmQuotation.CallingMenuList.Organization
                    lo_Quotation = ObjectForm.ObjfrmOrg_Quotation
                Case frmQuotation.CallingMenuList.Coordinator
                    lo_Quotation = ObjectForm.go_FrmQuotation_Coordinator
                Case frmQuotation.CallingMenuList.Team
                    lo_Quotation = ObjectForm.go_FrmQuotation_Team
            End Select
            ' A CallingMenu matched by no case leaves lo_Quotation Nothing, so the form closes
            ' without loading a lead.
            If lo_Quotation IsNot Nothing Then lo_Quotation.wp_RetrieveBy_LeadID(CLng(grdLead.CurrentRow.Cells("Lead No").Value))
            ' If the retrieve throws, the message is shown and the picker stays open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
