' Loads quotations into the search grid and prints the selected quotation through a report form.
' The queries are shaped by the product edition, the calling menu and the title's employee and
' team ids. wp_Search builds a base SELECT and narrows it by menu and edition. It then adds the
' user's filters through ClsConditionBuilder and passes the final query to wp_FillSearchData.
' wp_GetReport picks a report file by edition and license type, and takes its heading from either
' the company fields pRt* (loaded by wp_Set_ReportTitle_ControlPanel) or the team row in
' wodt_ReportTitle_Team, which wp_Get_ReportTitle_Team must fill before wp_Set_ReportTitle_Team
' reads it. TableFormat defines the in-memory product and tax tables before their fill methods
' run, and every method here catches exceptions and shows the message in a message box.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Excel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Microsoft.Office.Interop
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Fills the quotation grid. With showAll True only the edition and menu filters apply, and the
    ''' customer-name, search-text and combo filters are skipped. The customer-name check below
    ''' still runs first, so a rejected entry in that box also stops a Show All.
    ''' </summary>
    Private Sub wp_Search(Optional ByVal showAll As Boolean = False)
        'NOTE:!!!Search Master frmquotation
        Dim ls_SQL As String = ""
        Dim lcls_Con As New ClsConditionBuilder
        Dim lo_Search As Object
        Dim lo_SearchCombo As Object

        Try
            Me.Cursor = Cursors.WaitCursor
            ' A rejected string sets the error icon and leaves through Exit Sub. Finally still
            ' restores the cursor, and the grid keeps its previous contents.
            If HasSpecialChr(txtSCustomerName.Text) Then
                errProvider.SetError(txtSCustomerName, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                Exit Sub
            Else
                errProvider.SetError(txtSCustomerName, "")
            End If
            ' Edition 5 joins Team to get the team name. Other editions return an empty Team
            ' column in the same position instead. The joins are nested in parentheses, one pair
            ' per extra join, which is the form Access SQL needs for several joins.
            If lg_Edition = 5 Then
                ls_SQL = " SELECT qh.qhID, qh.qhNo, qh.qhdate, enq.enqID,Customer.cusName as [Customer]," & _
            "qh.qhName, qh.qhNetAmount, Team.tName, emp.empName AS [Created By] " & _
            "FROM (((QuotationHeader qh  LEFT JOIN Customer ON Customer.cusID=qh.cusID) " & _
            " LEFT JOIN Enquiry enq ON enq.enqID=qh.enqID) " & _
            " LEFT JOIN Employee emp ON emp.empID=qh.empID) " & _
            " LEFT JOIN Team ON Team.tID=qh.tID "
            Else
                ls_SQL = " SELECT qh.qhID, qh.qhNo, qh.qhdate, enq.enqID,Customer.cusName as [Customer]," & _
            "qh.qhName, qh.qhNetAmount, '' AS Team, emp.empName AS [Created By] " & _
            "FROM ((QuotationHeader qh  LEFT JOIN Customer ON Customer.cusID=qh.cusID) " & _
            " LEFT JOIN Enquiry enq ON enq.enqID=qh.enqID) " & _
            " LEFT JOIN Employee emp ON emp.empID=qh.empID "
            End If

            ' Edition 5 narrows by the title's employee and team ids. For mnuQuotations and
            ' mnuCopyMeQuotations, the team condition is added only when wl_Title_TeamID is not
            ' -1.
            If lg_Edition = 5 Then
                Select Case CallingMenu
                    Case CallingMenuList.mnuQuotations
                        ls_SQL &= " WHERE qh.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            ls_SQL &= " AND qh.tID =" & wl_Title_TeamID & " "
                        End If
                    Case CallingMenuList.mnuCopyMeQuotations
                        ls_SQL &= " WHERE qh.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            ls_SQL &= " AND qh.tID =" & wl_Title_TeamID & " "
                        End If
                    Case CallingMenuList.mnuTeamQuotations
                        ' An employee id of 0 means the whole team. With team 4 and employee 0 the
                        ' clause is " WHERE qh.tID =4"; with employee 7 it becomes " WHERE qh.tID
                        ' =4 AND qh.empID=7".
                        If wl_Title_empID = 0 Then
                            ls_SQL &= " WHERE qh.tID =" & wl_Title_TeamID
                        Else
                            ls_SQL &= " WHERE qh.tID =" & wl_Title_TeamID
                            ls_SQL &= " AND qh.empID=" & wl_Title_empID
                        End If
                    Case CallingMenuList.mnuCopyExQuotations
                        ' When both ids are -1 no WHERE clause is added, so every quotation is
                        ' listed. Otherwise the same team and employee rule as the team menu
                        ' applies.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_SQL = ls_SQL
                        Else
                            If wl_Title_empID = 0 Then
                                ls_SQL &= " WHERE qh.tID =" & wl_Title_TeamID
                            Else
                                ls_SQL &= " WHERE qh.tID =" & wl_Title_TeamID
                                ls_SQL &= " AND qh.empID=" & wl_Title_empID
                            End If
                        End If
                End Select
            Else
                ' Other editions have no team filter. Here mnuQuotations uses ObjectForm.gl_EmpID
                ' rather than the title id, and any menu not listed gets no WHERE clause.
                Select Case CallingMenu
                    Case CallingMenuList.mnuQuotations
                        ls_SQL &= " WHERE qh.empID = " & ObjectForm.gl_EmpID
                    Case CallingMenuList.mnuCopyExQuotations
                        If wl_Title_empID >= 0 Then 'NOTE-84 <FOR ME AND EX> -84 it is for all
                            ls_SQL &= " WHERE qh.empID=" & wl_Title_empID
                        End If
                End Select
            End If

            ' From here on, the base query, which may already hold a WHERE clause, belongs to
            ' ClsConditionBuilder. GetQuery later combines it with the conditions added below.
            lcls_Con.BaseQuery = ls_SQL

            If showAll = False Then
                ' The customer-name box filters on the quotation's own qhName column with a
                ' contains match. Doubling single quotes keeps the text inside the SQL string
                ' literal.
                If txtSCustomerName.Text <> "" Then
                    lcls_Con.Add("qh.qhName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSCustomerName.Text.Replace("'", "''"), , True)
                End If
                If txtSearchValue.Text <> "" Then
                    If HasSpecialChr(txtSearchValue.Text) Then
                        errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                        Exit Sub
                    Else
                        errProvider.SetError(txtSearchValue, "")
                    End If
                    ' The value of cboSearchText picks the header column the text is matched
                    ' against. A value outside 1 to 5 adds no condition, even though the text has
                    ' already passed the character check.
                    lo_Search = cboSearchText.SelectedValue
                    If lo_Search = 1 Then 'CP Name
                        lcls_Con.Add("qh.qhContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Search = 2 Then 'Address
                        lcls_Con.Add("qh.qhAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Search = 3 Then 'Tax No
                        lcls_Con.Add("qh.qhTaxNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Search = 4 Then 'Description
                        lcls_Con.Add("qh.qhDescription", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Search = 5 Then 'Description Thank You
                        lcls_Con.Add("qh.qhDescriptionThankyou", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    End If
                End If
                ' This filter applies only when cboSearchValue has a selection. cboSearchCombo
                ' then decides which id column gets an exact numeric match with that value.
                If Not IsNothing(cboSearchValue.SelectedValue) Then
                    lo_SearchCombo = cboSearchCombo.SelectedValue
                    If lo_SearchCombo = 1 Then 'Customer
                        lcls_Con.Add("qh.cusID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, , True)
                    ElseIf lo_SearchCombo = 2 Then 'Quotation Type
                        lcls_Con.Add("qh.qhType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, , True)
                    ElseIf lo_SearchCombo = 3 Then 'Creator
                        lcls_Con.Add("qh.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, , True)
                    End If
                End If
            End If
            ' ORDER BY is appended after GetQuery so that every condition lands before it; the
            ' highest qhID comes first.
            ls_SQL = lcls_Con.GetQuery
            ls_SQL &= "  ORDER BY qh.qhID DESC"
            ' Table styles are applied only after the search data has been filled.
            wp_FillSearchData(ls_SQL)
            wp_AddTableStyles()

            Me.Cursor = Cursors.Arrow
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid directly, with no Team column and no edition rules, then clears the
    ''' selection. btnShowAll_Click goes through wp_Search(True) instead.
    ''' </summary>
    Private Sub wp_ShowAll()
        Dim ls_SQL As String = ""
        Try
            Me.Cursor = Cursors.WaitCursor
            ' At this point ls_SQL holds only the WHERE clause, which is appended after the joins
            ' below. Menus other than mnuQuotations add no filter.
            Select Case CallingMenu
                Case CallingMenuList.mnuQuotations
                    ls_SQL = " WHERE qh.empID = " & ObjectForm.gl_EmpID
                Case CallingMenuList.mnuCopyExQuotations
                    ls_SQL = ""
            End Select
            ls_SQL = " SELECT qh.qhID, qh.qhNo, qh.qhdate, enq.enqID,Customer.cusName as [Customer]," & _
            "qh.qhName, qh.qhNetAmount, emp.empName AS [Created By] " & _
            "FROM ((QuotationHeader qh  LEFT JOIN Customer ON Customer.cusID=qh.cusID) " & _
            " LEFT JOIN Enquiry enq ON enq.enqID=qh.enqID) " & _
            " LEFT JOIN Employee emp ON emp.empID=qh.empID " & ls_SQL

            ls_SQL &= " ORDER BY qh.qhID DESC"
            grdQuotation.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            ' Clearing the selection leaves no row picked after the rebind.
            grdQuotation.ClearSelection()

            Me.Cursor = Cursors.Arrow
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' wp_Search catches its own exceptions, so this Try mainly guards the caption update.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search(True)
            lblTrialentry.Text = "All Quotations"
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The print button always asks for the heading to be printed by passing IsPlanePaper as True.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_GetReport(True)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' When IsPlanePaper is True the heading fields are filled in; when it is False they are passed
    ''' blank. A report opens only when wl_qhID is non-zero.
    ''' </summary>
    Private Sub wp_GetReport(ByVal IsPlanePaper As Boolean)

        Dim wrpTitle As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim lfrm_Report As New frmReport
        Try
            ' A value of 0 means no quotation is selected. Exit Try jumps to Finally, which
            ' disposes the unused report form, and the cursor is reset after the block.
            If wl_qhID = 0 Then
                MsgBox("Please select the quotation to print.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lfrm_Report.Title = "Quotation"
            ' The report file depends on the edition. Editions 3 and 4 take the SQL variant only
            ' when lg_LicenseType is 3, while editions 7 and 5 have only an SQL file. Any other
            ' edition leaves ReportName unset here.
            Select Case lg_Edition
                Case 3
                    If lg_LicenseType = 3 Then
                        lfrm_Report.ReportName = "ST_Std_Quote_SQL.rpt"
                    Else
                        lfrm_Report.ReportName = "ST_Std_Quote_Access.rpt"
                    End If

                Case 4
                    If lg_LicenseType = 3 Then
                        lfrm_Report.ReportName = "ST_Pro_Quote_SQL.rpt"
                    Else
                        lfrm_Report.ReportName = "ST_Pro_Quote_Access.rpt"
                    End If

                Case 7
                    lfrm_Report.ReportName = "ST_Pre_Quote_SQL.rpt"
                Case 5
                    lfrm_Report.ReportName = "ST_Ent_Quote_SQL.rpt"

            End Select

            Dim lrTitleteamName As String
            Dim lrTitleteamAddress As String
            Dim lrTitleteamContact As String
            Dim lrTitleteamtaxno As String
            ' In edition 5 the heading follows the quotation's team. A team value of 0 uses the
            ' company heading from the pRt* fields.
            If lg_Edition = 5 Then
                lrTitleteamName = ""
                lrTitleteamAddress = ""
                lrTitleteamContact = ""
                lrTitleteamtaxno = ""
                If cboTeam.SelectedValue = 0 Then
                    If IsPlanePaper = True Then
                        lfrm_Report.pRtName = pRtName
                        lfrm_Report.pRtAddress = pRtAddress
                        lfrm_Report.pRtContact = pRtContact
                        lfrm_Report.pRtTaxNo = pRtTaxNo
                    Else
                        lfrm_Report.pRtName = ""
                        lfrm_Report.pRtAddress = ""
                        lfrm_Report.pRtContact = ""
                        lfrm_Report.pRtTaxNo = ""
                    End If

                Else
                    ' Fills the four locals from the team's row. wrpTitle starts False as a
                    ' Boolean default and becomes True only when the team id is not in
                    ' wodt_ReportTitle_Team.
                    wp_Set_ReportTitle_Team(lrTitleteamName, lrTitleteamAddress, lrTitleteamContact, lrTitleteamtaxno, wrpTitle)
                    ' A team that is not found falls back to the company heading.
                    If wrpTitle Then
                        lrTitleteamName = pRtName
                        lrTitleteamAddress = pRtAddress
                        lrTitleteamContact = pRtContact
                        lrTitleteamtaxno = pRtTaxNo
                    End If

                    ' The team or fallback heading is used only for plain paper; otherwise all
                    ' four fields stay blank.
                    If IsPlanePaper = True Then
                        lfrm_Report.pRtName = lrTitleteamName
                        lfrm_Report.pRtAddress = lrTitleteamAddress
                        lfrm_Report.pRtContact = lrTitleteamContact
                        lfrm_Report.pRtTaxNo = lrTitleteamtaxno
                    Else
                        lfrm_Report.pRtName = ""
                        lfrm_Report.pRtAddress = ""
                        lfrm_Report.pRtContact = ""
                        lfrm_Report.pRtTaxNo = ""
                    End If

                End If
            Else
                ' Editions other than 5 always use the company heading.
                If IsPlanePaper = True Then
                    lfrm_Report.pRtName = pRtName
                    lfrm_Report.pRtAddress = pRtAddress
                    lfrm_Report.pRtContact = pRtContact
                    lfrm_Report.pRtTaxNo = pRtTaxNo
                Else
                    lfrm_Report.pRtName = ""
                    lfrm_Report.pRtAddress = ""
                    lfrm_Report.pRtContact = ""
                    lfrm_Report.pRtTaxNo = ""
                End If
            End If

            ' The selection formula limits the report to one header. For example, qhID 125 gives
            ' "{QuotationHeader.qhID}=125".
            lfrm_Report.SelectionFormula = "{QuotationHeader.qhID}=" & wl_qhID
            ' The dialog is modal, so Finally disposes the form only after the user closes it.
            lfrm_Report.ShowDialog()

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lfrm_Report.Dispose()
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads all Team rows into wodt_ReportTitle_Team, which wp_Set_ReportTitle_Team searches. On
    ''' error the table keeps whatever it held before.
    ''' </summary>
    Private Sub wp_Get_ReportTitle_Team()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = ""
            ls_SQL = "Select * FROM Team "
            wodt_ReportTitle_Team = clsDataStore.Access.FillStatement(ls_SQL)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The four strings are written only when the team row is found. When it is not found they keep
    ''' the caller's values and the flag is set True. An exception leaves the flag unchanged, so the
    ''' caller prints what it passed in, which from wp_GetReport is four empty strings.
    ''' </summary>
    Private Sub wp_Set_ReportTitle_Team(ByRef rtName As String, ByRef rtAddress As String, ByRef rtContact As String, ByRef rtTaxNo As String, ByRef isCheckCpReportTitle As Boolean)
        Me.Cursor = Cursors.WaitCursor
        Dim drTeamrptTitle As DataRow
        Dim flag As Long
        Try
            With wodt_ReportTitle_Team
                ' Rows.Find needs a primary key, so tID is set as the key on every call before the
                ' lookup.
                .PrimaryKey = New DataColumn() {wodt_ReportTitle_Team.Columns("tID")}
            End With
            ' The lookup uses the quotation's team, shown in cboTeam. Rows.Find returns Nothing
            ' when no team has that id, and IndexOf of Nothing gives -1.
            drTeamrptTitle = wodt_ReportTitle_Team.Rows.Find(cboTeam.SelectedValue)
            flag = wodt_ReportTitle_Team.Rows.IndexOf(drTeamrptTitle)
            If flag = -1 Then
                isCheckCpReportTitle = True
            Else
                If wodt_ReportTitle_Team.Rows.Count > 0 Then
                    ' Each DBNull column becomes an empty string, because CStr of DBNull throws.
                    If IsDBNull(drTeamrptTitle("tReportName")) Then
                        rtName = ""
                    Else
                        rtName = CStr(drTeamrptTitle("tReportName"))
                    End If
                    If IsDBNull(drTeamrptTitle("tReportAddress")) Then
                        rtAddress = ""
                    Else
                        rtAddress = CStr(drTeamrptTitle("tReportAddress"))
                    End If
                    If IsDBNull(drTeamrptTitle("tReportContact")) Then
                        rtContact = ""
                    Else
                        rtContact = CStr(drTeamrptTitle("tReportContact"))
                    End If
                    If IsDBNull(drTeamrptTitle("tReportTaxNo")) Then
                        rtTaxNo = ""
                    Else
                        rtTaxNo = CStr(drTeamrptTitle("tReportTaxNo"))
                    End If

                End If
            End If

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the company heading into pRtName, pRtAddress, pRtContact and pRtTaxNo from sscText1 to
    ''' sscText4 of the Report_Title settings row, in that order. If no row comes back, Rows(0)
    ''' throws, the message is shown, and the four fields keep their previous values.
    ''' </summary>
    Private Sub wp_Set_ReportTitle_ControlPanel()
        Me.Cursor = Cursors.WaitCursor
        Dim ds_table As New DataTable
        Try
            Dim ls_SQL As String
            ls_SQL = "SELECT sscText1, sscText2, sscText3, sscText4 FROM SystemSettingsChild " & _
            "WHERE sscID = " & eSystemSettingsChild.Report_Title
            ds_table = clsDataStore.Access.FillStatement(ls_SQL)

            ' Each null setting becomes an empty string, so the report never receives DBNull.
            If IsDBNull(ds_table.Rows(0)("sscText1")) Then pRtName = "" _
                Else pRtName = ds_table.Rows(0)("sscText1")
            If IsDBNull(ds_table.Rows(0)("sscText2")) Then pRtAddress = "" _
                Else pRtAddress = ds_table.Rows(0)("sscText2")
            If IsDBNull(ds_table.Rows(0)("sscText3")) Then pRtContact = "" _
                Else pRtContact = ds_table.Rows(0)("sscText3")
            If IsDBNull(ds_table.Rows(0)("sscText4")) Then pRtTaxNo = "" _
                Else pRtTaxNo = ds_table.Rows(0)("sscText4")

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Defines the columns of wodt_Qproducts and wodt_Qtax. Each table gets its full schema before
    ''' its fill method runs, because the fill depends on those columns existing.
    ''' </summary>
    Private Sub TableFormat()
        Try
            '-------------For Products Id here
            wodt_Qproducts = New DataTable
            ' The auto-increment static id is the in-memory row key and is separate from the
            ' database id qdID. With seed 1 and the default step, rows get 1, 2, 3 and so on.
            wodt_Qproducts.Columns.Add().ColumnName = "quotProdStaticID"
            wodt_Qproducts.Columns("quotProdStaticID").DataType = GetType(System.Int64)
            wodt_Qproducts.PrimaryKey = New DataColumn() {wodt_Qproducts.Columns("quotProdStaticID")}
            wodt_Qproducts.Columns("quotProdStaticID").AutoIncrement = True
            wodt_Qproducts.Columns("quotProdStaticID").AutoIncrementSeed = 1

            ' A row added without a database id carries qdID 0.
            wodt_Qproducts.Columns.Add().ColumnName = "qdID"
            wodt_Qproducts.Columns("qdID").DataType = GetType(System.Int64)
            wodt_Qproducts.Columns("qdID").DefaultValue = 0

            wodt_Qproducts.Columns.Add().ColumnName = "prodID"
            wodt_Qproducts.Columns("prodID").DataType = GetType(System.Int64)
            wodt_Qproducts.Columns("prodID").DefaultValue = 0
            wodt_Qproducts.Columns.Add().ColumnName = "prodName"
            wodt_Qproducts.Columns("prodName").DataType = GetType(String)
            wodt_Qproducts.Columns("prodName").DefaultValue = ""

            wodt_Qproducts.Columns.Add().ColumnName = "bndID"
            wodt_Qproducts.Columns("bndID").DataType = GetType(System.Int64)
            wodt_Qproducts.Columns("bndID").DefaultValue = 0
            wodt_Qproducts.Columns.Add().ColumnName = "bndName"
            wodt_Qproducts.Columns("bndName").DataType = GetType(String)
            wodt_Qproducts.Columns("bndName").DefaultValue = ""
            wodt_Qproducts.Columns.Add().ColumnName = "qdModel"
            wodt_Qproducts.Columns("qdModel").DataType = GetType(String)
            wodt_Qproducts.Columns("qdModel").DefaultValue = ""

            wodt_Qproducts.Columns.Add().ColumnName = "qdQty"
            wodt_Qproducts.Columns("qdQty").DataType = GetType(Double)
            wodt_Qproducts.Columns("qdQty").DefaultValue = 0
            wodt_Qproducts.Columns.Add().ColumnName = "qdUnit"
            wodt_Qproducts.Columns("qdUnit").DataType = GetType(String)
            wodt_Qproducts.Columns("qdUnit").DefaultValue = ""
            wodt_Qproducts.Columns.Add().ColumnName = "qdRate"
            wodt_Qproducts.Columns("qdRate").DataType = GetType(Double)
            wodt_Qproducts.Columns("qdRate").DefaultValue = 0
            wodt_Qproducts.Columns.Add().ColumnName = "qdDiscountPercentage"
            wodt_Qproducts.Columns("qdDiscountPercentage").DataType = GetType(Double)
            wodt_Qproducts.Columns("qdDiscountPercentage").DefaultValue = 0
            wodt_Qproducts.Columns.Add().ColumnName = "qdDiscountAmount"
            wodt_Qproducts.Columns("qdDiscountAmount").DataType = GetType(Double)
            wodt_Qproducts.Columns("qdDiscountAmount").DefaultValue = 0
            wodt_Qproducts.Columns.Add().ColumnName = "qdAmount"
            wodt_Qproducts.Columns("qdAmount").DataType = GetType(Double)
            wodt_Qproducts.Columns("qdAmount").DefaultValue = 0
            wodt_Qproducts.Columns.Add().ColumnName = "qdDescription"
            wodt_Qproducts.Columns("qdDescription").DataType = GetType(String)
            wodt_Qproducts.Columns("qdDescription").DefaultValue = ""
            ' IsDeleted and IsDirty are per-row flags that start False for every new row.
            wodt_Qproducts.Columns.Add().ColumnName = "IsDeleted"
            wodt_Qproducts.Columns("IsDeleted").DataType = GetType(Boolean)
            wodt_Qproducts.Columns("IsDeleted").DefaultValue = False
            wodt_Qproducts.Columns.Add().ColumnName = "IsDirty"
            wodt_Qproducts.Columns("IsDirty").DataType = GetType(Boolean)
            wodt_Qproducts.Columns("IsDirty").DefaultValue = False

            ' Fills the product table only after all of its columns exist.
            wp_Fill_Quotproducts()

            ' The tax table follows the same pattern, with its own auto-increment static key
            ' starting at 1.
            wodt_Qtax = New DataTable()
            wodt_Qtax.Columns.Add().ColumnName = "qtStaticID"
            wodt_Qtax.Columns("qtStaticID").DataType = GetType(System.Int64)
            wodt_Qtax.PrimaryKey = New DataColumn() {wodt_Qtax.Columns("qtStaticID")}
            wodt_Qtax.Columns("qtStaticID").AutoIncrement = True
            wodt_Qtax.Columns("qtStaticID").AutoIncrementSeed = 1

            wodt_Qtax.Columns.Add().ColumnName = "qtaxID"
            wodt_Qtax.Columns("qtaxID").DataType = GetType(System.Int64)
            wodt_Qtax.Columns("qtaxID").DefaultValue = 0
            ' qhID ties each tax row to a quotation header and defaults to 0.
            wodt_Qtax.Columns.Add().ColumnName = "qhID"
            wodt_Qtax.Columns("qhID").DataType = GetType(System.Int64)
            wodt_Qtax.Columns("qhID").DefaultValue = 0
            wodt_Qtax.Columns.Add().ColumnName = "TaxID"
            wodt_Qtax.Columns("TaxID").DataType = GetType(System.Int64)
            wodt_Qtax.Columns("TaxID").DefaultValue = 0
            wodt_Qtax.Columns.Add().ColumnName = "taxName"
            wodt_Qtax.Columns("taxName").DataType = GetType(String)
            wodt_Qtax.Columns("taxName").DefaultValue = ""
            wodt_Qtax.Columns.Add().ColumnName = "qtaxTaxableItem"
            wodt_Qtax.Columns("qtaxTaxableItem").DataType = GetType(String)
            wodt_Qtax.Columns("qtaxTaxableItem").DefaultValue = 0

            wodt_Qtax.Columns.Add().ColumnName = "qtaxTaxableAmount"
            wodt_Qtax.Columns("qtaxTaxableAmount").DataType = GetType(Double)
            wodt_Qtax.Columns("qtaxTaxableAmount").DefaultValue = 0
            wodt_Qtax.Columns.Add().ColumnName = "qtaxPercentage"
            wodt_Qtax.Columns("qtaxPercentage").DataType = GetType(Double)
            wodt_Qtax.Columns("qtaxPercentage").DefaultValue = 0
            wodt_Qtax.Columns.Add().ColumnName = "qtaxAmount"
            wodt_Qtax.Columns("qtaxAmount").DataType = GetType(Double)
            wodt_Qtax.Columns("qtaxAmount").DefaultValue = 0
            wodt_Qtax.Columns.Add().ColumnName = "IsDeleted"
            wodt_Qtax.Columns("IsDeleted").DataType = GetType(Boolean)
            wodt_Qtax.Columns("IsDeleted").DefaultValue = False
            wodt_Qtax.Columns.Add().ColumnName = "IsDirty"
            wodt_Qtax.Columns("IsDirty").DataType = GetType(Boolean)
            wodt_Qtax.Columns("IsDirty").DefaultValue = False

            ' Fills the tax table once its schema is complete.
            wp_Fill_QuotTax()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub
End Class
