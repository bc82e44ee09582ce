' Builds a read-only dashboard of record counts and a pie chart, with the set shown depending on
' the edition number in lg_Edition. On load, each count routine queries the data store and writes
' a formatted number into its value label. Load then parses those labels back into numbers to
' build the total. The same labels feed the chart: wp_TableFormat must run first to create and
' bind an empty two-column table in wodt_PieChart. An edition-specific filler then appends one row
' per visible count and leaves the table bound only when the counts sum above zero. wp_SetEdition
' finally hides the group boxes the edition does not cover.
Option Strict Off
Option Explicit On

Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles

Public Class frmSystemCheck

#Region "Local Variable"
    ''' <summary>
    ''' Name/Count table behind the chart; it is replaced by wp_TableFormat on each call and filled
    ''' by one of the wp_fill_PieChart_* routines, which append rows rather than clear it.
    ''' </summary>
    Dim wodt_PieChart As DataTable
#End Region

#Region "Form Activated"
    ''' <summary>
    ''' The title is reapplied every time the client area is resized, not only once at load; the
    ''' wait cursor is restored afterwards even when the title call fails, because the Catch does
    ''' not rethrow.
    ''' </summary>
    Private Sub frmSystemCheck_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Cursor = Cursors.WaitCursor
        Try
            '[ Set form's title ]
            gp_SetFormTitle(Me, "System Check")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Form KeyDown"
    Private Sub frmSystemCheck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim msgBoxResult As Long

        Try
            ' Only Escape is handled here; every other key passes through untouched, and closing
            ' still requires a Yes to the confirmation box.
            If e.KeyValue = Keys.Escape Then
                msgBoxResult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If msgBoxResult = vbYes Then
                    wp_Close()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Fill Employee Counts"
    Private Sub wp_Fill_Employee()
        Dim wlng_Cnt As Long
        Dim wstr_SQL As String
        Cursor = Cursors.WaitCursor

        Try
            wstr_SQL = ""
            ' Counts only employees flagged active; ClsValueParser.BooleanValue supplies the true
            ' literal concatenated into the SQL text, so the query follows whatever form that
            ' helper produces.
            wstr_SQL = "SELECT COUNT(empID) From Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True)
            ' GetSingleValue's result is converted implicitly to Long under Option Strict Off; a
            ' value that cannot convert raises and lands in the Catch, leaving the label as Load
            ' blanked it.
            wlng_Cnt = clsDataStore.Access.GetSingleValue(wstr_SQL)

            ' A format made only of # placeholders turns zero into an empty string, so zero is
            ' written explicitly as 0; Load later parses this label and could not parse an empty
            ' one.
            If wlng_Cnt = 0 Then
                lblValueEmployee.Text = 0
            Else
                lblValueEmployee.Text = Format(wlng_Cnt, "##,##,##,###")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Form Load"
    Private Sub frmSystemCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wlng_TCnt As Long

        Try
            wlng_TCnt = 0

            '[Display Alert count]
            lblValueLeads.Text = ""
            ' Every value label is blanked first, so a count routine the edition does not call
            ' leaves its label empty rather than holding design-time text.
            lblValueFollowUps.Text = ""
            lblValueClosures.Text = ""
            lblValueQuotation.Text = ""
            lblValueCustomers.Text = ""
            lblValueEmployee.Text = ""
            lblTotalCountValue.Text = ""

            '[Set Focus on SysCheck label]
            lblTotalCountValue.Focus()

            lblCurrMonth.Text = ""
            ' The date pattern gives a two-digit day, abbreviated month name and four-digit year
            ' in the current culture.
            lblTitle.Text = "System Check " & "(" & Format(Today.Date, "dd MMM yyyy") & ")"

            ' The customer name is shown only when a license object exists and its ProID is
            ' non-empty; both other paths clear the label.
            If Not IsNothing(og_License) Then
                If og_License.ProID <> "" Then
                    lblName.Text = og_License.Customername
                Else
                    lblName.Text = ""
                End If
            Else
                lblName.Text = ""
            End If

            ' Editions 1 and 2 get three counts, 3 adds quotations, and 4, 5 and 7 add customers
            ' as well; this grouping must stay in step with the sums below, the pie fillers and
            ' wp_SetEdition.
            Select Case lg_Edition
                Case 1, 2
                    wp_Fill_Leads()
                    wp_Fill_FollowUps()
                    wp_Fill_Closures()
                Case 3
                    wp_Fill_Leads()
                    wp_Fill_FollowUps()
                    wp_Fill_Closures()
                    wp_Fill_Quotation()
                Case 4, 5, 7
                    wp_Fill_Leads()
                    wp_Fill_FollowUps()
                    wp_Fill_Closures()
                    wp_Fill_Quotation()
                    wp_Fill_Customers()
            End Select

            ' The total is rebuilt by parsing the label text, so it depends on each count routine
            ' having written a parsable number; a routine whose query failed leaves an empty
            ' label, CLng then raises, and the Catch below skips the employee count, the chart and
            ' the edition settings. For example, edition 3 with 10 leads, 4 follow-ups, 2 closures
            ' and 6 quotations gives 22.
            If lg_Edition = 2 Or lg_Edition = 1 Then
                wlng_TCnt = CLng(lblValueLeads.Text) + CLng(lblValueFollowUps.Text) + CLng(lblValueClosures.Text)
            ElseIf lg_Edition = 3 Then
                wlng_TCnt = CLng(lblValueLeads.Text) + CLng(lblValueFollowUps.Text) + CLng(lblValueClosures.Text) + _
                            CLng(lblValueQuotation.Text)
            Else
                wlng_TCnt = CLng(lblValueLeads.Text) + CLng(lblValueFollowUps.Text) + CLng(lblValueClosures.Text) + _
                            CLng(lblValueQuotation.Text) + CLng(lblValueCustomers.Text)
            End If

            If wlng_TCnt = 0 Then
                lblTotalCountValue.Text = 0
            Else
                lblTotalCountValue.Text = Format(wlng_TCnt, "##,##,##,###")
            End If

            ' Employees are counted separately and are never part of the total or the chart.
            wp_Fill_Employee()

            ' wp_TableFormat must run before wp_fill_PieChart, because every filler adds rows to
            ' wodt_PieChart and reads the value labels filled above.
            wp_TableFormat()

            wp_fill_PieChart()
            wp_SetEdition()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Fill Pie Chart"
    Private Sub wp_fill_PieChart()
        Try
            ' Edition 1 has no case here, so its chart stays bound to the empty table created by
            ' wp_TableFormat; each other listed edition picks the filler with the matching number
            ' of slices.
            Select Case lg_Edition
                Case 2
                    wp_fill_PieChart_Basic()

                Case 3
                    wp_fill_PieChart_Standard()

                Case 4
                    wp_fill_PieChart_Professional()

                Case 7
                    wp_fill_PieChart_Premium()

                Case 5
                    wp_fill_PieChart_Enterprise()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Set Edition"
    Private Sub wp_SetEdition()
        Cursor = Cursors.WaitCursor

        Try
            ' Editions 1 and 2 hide both the quotation and renewal boxes, edition 3 hides only
            ' renewal, and every other edition keeps the designer visibility.
            Select Case lg_Edition
                Case 1, 2
                    ugbQuotation.Visible = False
                    ugbRenewal.Visible = False
                Case 3
                    ugbRenewal.Visible = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Table Design Pie Entprise"
    ''' <summary>
    ''' Adds five slices, one per count, taking each slice name from the caption label beside the
    ''' value; this is identical to the Premium and Professional fillers, so a change to one usually
    ''' needs the same change in the others.
    ''' </summary>
    Private Sub wp_fill_PieChart_Enterprise()
        Dim wrow_Data As DataRow

        Try
            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblLeads.Text
            wrow_Data("Count") = CLng(lblValueLeads.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblFollowUps.Text
            wrow_Data("Count") = CLng(lblValueFollowUps.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblClosure.Text
            wrow_Data("Count") = CLng(lblValueClosures.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblQuotation.Text
            wrow_Data("Count") = CLng(lblValueQuotation.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblCustomer.Text
            wrow_Data("Count") = CLng(lblValueCustomers.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            Dim wlng_Cnt As Long

            ' The table cannot be empty here because five rows were just added, so SUM returns a
            ' number rather than DBNull. For example, 12, 5, 3, 0 and 0 sum to 20 and the chart
            ' stays bound; all zeros unbind it.
            wlng_Cnt = wodt_PieChart.Compute("SUM(Count)", "")
            If wlng_Cnt > 0 Then
                ucTotalCount.DataSource = wodt_PieChart
            Else
                ' With no data source the chart has nothing to draw; the InvalidDataReceived
                ' handler below sets the text the chart shows when it reports unusable data.
                ucTotalCount.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Table Design Pie Premium"
    ''' <summary>
    ''' Same five slices and zero-sum rule as the Enterprise filler, used for edition 7.
    ''' </summary>
    Private Sub wp_fill_PieChart_Premium()
        Dim wrow_Data As DataRow

        Try
            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblLeads.Text
            wrow_Data("Count") = CLng(lblValueLeads.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblFollowUps.Text
            wrow_Data("Count") = CLng(lblValueFollowUps.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblClosure.Text
            wrow_Data("Count") = CLng(lblValueClosures.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblQuotation.Text
            wrow_Data("Count") = CLng(lblValueQuotation.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblCustomer.Text
            wrow_Data("Count") = CLng(lblValueCustomers.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            Dim wlng_Cnt As Long

            wlng_Cnt = wodt_PieChart.Compute("SUM(Count)", "")
            If wlng_Cnt > 0 Then
                ucTotalCount.DataSource = wodt_PieChart
            Else
                ucTotalCount.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Table Design Pie Proffesional"
    ''' <summary>
    ''' Same five slices and zero-sum rule as the Enterprise filler, used for edition 4.
    ''' </summary>
    Private Sub wp_fill_PieChart_Professional()
        Dim wrow_Data As DataRow

        Try
            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblLeads.Text
            wrow_Data("Count") = CLng(lblValueLeads.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblFollowUps.Text
            wrow_Data("Count") = CLng(lblValueFollowUps.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblClosure.Text
            wrow_Data("Count") = CLng(lblValueClosures.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblQuotation.Text
            wrow_Data("Count") = CLng(lblValueQuotation.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblCustomer.Text
            wrow_Data("Count") = CLng(lblValueCustomers.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            Dim wlng_Cnt As Long

            wlng_Cnt = wodt_PieChart.Compute("SUM(Count)", "")
            If wlng_Cnt > 0 Then
                ucTotalCount.DataSource = wodt_PieChart
            Else
                ucTotalCount.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Table Design Pie Standard"
    ''' <summary>
    ''' Four slices for edition 3, leaving out customers, whose label is never filled in that
    ''' edition and would fail to parse.
    ''' </summary>
    Private Sub wp_fill_PieChart_Standard()
        Dim wrow_Data As DataRow

        Try
            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblLeads.Text
            wrow_Data("Count") = CLng(lblValueLeads.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblFollowUps.Text
            wrow_Data("Count") = CLng(lblValueFollowUps.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblClosure.Text
            wrow_Data("Count") = CLng(lblValueClosures.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblQuotation.Text
            wrow_Data("Count") = CLng(lblValueQuotation.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            Dim wlng_Cnt As Long

            ' SUM over the four rows just added; a total of zero removes the data source so an
            ' all-zero pie is not drawn.
            wlng_Cnt = wodt_PieChart.Compute("SUM(Count)", "")
            If wlng_Cnt > 0 Then
                ucTotalCount.DataSource = wodt_PieChart
            Else
                ucTotalCount.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Table Design Pie Basic"
    ''' <summary>
    ''' Three slices for edition 2; quotations and customers are left out because their labels stay
    ''' empty in that edition.
    ''' </summary>
    Private Sub wp_fill_PieChart_Basic()
        Dim wrow_Data As DataRow

        Try
            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblLeads.Text
            wrow_Data("Count") = CLng(lblValueLeads.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblFollowUps.Text
            wrow_Data("Count") = CLng(lblValueFollowUps.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            wrow_Data = wodt_PieChart.NewRow
            wrow_Data("Name") = lblClosure.Text
            wrow_Data("Count") = CLng(lblValueClosures.Text)
            wodt_PieChart.Rows.Add(wrow_Data)
            wrow_Data = Nothing

            Dim wlng_Cnt As Long

            ' SUM over the three rows just added, for example 0 + 0 + 0 = 0, which unbinds the
            ' chart.
            wlng_Cnt = wodt_PieChart.Compute("SUM(Count)", "")
            If wlng_Cnt > 0 Then
                ucTotalCount.DataSource = wodt_PieChart
            Else
                ucTotalCount.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Fill Leads Count"
    Private Sub wp_Fill_Leads()
        Dim wlng_Cnt As Long
        Dim wstr_SQL As String
        Cursor = Cursors.WaitCursor
        Try
            wstr_SQL = ""
            ' Counts every enquiry row with no filter; closures below count a subset of the same
            ' table.
            wstr_SQL = "SELECT COUNT(enqID) From Enquiry"
            wlng_Cnt = clsDataStore.Access.GetSingleValue(wstr_SQL)

            If wlng_Cnt = 0 Then
                lblValueLeads.Text = 0
            Else
                lblValueLeads.Text = Format(wlng_Cnt, "##,##,##,###")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Fill FollowUps Count"
    Private Sub wp_Fill_FollowUps()
        Dim wlng_Cnt As Long
        Dim wstr_SQL As String
        Cursor = Cursors.WaitCursor

        Try
            wstr_SQL = ""
            ' Counts every follow-up row with no filter.
            wstr_SQL = "SELECT COUNT(fupID) From Followup"
            wlng_Cnt = clsDataStore.Access.GetSingleValue(wstr_SQL)

            If wlng_Cnt = 0 Then
                lblValueFollowUps.Text = 0
            Else
                lblValueFollowUps.Text = Format(wlng_Cnt, "##,##,##,###")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Fill Closures Count"
    Private Sub wp_Fill_Closures()
        Dim wlng_Cnt As Long
        Dim wstr_SQL As String
        Cursor = Cursors.WaitCursor

        Try
            wstr_SQL = ""
            ' Counts enquiries whose status date has been set, so each closure is also counted
            ' among the leads and adds to the total a second time.
            wstr_SQL = "SELECT COUNT(enqID) From Enquiry WHERE enqstatusDate IS NOT NULL "
            wlng_Cnt = clsDataStore.Access.GetSingleValue(wstr_SQL)

            If wlng_Cnt = 0 Then
                lblValueClosures.Text = 0
            Else
                lblValueClosures.Text = Format(wlng_Cnt, "##,##,##,###")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Fill Quotation Count"
    Private Sub wp_Fill_Quotation()
        Dim wlng_Cnt As Long
        Dim wstr_SQL As String
        Cursor = Cursors.WaitCursor

        Try
            wstr_SQL = ""
            ' Counts quotation header rows, one per quotation regardless of how many lines it has.
            wstr_SQL = "SELECT COUNT(qhID) From QuotationHeader "
            wlng_Cnt = clsDataStore.Access.GetSingleValue(wstr_SQL)

            If wlng_Cnt = 0 Then
                lblValueQuotation.Text = 0
            Else
                lblValueQuotation.Text = Format(wlng_Cnt, "##,##,##,###")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Fill Customers Count"
    Private Sub wp_Fill_Customers()
        Dim wlng_Cnt As Long
        Dim wstr_SQL As String
        Cursor = Cursors.WaitCursor
        Try
            wstr_SQL = ""
            ' Counts only customers flagged active, using the same true literal from
            ' ClsValueParser as the employee query.
            wstr_SQL = "SELECT COUNT(cusID) From Customer WHERE cusIsActive= " & ClsValueParser.BooleanValue(True)
            wlng_Cnt = clsDataStore.Access.GetSingleValue(wstr_SQL)

            If wlng_Cnt = 0 Then
                lblValueCustomers.Text = 0
            Else
                lblValueCustomers.Text = Format(wlng_Cnt, "##,##,##,###")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Pie Format"
    ''' <summary>
    ''' Builds the chart's table from scratch, so any earlier rows are discarded; the fillers rely
    ''' on the column names Name and Count exactly as spelled here.
    ''' </summary>
    Private Sub wp_TableFormat()
        Dim wcol_column As DataColumn

        Cursor = Cursors.WaitCursor

        Try
            wodt_PieChart = New DataTable

            wcol_column = wodt_PieChart.Columns.Add()
            wcol_column.ColumnName = "Name"
            wcol_column.DataType = GetType(String)
            wcol_column.DefaultValue = ""

            wcol_column = wodt_PieChart.Columns.Add()
            wcol_column.ColumnName = "Count"
            ' Count is typed Long so Compute("SUM(Count)") adds numbers rather than text, and the
            ' CLng values stored by the fillers fit without conversion.
            wcol_column.DataType = GetType(Long)
            wcol_column.DefaultValue = 0

            ' Binding the still-empty table now means an edition with no filler, such as 1, shows
            ' an empty chart rather than stale data.
            ucTotalCount.DataSource = wodt_PieChart
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Click"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Procedures"

#Region "Escape"
    ''' <summary>
    ''' Both the Close button and a confirmed Escape close the form through this routine.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#End Region

#Region "Invalid Data"
    ''' <summary>
    ''' Replaces the chart's default message with a centred, bold, dark-grey "No Data." at a fixed
    ''' size, since best-fit sizing is turned off.
    ''' </summary>
    Private Sub ucTotalCount_InvalidDataReceived(sender As Object, e As ChartDataInvalidEventArgs) Handles ucTotalCount.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
