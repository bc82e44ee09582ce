Imports Infragistics.Win.UltraWinChart

''' <summary>
''' The ITransaction members, the rights check and the fills of the professional My Dashboard. The
''' queries are those of frmDash_My: the logged-in employee's figures for the current month.
''' </summary>
Partial Public Class frmDash_My_Pro

#Region " ITransaction Members "
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub

    ''' <summary>
    ''' Counters first, then the charts. Each pie shows again the view its label names; on the first
    ''' fill the labels hold their designer captions, so the default views are loaded.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            wp_Fill_New()
            wp_Fill_Open()
            wp_Fill_Won()
            wp_Fill_Lost()
            wp_Fill_Cancel()
            wp_Fill_FupPending()
            wp_Fill_FupContacted()
            wp_Fill_Quotation()
            wp_Fill_RevenueChart()

            Select Case lblPchartLead.Text
                Case "Region ..."
                    wp_Fill_Piechart_Region()
                Case "Source ..."
                    wp_Fill_Piechart_Soruce()
                Case "Priority ..."
                    wp_Fill_Piechart_Priority()
                Case "Stage ..."
                    wp_Fill_Piechart_Stage()
                Case Else
                    wp_Fill_Piechart_LeadType()
            End Select
            wp_Fill_Piechart_FUPType()
            Select Case lblpcClosure.Text
                Case "Won ..."
                    wp_Fill_Piechart_Won()
                Case "Lost ..."
                    wp_Fill_Piechart_Lost()
                Case "Cancel ..."
                    wp_Fill_Piechart_Cancel()
                Case Else
                    wp_Fill_Piechart_Closure()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Export (zoom to PNG) follows module right 42, as in frmDash_My.
    ''' </summary>
    Private Sub wp_CheckViewRights()
        Try
            Dim lb_Ok As Boolean = False
            modLogin.wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_DASHBOARD, lb_Ok)
            wb_CanExportToExcel = lb_Ok
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

