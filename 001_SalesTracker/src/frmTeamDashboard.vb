' Shows a read-only dashboard of enquiry figures for the team whose Team.empID matches gl_EmpID.
' Loading the form calls wp_Fill, which builds each SQL text from a base query plus date
' conditions added through ClsConditionBuilder, fills a DataTable through
' clsDataStore.Access.FillStatement and binds it to a grid. Four of those grids get a computed
' Total row appended as their last row, a fifth lists recent documents, and the ucSOE chart counts
' enquiries by source. When the form loses focus, the last row of each totalled grid is set in
' bold, which relies on wp_Fill having placed the Total row last.
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Public Class frmTeamDashboard
    Implements IMaster
    Private Sub frmTeamDashboard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The wait cursor covers the whole of wp_Fill, and because the Catch swallows any error, the
    ''' reset to the arrow after End Try runs whether or not the fill succeeds.
    ''' </summary>
    Private Sub frmTeamDashboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Of the IMaster members, only wp_Fill has a body on this form.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    ''' <summary>
    ''' Fills the grids and the chart in a fixed sequence, reusing the two table variables and the
    ''' builder variable from one section to the next.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim dtSOE As New DataTable
        Dim dtData6 As New DataTable
        Dim dtData4 As New DataTable
        Dim qry As String
        Dim myDateCondition As Object
        ' A fresh builder is created before every later query, so conditions added for one query
        ' never carry into the next.
        Dim cndB As New ClsConditionBuilder
        Dim drTotal6 As DataRow
        Dim drTotal4 As DataRow
        Try

            ' Counts enquiries with status code 0 per employee name, joined through TeamEmployee
            ' to Team so that the builder can filter on the team's empID.
            qry = "SELECT Employee.empName AS [Employee],COUNT(Enquiry.enqID) AS [Count] FROM ((Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE enqStatus_syscID = 0"

            cndB.BaseQuery = qry
            cndB.Add("Team.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ' Keeps only enquiries whose next follow-up date is today or earlier, so overdue
            ' follow-ups are counted along with today's.
            cndB.Add("enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Date.Today, Nothing, True)

            qry = cndB.GetQuery
            ' GROUP BY is appended after GetQuery so that it follows every WHERE condition the
            ' builder added.
            qry = qry + " GROUP BY Employee.empName"

            clsDataStore.Access.FillStatement(qry, dtData6)
            drTotal6 = dtData6.NewRow
            ' The sum is computed before the Total row is added, so the total never counts itself;
            ' counts of 4 and 6 give 10. On an empty result Compute returns DBNull, and the Total
            ' row is still added with an empty count.
            drTotal6("Count") = dtData6.Compute("SUM(Count)", "")
            drTotal6("Employee") = "Total"
            dtData6.Rows.Add(drTotal6)
            grdPFFollowup.DataSource = dtData6

            'Formatting
            With grdPFFollowup
                ' Widths are set by position and follow the column order of the SELECT list.
                .Columns(0).Width = 120
                .Columns(1).Width = 100
            End With

            dtData4 = New DataTable
            ' Counts this month's enquiries per employee of any status, with the team filter
            ' written directly into the base text.
            qry = "SELECT Employee.empName AS [Employee],COUNT(Enquiry.enqID) AS [Count] FROM ((Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & gl_EmpID & ""
            cndB = New ClsConditionBuilder
            cndB.BaseQuery = qry
            ' The range runs from the first of the current month to today; the month part is not
            ' zero-padded, so in March the start string contains "/3/01".
            cndB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, Date.Today.Year & "/" & Date.Today.Month & "/01", Date.Today, True)
            qry = cndB.GetQuery
            qry = qry + " GROUP BY Employee.empName"

            clsDataStore.Access.FillStatement(qry, dtData4)

            drTotal4 = dtData4.NewRow
            drTotal4("Count") = dtData4.Compute("SUM(Count)", "")
            drTotal4("Employee") = "Total"
            dtData4.Rows.Add(drTotal4)
            grdRecentEnquiry.DataSource = dtData4

            'Formatting
            With grdRecentEnquiry
                .Columns(0).Width = 120
                .Columns(1).Width = 100
            End With

            ' A new table is needed because the earlier one stays bound to grdPFFollowup; filling
            ' that same object would add these rows to that grid.
            dtData6 = New DataTable

            ' Lists individual enquiries with status code 1 rather than grouping them, together
            ' with their booked amount and status date.
            qry = "SELECT Employee.empName AS [Employee],Enquiry.enqStatusDate AS [Booked Date], Enquiry.enqName AS [Customer],enqBookedAmount AS [Amount]  FROM (((Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN Customer ON Customer.cusID = Enquiry.cusID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID" & _
                " WHERE Team.empID = " & gl_EmpID & " AND enqstatus_syscID= 1"

            cndB = New ClsConditionBuilder
            cndB.BaseQuery = qry
            cndB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, Date.Today.Year & "/" & Date.Today.Month & "/01", Date.Today, True)
            qry = cndB.GetQuery
            ' The Total row is added to the table after the fill, so it sits after every ordered
            ' data row.
            qry = qry + " ORDER BY enqStatusDate DESC "

            clsDataStore.Access.FillStatement(qry, dtData6)

            drTotal6 = dtData6.NewRow
            ' Only Amount and Employee are set, leaving Booked Date and Customer empty in the
            ' total row.
            drTotal6("Amount") = dtData6.Compute("SUM(Amount)", "")
            drTotal6("Employee") = "Total"
            dtData6.Rows.Add(drTotal6)
            grdRBEnquiry.DataSource = dtData6

            'Formatting
            With grdRBEnquiry
                .Columns(0).Width = 100
                .Columns(1).Width = 120
                .Columns(2).Width = 120
                .Columns(3).Width = 100
            End With

            dtData4 = New DataTable

            ' No builder is used here, so the team filter and GROUP BY are both part of the fixed
            ' text and no date limit applies: every status 0 enquiry of the team is counted, with
            ' its amount summed per employee.
            qry = "SELECT Employee.empName AS [Employee],COUNT(Enquiry.enqID) AS [Count], SUM(Enquiry.enqAmount) AS [Amount] FROM ((Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & gl_EmpID & " AND enqstatus_syscID = 0 " & _
                " GROUP BY Employee.empName "

            clsDataStore.Access.FillStatement(qry, dtData4)

            drTotal4 = dtData4.NewRow
            drTotal4("Count") = dtData4.Compute("SUM(Count)", "")
            ' Both Count and Amount are summed from the data rows before the Total row joins the
            ' table.
            drTotal4("Amount") = dtData4.Compute("SUM(Amount)", "")
            drTotal4("Employee") = "Total"
            dtData4.Rows.Add(drTotal4)
            grdEmpWiseOpenEnq.DataSource = dtData4

            'Formatting
            With grdEmpWiseOpenEnq
                .Columns(0).Width = 120
                .Columns(1).Width = 100
                .Columns(2).Width = 100
            End With

            ' Documents
            myDateCondition = Date.Today.AddDays(-7)
            cndB = New ClsConditionBuilder
            ' Recent documents come from three tables, each limited to dates between seven days
            ' ago and today through its own builder.
            qry = "SELECT Employee.empName AS [Employee],Enquiry.enqID AS [Enquiry No], eaDate AS [Date],usrChild.usrcName AS [Type],eaRemarks AS [Remarks] FROM ((((EnquiryAttachment  LEFT JOIN usrChild ON usrChild.usrcID = EnquiryAttachment.eaType_usrcID )  LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryAttachment.enqID) LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & gl_EmpID & ""
            cndB.BaseQuery = qry
            cndB.Add("eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, myDateCondition, Date.Today, True)
            qry = cndB.GetQuery
            ' UNION ALL keeps every row, including duplicates; each of the three SELECTs must give
            ' the same five columns in the same order.
            qry = qry + " UNION ALL "

            ' Same shape as the attachment query, reading EnquiryFTP and its ef columns.
            Dim qry2 As String = " SELECT Employee.empName AS [Employee],Enquiry.enqID AS [Enquiry No], efDate AS [Date],usrChild.usrcName AS [Type],efRemarks AS [Remarks] FROM ((((EnquiryFTP  LEFT JOIN usrChild ON usrChild.usrcID = EnquiryFTP.efType_usrcID )  LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryFTP.enqID) LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & gl_EmpID & ""

            cndB = New ClsConditionBuilder
            cndB.BaseQuery = qry2
            cndB.Add("efDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, myDateCondition, Date.Today, True)
            qry2 = cndB.GetQuery
            qry2 = qry2 + " UNION ALL "


            ' Same shape again over EnquiryLink; it comes last, so no UNION ALL follows it.
            Dim qry3 As String = " SELECT Employee.empName AS [Employee],Enquiry.enqID AS [Enquiry No], elDate AS [Date],usrChild.usrcName AS [Type],elRemarks AS [Remarks] FROM ((((EnquiryLink  LEFT JOIN usrChild ON usrChild.usrcID = EnquiryLink.elType_usrcID )  LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryLink.enqID) LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & gl_EmpID

            cndB = New ClsConditionBuilder
            cndB.BaseQuery = qry3
            cndB.Add("elDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, myDateCondition, Date.Today, True)
            qry3 = cndB.GetQuery

            ' The single-argument FillStatement returns the table, which is bound directly; this
            ' grid gets no Total row.
            grdRecentDocuments.DataSource = clsDataStore.Access.FillStatement(qry + qry2 + qry3)

            With grdRecentDocuments
                .Columns(0).Width = 80
                .Columns(1).Width = 100
                .Columns(2).Width = 80
                .Columns(3).Width = 100
                .Columns(4).Width = 100
            End With


            'SOE
            qry = "SELECT usrChild.usrcName AS [Source],Count(Enquiry.enqID) AS [Count], 0.01 AS [%]  FROM ((Enquiry  LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID) LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID)  LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & gl_EmpID
            ' The query above counts this month's enquiries per source name, and every row carries
            ' the constant 0.01 in its % column.
            cndB = New ClsConditionBuilder
            cndB.BaseQuery = qry
            cndB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, Date.Today.Year & "/" & Date.Today.Month & "/01", Date.Today, True)
            qry = cndB.GetQuery
            qry = qry & " GROUP BY usrChild.usrcName"
            clsDataStore.Access.FillStatement(qry, dtSOE)

            ' With no rows the chart is cleared and shows the empty-chart text instead of plotting
            ' an empty table.
            If dtSOE.Rows.Count > 0 Then
                ucSOE.DataSource = dtSOE
            Else
                ucSOE.DataSource = Nothing
                ucSOE.EmptyChartText = "Data not available"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the text and label style that the chart shows when this event is raised.
    ''' </summary>
    Private Sub ucSOE_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucSOE.InvalidDataReceived
        Try
            e.Text = "Data Not Available."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Bold)
            '*** Turn off Font Best Fit (Auto-sizing of text to fill the chart area)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each of these four grids gets a Total row in wp_Fill, so RowCount - 1 is that row when the grid has rows.
    ''' grdRecentDocuments has no total and is left alone.
    ''' </summary>
    Private Sub frmTeamDashboard_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Try
            Dim CELLstyle As DataGridViewCellStyle
            Dim myTotalRow As Long
            ' Each grid gets its own new style so the bold font is derived from that grid's own
            ' font.
            CELLstyle = New DataGridViewCellStyle
            CELLstyle.Font = New Font(grdPFFollowup.Font, FontStyle.Bold)
            myTotalRow = grdPFFollowup.RowCount - 1
            If myTotalRow >= 0 Then grdPFFollowup.Rows(myTotalRow).DefaultCellStyle = CELLstyle

            CELLstyle = New DataGridViewCellStyle
            CELLstyle.Font = New Font(grdEmpWiseOpenEnq.Font, FontStyle.Bold)
            myTotalRow = grdEmpWiseOpenEnq.RowCount - 1
            If myTotalRow >= 0 Then grdEmpWiseOpenEnq.Rows(myTotalRow).DefaultCellStyle = CELLstyle

            CELLstyle = New DataGridViewCellStyle
            CELLstyle.Font = New Font(grdRecentEnquiry.Font, FontStyle.Bold)
            myTotalRow = grdRecentEnquiry.RowCount - 1
            If myTotalRow >= 0 Then grdRecentEnquiry.Rows(myTotalRow).DefaultCellStyle = CELLstyle

            CELLstyle = New DataGridViewCellStyle
            CELLstyle.Font = New Font(grdRBEnquiry.Font, FontStyle.Bold)
            myTotalRow = grdRBEnquiry.RowCount - 1
            If myTotalRow >= 0 Then grdRBEnquiry.Rows(myTotalRow).DefaultCellStyle = CELLstyle

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared gc_BackColor to both the form and its toolstrip.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            tsDashboard.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form icon and bolds the last row of grdPFFollowup, the same styling the focus
    ''' handler applies.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Dim CELLstyle As DataGridViewCellStyle
            Dim myTotalRow As Long
            CELLstyle = New DataGridViewCellStyle
            CELLstyle.Font = New Font(grdPFFollowup.Font, FontStyle.Bold)
            myTotalRow = grdPFFollowup.RowCount - 1
            grdPFFollowup.Rows(myTotalRow).DefaultCellStyle = CELLstyle
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' InitializeComponent creates tsDashboard, so the custom renderer can only be assigned after
    ''' it has run.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Me.tsDashboard.Renderer = New ClsToolbarRenderer
    End Sub
End Class