#Region " Counters "
    ' New leads by creation date; open leads at any date; won leads by status date (booked amount).
    Private Sub wp_Fill_New()
        wp_Fill_CountSum("FROM Enquiry", "enqAmount", "enqDate", lblNewLeads, lblNewAmount)
    End Sub

    Private Sub wp_Fill_Open()
        wp_Fill_CountSum("FROM Enquiry WHERE enqStatus_syscID = 0", "enqAmount", "", lblOpenLeads, lblOpenAmount)
    End Sub

    Private Sub wp_Fill_Won()
        wp_Fill_CountSum("FROM Enquiry WHERE enqStatus_syscID = 1", "enqBookedAmount", "enqStatusDate", lblWonLeads, lblWonAmount)
    End Sub

    ''' <summary>
    ''' Count and sum of this employee's enquiries; ls_DateField limits them to the current month
    ''' when it is not empty.
    ''' </summary>
    Private Sub wp_Fill_CountSum(ByVal ls_From As String, ByVal ls_SumField As String, ByVal ls_DateField As String, ByVal lo_Count As Label, ByVal lo_Amount As Label)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dt1, dt2 As Date
            Dim la_Value(1) As Long
            clsApp.DatePeriod.Current.Month(dt1, dt2)
            For li_Idx As Integer = 0 To 1
                Dim lo_CB As New ClsConditionBuilder
                lo_CB.BaseQuery = "SELECT " & IIf(li_Idx = 0, "COUNT(enqID)", ClsFieldParser.FieldIsNull("SUM(" & ls_SumField & ")", 0)) & " " & ls_From
                If ls_DateField <> "" Then
                    lo_CB.Add(ls_DateField, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
                End If
                lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                la_Value(li_Idx) = clsDataStore.Access.GetSingleValue(lo_CB.GetQuery)
            Next
            lo_Count.Text = la_Value(0)
            lo_Amount.Text = Format(la_Value(1), "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Pie charts "
    Private Sub wp_Fill_Piechart_LeadType()
        wp_Fill_Piechart_Lead("Lead Type", "enqType_usrcID")
    End Sub

    Private Sub wp_Fill_Piechart_Region()
        wp_Fill_Piechart_Lead("Region", "enqRegion_usrcID")
    End Sub

    Private Sub wp_Fill_Piechart_Soruce()
        wp_Fill_Piechart_Lead("Source", "enqSource_usrcID")
    End Sub

    Private Sub wp_Fill_Piechart_Priority()
        wp_Fill_Piechart_Lead("Priority", "enqPriority_usrcID")
    End Sub

    Private Sub wp_Fill_Piechart_Stage()
        wp_Fill_Piechart_Lead("Stage", "enqStage_usrcID")
    End Sub

    ''' <summary>
    ''' This month's enquiries (by enqDate) grouped by the usrChild name behind ls_Field.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Lead(ByVal ls_Name As String, ByVal ls_Field As String)
        ws_PieChartTitle_Lead = ls_Name
        wp_Fill_Pie(ucPieChartLead, lblPchartLead, ls_Name, "SELECT usrChild.usrcName AS [" & ls_Name & "], Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry " & _
            "LEFT JOIN usrChild ON Enquiry." & ls_Field & " = usrChild.usrcID", "Enquiry.empID", "enqDate", "usrChild.usrcName")
    End Sub

    Private Sub wp_Fill_Piechart_FUPType()
        ws_PieChartTitle_FollowUp = "Follow Up Type"
        wp_Fill_Pie(ucPieChartFollowUp, lblPchartFupType, "Follow Up Type", "SELECT usrChild.usrcName AS [Follow Up Type], Count(Fup.fupID) AS [Count], 0.01 AS [%] FROM Followup AS Fup " & _
            "LEFT JOIN usrChild ON Fup.fupType_usrcID = usrChild.usrcID", "Fup.empID", "fupDate", "usrChild.usrcName")
    End Sub

    ''' <summary>
    ''' Enquiries by status, in the month their status was set.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Closure()
        wp_Fill_Pie(ucPcClosure, lblpcClosure, "Closure", "SELECT sysChild.syscName AS [Status], Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry " & _
            "LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID WHERE sysChild.syscID > 0", "Enquiry.empID", "enqStatusDate", "sysChild.syscName")
    End Sub

    Private Sub wp_Fill_Piechart_Won()
        wp_Fill_Piechart_Reason("Won", eSysChild.Won)
    End Sub

    Private Sub wp_Fill_Piechart_Lost()
        wp_Fill_Piechart_Reason("Lost", eSysChild.Lost)
    End Sub

    Private Sub wp_Fill_Piechart_Cancel()
        wp_Fill_Piechart_Reason("Cancel", eSysChild.Cancel)
    End Sub

    ''' <summary>
    ''' Reasons of the enquiries that reached status li_Status (1 won, 2 lost, 3 cancel) this month.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Reason(ByVal ls_Name As String, ByVal li_Status As Integer)
        wp_Fill_Pie(ucPcClosure, lblpcClosure, ls_Name, "SELECT usrChild.usrcName AS [" & ls_Name & " Reason], Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry " & _
            "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID WHERE Enquiry.enqStatus_syscID = " & li_Status, "Enquiry.empID", "enqStatusDate", "usrChild.usrcName")
    End Sub

    ''' <summary>
    ''' Runs ls_Query for this employee and the current month, names the null group " - NONE - "
    ''' (it sorts first) and binds the result. The label caption records the view for wp_Fill.
    ''' </summary>
    Private Sub wp_Fill_Pie(ByVal lo_Chart As UltraChart, ByVal lo_Label As Label, ByVal ls_Caption As String, ByVal ls_Query As String, ByVal ls_EmpField As String, ByVal ls_DateField As String, ByVal ls_Group As String)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ld_From, ld_To As Date
            Dim lo_CB As New ClsConditionBuilder
            lo_Label.Text = ls_Caption & " ..."
            clsApp.DatePeriod.Current.Month(ld_From, ld_To)
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add(ls_EmpField, ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            lo_CB.Add(ls_DateField, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            Dim lo_Dt As DataTable = clsDataStore.Access.FillStatement(lo_CB.GetQuery & " GROUP BY " & ls_Group & " ORDER BY " & ls_Group)
            If lo_Dt.Rows.Count > 0 AndAlso lo_Dt.Rows(0).IsNull(0) Then lo_Dt.Rows(0)(0) = " - NONE - "
            lo_Chart.DataSource = lo_Dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ' The pie menus open from the chart captions, as on frmDash_My.
    Private Sub lblPchartLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartLead.Click, lblpcClosure.Click
        cmsEnquiry.Show(CType(sender, Control), 10, 15)
    End Sub

    Private Sub lblPchartFupType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartFupType.Click
        cmsFollowUp.Show(lblPchartFupType, 10, 15)
    End Sub
#End Region

End Class
