' Shows how many enquiry attachments fall under each attachment type, for one employee or one
' team, over a date range. A pie chart and a grid give the totals with percentages, and a second
' chart gives per-date counts with one series per type. Callers set FromDate, ToDate, ComboIndex
' and either wlEmpID or wlTeamID before the form loads; Load copies them into the controls, builds
' the tree, and the first tree selection draws the preset employee or team. After that, a tree
' click, a date-range change or Show runs either the employee path (wp_Fill then wp_CreateTable)
' or the team path (wp_FillTeamData then wp_CreateTeamTable), and wl_EmpID and wl_TeamID decide
' which. Where a query formats dates or replaces nulls, lg_Edition picks its text: the
' IIf/Format/CDbl dialect for the lower editions, the ISNULL/CONVERT dialect for Premium and
' Enterprise.
#Region " Imports "
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart
#End Region
Public Class frmDash_Attachment
    Implements ITransaction

#Region "Variable Declaration"

    ''' <summary>
    ''' Scratch SQL text shared by wp_Fill, wp_CreateTable, wp_CreateTeamTable and wp_FillTeamData.
    ''' wp_CreateTreeViewDashBoard and the two name-filling methods declare a local ls_SQL that
    ''' hides this field.
    ''' </summary>
    Dim ls_SQL As String
    ''' <summary>
    ''' Date range text handed in through FromDate and ToDate. Only Load reads it, passing it
    ''' through CDate into the pickers, so it must be text CDate accepts under the current culture;
    ''' every query afterwards reads the pickers, not these strings.
    ''' </summary>
    Dim ls_FromDate As String
    Dim ls_ToDate As String
    ''' <summary>
    ''' Employee whose attachments are shown. When nonzero it selects the employee path in
    ''' btnShow_Click and in the date-range handler. The tree handler sets it from a numeric node
    ''' tag and resets it to 0 when a team node is picked.
    ''' </summary>
    Dim wl_EmpID As Long
    ''' <summary>
    ''' Team whose attachments are shown; when nonzero it selects the team path. A node tag such as
    ''' "T12" sets it to 12, and picking an employee node sets it back to 0.
    ''' </summary>
    Dim wl_TeamID As Long
    ''' <summary>
    ''' True from Load until the first AfterSelect. That first selection is the one Load makes
    ''' itself, and the flag makes it draw the preset employee or team instead of reading the
    ''' selected node's tag.
    ''' </summary>
    Dim wb_Flag As Boolean
    ''' <summary>
    ''' Index placed into cboDateRange during Load; set through ComboIndex.
    ''' </summary>
    Dim wl_SelectedIndex As Long
#End Region


#Region " ITransaction Implementation "
    ''' <summary>
    ''' Has no Return statement, so it yields the default value False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
    End Sub

    ''' <summary>
    ''' The tree handler calls this before each reload; since the body is empty, the old chart and
    ''' grid data stay until the fill methods replace their DataSource.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub

    ''' <summary>
    ''' Loads the per-type attachment totals for wl_EmpID within the picker dates into the pie chart
    ''' and the grid, then fills the percentage column. It calls wp_CreateTable whether or not rows
    ''' came back. An exception shows a message box and ends the refresh, so the per-date chart then
    ''' keeps its old data.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim ldt_Table As DataTable
            Dim ll_Tot_Count As Double
            Dim lcls_ConBuilder As ClsConditionBuilder
            Dim lobj_Row As DataGridViewRow
            ldt_Table = New DataTable
            lcls_ConBuilder = New ClsConditionBuilder
            ls_SQL = String.Empty
            ' Both branches return the columns Name, Count and %, with % starting at zero until
            ' the loop below fills it. The LEFT JOIN keeps attachments whose type has no usrChild
            ' row, and their null name becomes a space on the IIf path or an empty string on the
            ' ISNULL path.
            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional

                    ' CDbl(0) makes % a floating-point column, so it can hold fractional
                    ' percentages such as 33.33.
                    ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name],  Count(EnquiryAttachment.eaID) AS [Count],cdbl(0) AS [%]" & _
                            " FROM (EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID)  LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                            " WHERE(Enquiry.empID = " & wl_EmpID & " )  "

                Case enumEdition.Premium, enumEdition.Enterprise

                    ls_SQL = "SELECT isnull(usrChild.usrcName,'') AS [Name],  Count(EnquiryAttachment.eaID) AS [Count],0.0 AS [%]" & _
                           " FROM (EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID)  LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                           " WHERE(Enquiry.empID = " & wl_EmpID & " )  "
            End Select


            ' The date filter is added through ClsConditionBuilder on top of this base text. GROUP
            ' BY is appended only after GetQuery, so the date condition lands ahead of it.
            lcls_ConBuilder.BaseQuery = ls_SQL

            lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lcls_ConBuilder.GetQuery

            ' The WHERE already pins Enquiry.empID to one value, so grouping by it as well still
            ' yields one row per type name.
            ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName, Enquiry.empID"

            ' An empty result takes the Else branch below, which unbinds both controls.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_Table)

            If ldt_Table.Rows.Count > 0 Then


                ' The pie chart and the grid are bound to the same DataTable.
                ultraPieAttachmentChart.DataSource = ldt_Table
                ultraPieAttachmentChart.DataBind()

                '1] Grid_Dashboard
                grdFollowupAttachment.DataSource = ldt_Table
                With grdFollowupAttachment
                    ' Column 0 is Name, 1 is Count and 2 is %, in SELECT order. The MiddleRight
                    ' setting on column 1 replaces the MiddleLeft set just before it.
                    .Columns(0).Width = 220

                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 50
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 65
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                ll_Tot_Count = 0
                ' Compute adds the Count column over all rows. Example: types counted 3, 1 and 4
                ' give a total of 8, so the rows get 37.5, 12.5 and 50.
                ll_Tot_Count = ldt_Table.Compute("Sum(Count)", "")


                ' The guard keeps a zero total from being used as a divisor.
                If ll_Tot_Count <> 0 Then
                    For Each lobj_Row In grdFollowupAttachment.Rows
                        ' Each grid row's share of the total is scaled to a percentage and rounded
                        ' to two decimals; for example, 1 of 3 gives 33.33.
                        lobj_Row.Cells(2).Value = Math.Round(lobj_Row.Cells(1).Value / ll_Tot_Count * 100, 2)
                    Next
                End If

            Else
                ' With no rows, both controls are unbound rather than left showing the previous
                ' selection's data.
                ultraPieAttachmentChart.DataSource = Nothing
                grdFollowupAttachment.DataSource = Nothing
            End If
            ' Runs after both branches, so the per-date chart is rebuilt even when there are no
            ' totals.
            wp_CreateTable()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' Stored as text and parsed only in Load; the getter returns that text, not a Date.
    ''' </summary>
    Public Property FromDate() As Object
        Get
            Return ls_FromDate
        End Get
        Set(ByVal Value As Object)
            ls_FromDate = CStr(Value)
        End Set
    End Property
    Public Property ToDate() As Object
        Get
            Return ls_ToDate
        End Get
        Set(ByVal Value As Object)
            ls_ToDate = CStr(Value)
        End Set
    End Property
    ''' <summary>
    ''' CLng converts on set, so a value that cannot convert throws at the caller.
    ''' </summary>
    Public Property wlEmpID() As Object
        Get
            Return wl_EmpID
        End Get
        Set(ByVal Value As Object)
            wl_EmpID = CLng(Value)
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the Long boxed as Object; the tree handler's first pass compares it with
    ''' 0 through this property.
    ''' </summary>
    Public Property wlTeamID() As Object
        Get
            Return wl_TeamID
        End Get
        Set(ByVal Value As Object)
            wl_TeamID = CLng(Value)
        End Set
    End Property
    ''' <summary>
    ''' Read once in Load to pick the date-range entry, so it must be a valid index for
    ''' cboDateRange.
    ''' </summary>
    Public Property ComboIndex() As Object
        Get
            Return wl_SelectedIndex
        End Get
        Set(ByVal Value As Object)
            wl_SelectedIndex = CLng(Value)
        End Set
    End Property

#End Region

#Region " Form Events "
    ''' <summary>
    ''' Order matters here. wb_Flag is raised before the tree is built and a node is selected, so
    ''' the AfterSelect raised by that selection takes the preset-ID branch. Any exception is
    ''' reported and skips the remaining steps, including the tree build. Examples are date text
    ''' that CDate rejects, or an index outside the combo's items.
    ''' </summary>
    Private Sub frmDash_Attachment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wb_Flag = True
            cboDateRange.SelectedIndex = CInt(wl_SelectedIndex)
            dtpFromDate.Value = CDate(ls_FromDate)
            dtpToDate.Value = CDate(ls_ToDate)
            ultraAttachmentTypeChart.DataBindings.Clear()
            wp_CreateTreeViewDashBoard()
            UltraDockManager1.ControlPanes(0).Pinned = True
            ' Nodes(0).Nodes(0) is the "My Report" node, which wp_CreateTreeViewDashBoard adds
            ' before anything that depends on data, so this index exists even for a user with no
            ' teams.
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)
            cboDateRange.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the chart's own message for data it cannot plot with a centered gray "Data Not
    ''' Available." label. Turning off FontSizeBestFit keeps the 12-point bold font from being
    ''' resized.
    ''' </summary>
    Private Sub ultraPieAttachmentChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieAttachmentChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    ''' <summary>
    ''' Same label and style for the per-date chart, so both charts look alike when they have
    ''' nothing to plot.
    ''' </summary>
    Private Sub ultraAttachmentTypeChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraAttachmentTypeChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub
#End Region

#Region "Private functions"
    ''' <summary>
    ''' Builds the per-date chart for wl_EmpID. The table has a Date text column plus one Double
    ''' column per attachment type name, and one row for each date in the picker range on which the
    ''' employee has attachments. Each cell comes from its own count query, so N dates and M types
    ''' cost N×M round trips. The largest cell sets the top of the Y axis.
    ''' </summary>
    Private Sub wp_CreateTable()
        Dim ldt_Table As New DataTable
        Dim ll_Tot_Count As Long
        Dim ll_Count As Integer
        Dim lcls_ConBuilder As New ClsConditionBuilder
        Dim ldc_Col As DataColumn
        Dim li_UltraCol_Index As Short
        Dim ldt_Data As DataTable
        Dim ldc_Data As DataColumn
        Dim ldr_Row, ldr_Detail_Row As DataRow
        Try
            ldt_Data = New DataTable("Data")

            ' The column list takes every type name used by any attachment, not only this
            ' employee's or this range's, ordered by name, so the series order is the same
            ' whichever employee is shown.
            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional

                    ls_SQL = "SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name] FROM EnquiryAttachment" & _
                   " LEFT JOIN usrChild ON  EnquiryAttachment.eaType_usrcID = usrChild.usrcID GROUP BY  usrChild.usrcName ORDER BY usrChild.usrcName"

                Case enumEdition.Premium, enumEdition.Enterprise

                    ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Name] FROM EnquiryAttachment" & _
                             " LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID GROUP BY  usrChild.usrcName ORDER BY usrChild.usrcName"

            End Select

            clsDataStore.Access.FillStatement(ls_SQL, ldt_Table)

            ' Column 0 holds the date label for each row; the per-cell loop starts at index 1 to
            ' skip it.
            ldc_Col = New DataColumn("Date", Type.GetType("System.String"))
            ldt_Data.Columns.Add(ldc_Col)

            If ldt_Table.Rows.Count > 0 Then
                For Each ldr_Row In ldt_Table.Rows
                    ' The type name becomes the column name. A null type gives a column named with
                    ' a single space, which the cell loop recognises because its caption trims to
                    ' empty.
                    ldc_Data = New DataColumn(ldr_Row(0).ToString(), Type.GetType("System.Double"))
                    ldt_Data.Columns.Add(ldc_Data)
                Next
            End If

            ls_SQL = String.Empty

            ' A fresh table receives the date list, so the type-name rows from the first query are
            ' not mixed into it.
            ldt_Table = New DataTable

            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional

                    ' Format with 'dd/mm/yyyy' yields day/month/year text, as CONVERT style 103
                    ' does on the other path; the cell loop parses that day-first text.
                    ls_SQL = "SELECT Format(EnquiryAttachment.eaDate,'dd/mm/yyyy')" & _
                        " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID" & _
                        " WHERE(Enquiry.empID = " & wl_EmpID & " )"

                Case enumEdition.Premium, enumEdition.Enterprise

                    ls_SQL = "SELECT convert(varchar,EnquiryAttachment.eaDate,103)" & _
                        " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID" & _
                        " WHERE(Enquiry.empID = " & wl_EmpID & " )"

            End Select

            lcls_ConBuilder.BaseQuery = ls_SQL

            lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lcls_ConBuilder.GetQuery

            ' Grouping by eaDate gives one row per stored date value for this employee. It is
            ' appended after GetQuery so the date-range condition comes first.
            ls_SQL = ls_SQL & " GROUP BY EnquiryAttachment.eaDate, Enquiry.empID"

            clsDataStore.Access.FillStatement(ls_SQL, ldt_Table)

            ' Each date becomes one chart row, filled one type column at a time. Example: with two
            ' types and three dates there are 2 × 3 = 6 count queries.
            For Each ldr_Detail_Row In ldt_Table.Rows
                ldr_Row = ldt_Data.NewRow
                For li_UltraCol_Index = 1 To ldt_Data.Columns.Count - 1
                    ls_SQL = "SELECT Count(EnquiryAttachment.enqID) AS [Enquiry]" & _
                            " FROM (enquiry LEFT JOIN EnquiryAttachment ON enquiry.enqID = EnquiryAttachment.enqID)  LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID"

                    ' A new builder for each cell keeps the previous cell's conditions, and the
                    ' date range added above, out of this query.
                    lcls_ConBuilder = New ClsConditionBuilder
                    lcls_ConBuilder.BaseQuery = ls_SQL
                    ' Passes the wlEmpID property, the boxed wl_EmpID, as the numeric employee
                    ' condition.
                    lcls_ConBuilder.Add("enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wlEmpID, Nothing, True)

                    ' A caption that trims to empty marks the null-type column, which is filtered
                    ' by eaType_usrcID = 0 rather than by name.
                    If ldt_Data.Columns(li_UltraCol_Index).Caption.Trim() <> "" Then
                        lcls_ConBuilder.Add("usrChild.usrcName", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.StringType, ldt_Data.Columns(li_UltraCol_Index).Caption, Nothing, True)
                    Else
                        lcls_ConBuilder.Add("EnquiryAttachment.eaType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
                    End If

                    ' The dd/mm/yyyy text in the Date column is read back day first, whatever
                    ' order the current culture uses.
                    lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Date.ParseExact(CStr(ldr_Detail_Row(0)), New String() {"dd/MM/yyyy", "dd'/'MM'/'yyyy"}, System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None), Nothing, True)

                    ls_SQL = lcls_ConBuilder.GetQuery

                    ' GetSingleValue returns the count for one type on one date. The row's Date
                    ' cell is set in every pass of this inner loop, each time with the same text.
                    ll_Count = CInt(clsDataStore.Access.GetSingleValue(ls_SQL))
                    ldr_Row(0) = ldr_Detail_Row(0)
                    ldr_Row(li_UltraCol_Index) = ll_Count
                    ' Tracks the largest single cell, not a sum. Example: cells 2, 5 and 1 leave
                    ' 5, so the Y axis below runs from 0 to 6.
                    If ll_Count > ll_Tot_Count Then ll_Tot_Count = ll_Count
                Next
                ldt_Data.Rows.Add(ldr_Row)
            Next

            If ldt_Data.Rows.Count > 0 Then
                ultraAttachmentTypeChart.DataBindings.Clear()
                ultraAttachmentTypeChart.Axis.Y.RangeType = AxisRangeType.Custom
                ' The extra unit keeps the tallest column below the top of the axis.
                ultraAttachmentTypeChart.Axis.Y.RangeMax = ll_Tot_Count + 1
                ultraAttachmentTypeChart.Axis.Y.RangeMin = 0
                ultraAttachmentTypeChart.Axis.X.ScrollScale.Visible = True
                ultraAttachmentTypeChart.Axis.Y.ScrollScale.Visible = True
                ultraAttachmentTypeChart.DataSource = ldt_Data
                ultraAttachmentTypeChart.DataBind()

            Else
                ultraAttachmentTypeChart.DataSource = Nothing
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Dash Borad")
        End Try
    End Sub
    ''' <summary>
    ''' Team version of wp_CreateTable for wl_TeamID. Every date list and every cell combine the
    ''' team's members, taken from TeamEmployee, with the employee recorded on the Team row itself.
    ''' </summary>
    Private Sub wp_CreateTeamTable()
        Dim ldt_Table As New DataTable
        Dim ll_Tot_Count As Long
        Dim ll_Count As Integer
        Dim lcls_ConBuilder As ClsConditionBuilder
        Dim ldc_Col As DataColumn
        Dim li_UltraCol_Index As Short
        Dim ldt_Data As DataTable
        Dim ldc_Data As DataColumn
        Dim ldr_Row, ldr_Detail_Row As DataRow

        Dim ls_Query1, ls_Query2 As String

        ls_Query1 = ""
        ls_Query2 = ""
        lcls_ConBuilder = New ClsConditionBuilder
        Try
            ldt_Data = New DataTable("Data")

            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional

                    ls_SQL = "SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name] FROM EnquiryAttachment" & _
                   " LEFT JOIN usrChild ON  EnquiryAttachment.eaType_usrcID = usrChild.usrcID GROUP BY  usrChild.usrcName ORDER BY usrChild.usrcName"

                Case enumEdition.Premium, enumEdition.Enterprise

                    ls_SQL = "SELECT isnull(usrChild.usrcName,'') AS [Name] FROM EnquiryAttachment" & _
                               " LEFT JOIN usrChild ON  EnquiryAttachment.eaType_usrcID = usrChild.usrcID GROUP BY  usrChild.usrcName ORDER BY usrChild.usrcName"

            End Select

            clsDataStore.Access.FillStatement(ls_SQL, ldt_Table)

            ldc_Col = New DataColumn("Date", Type.GetType("System.String"))
            ldt_Data.Columns.Add(ldc_Col)

            If ldt_Table.Rows.Count > 0 Then
                For Each ldr_Row In ldt_Table.Rows
                    ldc_Data = New DataColumn(ldr_Row(0).ToString(), Type.GetType("System.Double"))
                    ldt_Data.Columns.Add(ldc_Data)
                Next
            End If

            ls_SQL = String.Empty

            ldt_Table = New DataTable

            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional

                    ' Query1 opens "SELECT distinct EnquiryDate FROM (" and Query2 later closes it
                    ' with ") AS A", so the two halves work only when joined in this order. The
                    ' outer query lists each date once.
                    ls_Query1 = " SELECT distinct EnquiryDate FROM (" & _
                        " SELECT Format(EnquiryAttachment.eaDate,'dd/mm/yyyy') AS [EnquiryDate]" & _
                        " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID" & _
                        " WHERE Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

                Case enumEdition.Premium, enumEdition.Enterprise

                    ls_Query1 = " SELECT distinct EnquiryDate FROM (" & _
                     " SELECT convert(varchar,EnquiryAttachment.eaDate,103) AS [EnquiryDate]" & _
                     " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID" & _
                     " WHERE Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

            End Select

            lcls_ConBuilder.BaseQuery = ls_Query1

            lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_Query1 = lcls_ConBuilder.GetQuery

            ' UNION drops duplicate rows, so a date with attachments from both a member and the
            ' Team row's employee appears once.
            ls_Query1 = ls_Query1 & " GROUP BY EnquiryAttachment.eaDate, Enquiry.empID UNION "

            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional

                    ' This half takes its employee from the Team table itself rather than from
                    ' TeamEmployee.
                    ls_Query2 = " SELECT Format(EnquiryAttachment.eaDate,'dd/mm/yyyy') AS [EnquiryDate]" & _
                        " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID" & _
                        " WHERE Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

                Case enumEdition.Premium, enumEdition.Enterprise

                    ls_Query2 = " SELECT convert(varchar,EnquiryAttachment.eaDate,103) AS [EnquiryDate]" & _
                           " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID" & _
                           " WHERE Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

            End Select
            ' A new builder, so the first half's date condition is not added to this half as well.
            lcls_ConBuilder = New ClsConditionBuilder
            lcls_ConBuilder.BaseQuery = ls_Query2

            lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_Query2 = lcls_ConBuilder.GetQuery

            ls_Query2 = ls_Query2 & " GROUP BY EnquiryAttachment.eaDate, Enquiry.empID) AS A GROUP BY EnquiryDate"

            ' Combined shape: SELECT distinct EnquiryDate FROM (member dates UNION Team-row dates)
            ' AS A GROUP BY EnquiryDate.
            ls_SQL = ls_Query1 & ls_Query2
            clsDataStore.Access.FillStatement(ls_SQL, ldt_Table)

            ls_Query1 = String.Empty
            ls_Query2 = String.Empty
            ' Same fill as in wp_CreateTable: one chart row per date and one count query per type
            ' column.
            For Each ldr_Detail_Row In ldt_Table.Rows
                ldr_Row = ldt_Data.NewRow
                For li_UltraCol_Index = 1 To ldt_Data.Columns.Count - 1


                    lcls_ConBuilder = New ClsConditionBuilder

                    ' Opens "SELECT SUM(Enquiry1) ... FROM (", which the ")" added when ls_SQL is
                    ' assembled below closes. The two counts inside are the members' and the Team
                    ' row employee's.
                    ls_Query1 = " SELECT SUM(Enquiry1) AS [Enquiry] FROM (" & _
                    " SELECT Count(EnquiryAttachment.enqID) AS [Enquiry1]" & _
                    " FROM (enquiry LEFT JOIN EnquiryAttachment ON enquiry.enqID = EnquiryAttachment.enqID)  LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                    " WHERE enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

                    lcls_ConBuilder.BaseQuery = ls_Query1

                    If ldt_Data.Columns(li_UltraCol_Index).Caption.Trim() <> "" Then
                        lcls_ConBuilder.Add("usrChild.usrcName", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.StringType, ldt_Data.Columns(li_UltraCol_Index).Caption, Nothing, True)
                    Else
                        lcls_ConBuilder.Add("EnquiryAttachment.eaType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
                    End If
                    ' The unquoted "/" in the first format stands for the current culture's date
                    ' separator, while the quoted '/' always means a slash. The day/month/year
                    ' text therefore parses under either kind of culture.
                    lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Date.ParseExact(CStr(ldr_Detail_Row(0)), New String() {"dd/MM/yyyy", "dd'/'MM'/'yyyy"}, System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None), Nothing, True)

                    ls_Query1 = lcls_ConBuilder.GetQuery
                    ' UNION ALL keeps both counts even when they are equal: members 2 and Team
                    ' employee 2 sum to 4, whereas UNION would collapse them into one row and give
                    ' 2.
                    ls_Query1 = ls_Query1 & " UNION ALL"
                    lcls_ConBuilder = New ClsConditionBuilder

                    ls_Query2 = " SELECT Count(EnquiryAttachment.enqID) AS [Enquiry1]" & _
                           " FROM (enquiry LEFT JOIN EnquiryAttachment ON enquiry.enqID = EnquiryAttachment.enqID)  LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                           " WHERE enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

                    lcls_ConBuilder.BaseQuery = ls_Query2

                    If ldt_Data.Columns(li_UltraCol_Index).Caption.Trim() <> "" Then
                        lcls_ConBuilder.Add("usrChild.usrcName", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.StringType, ldt_Data.Columns(li_UltraCol_Index).Caption, Nothing, True)
                    Else
                        lcls_ConBuilder.Add("EnquiryAttachment.eaType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
                    End If
                    lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Date.ParseExact(CStr(ldr_Detail_Row(0)), New String() {"dd/MM/yyyy", "dd'/'MM'/'yyyy"}, System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None), Nothing, True)

                    ls_Query2 = lcls_ConBuilder.GetQuery

                    ls_SQL = ls_Query1 & ls_Query2 & ")"

                    ' The SUM over the two counts fills one cell, and the largest cell again sets
                    ' the Y-axis maximum.
                    ll_Count = CInt(clsDataStore.Access.GetSingleValue(ls_SQL))
                    ldr_Row(0) = ldr_Detail_Row(0)
                    ldr_Row(li_UltraCol_Index) = ll_Count
                    If ll_Count > ll_Tot_Count Then ll_Tot_Count = ll_Count
                Next
                ldt_Data.Rows.Add(ldr_Row)
            Next

            If ldt_Data.Rows.Count > 0 Then
                ultraAttachmentTypeChart.DataBindings.Clear()
                ultraAttachmentTypeChart.Axis.Y.RangeType = AxisRangeType.Custom
                ultraAttachmentTypeChart.Axis.Y.RangeMax = ll_Tot_Count + 1
                ultraAttachmentTypeChart.Axis.Y.RangeMin = 0
                ultraAttachmentTypeChart.Axis.X.ScrollScale.Visible = True
                ultraAttachmentTypeChart.Axis.Y.ScrollScale.Visible = True
                ultraAttachmentTypeChart.DataSource = ldt_Data
                ultraAttachmentTypeChart.DataBind()

            Else
                ultraAttachmentTypeChart.DataSource = Nothing
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Dash Borad")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the navigation tree for the logged-in user, ObjectForm.gl_EmpID. Node tags carry what
    ''' treeviewDashBoard_AfterSelect reads: a numeric tag is an employee ID, and "T" followed by
    ''' digits is a team ID. Any other text, such as "Dashboard" or "TeamTitle", leads to no reload.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()
        Try

            Dim ldt_Table1 As DataTable
            Dim ldt_Table2 As DataTable
            Dim ldt_Table3 As DataTable
            Dim ldr_Row1 As DataRow
            Dim ldr_Row2 As DataRow


            Dim tvTree As System.Windows.Forms.TreeNode
            Dim tvSales As System.Windows.Forms.TreeNode
            Dim tvSubSales As System.Windows.Forms.TreeNode
            Dim tvSubSales_Table As System.Windows.Forms.TreeNode
            Dim tvReport As System.Windows.Forms.TreeNode
            Dim tvTeam As System.Windows.Forms.TreeNode
            Dim tvTeamAdhoc As System.Windows.Forms.TreeNode
            Dim tvTeamAdhocTitle As System.Windows.Forms.TreeNode
            Dim ls_SQL As String
            Dim tvTeamAdhocEmp As System.Windows.Forms.TreeNode
            Dim tvTeamAdhocEmpTitle As System.Windows.Forms.TreeNode
            Dim ldr As DataRow


            'Create the Tree structure for the dash board 
            tvTree = treeviewDashBoard.Nodes.Add("Dashboard")
            tvTree.Tag = "Dashboard"
            tvReport = tvTree.Nodes.Add("My Report")
            tvReport.Tag = "My Report"
            Try

                'Add Employee

                ls_SQL = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
                ' The team and adhoc nodes are created inside this loop, so a user with no
                ' matching Employee row gets only "Dashboard" and "My Report".
                ldt_Table1 = clsDataStore.Access.FillStatement(ls_SQL)

                For Each ldr_Row1 In ldt_Table1.Rows
                    tvSales = tvReport.Nodes.Add(ldr_Row1("empName"))
                    tvSales.Tag = ldr_Row1("empID")

                    'Add Team
                    ls_SQL = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID
                    ldt_Table2 = clsDataStore.Access.FillStatement(ls_SQL)

                    ' Added at the root, beside "My Report", once for each row of the employee
                    ' query.
                    tvTeam = tvTree.Nodes.Add("My Team")
                    tvTeam.Text = "My Team"
                    tvTeam.Tag = "My Team"

                    For Each ldr_Row2 In ldt_Table2.Rows

                        tvSubSales = tvTeam.Nodes.Add(ldr_Row2("tName"))
                        tvSubSales.Text = ldr_Row2("tName")
                        ' The "T" prefix marks a team node for the tree handler.
                        tvSubSales.Tag = "T" & ldr_Row2("tid")

                        'TeamOwner
                        ls_SQL = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID" & _
                                 " WHERE Team.empID =" & ObjectForm.gl_EmpID & " AND Team.tid=" & ldr_Row2("tid")

                        ' These teams are filtered by Team.empID equal to the user, so the owner
                        ' is the user and the node is tagged with the user's ID. The text passed
                        ' to Add is replaced on the next line.
                        tvSubSales_Table = tvSubSales.Nodes.Add(ObjectForm.gl_EmpID)
                        tvSubSales_Table.Text = clsDataStore.Access.GetSingleValue(ls_SQL) & " (Owner)"
                        tvSubSales_Table.Tag = ObjectForm.gl_EmpID

                        'TeamEmployee
                        ls_SQL = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID" & _
                                " FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID" & _
                                " WHERE tID=" & ldr_Row2("tID")
                        ldt_Table3 = clsDataStore.Access.FillStatement(ls_SQL)

                        ' Members become children of the team with numeric empid tags, so clicking
                        ' one shows that employee.
                        For Each ldr In ldt_Table3.Rows
                            tvSubSales_Table = tvSubSales.Nodes.Add(ldr("empid"))
                            tvSubSales_Table.Text = ldr("empName")
                            tvSubSales_Table.Tag = ldr("empid")
                        Next
                    Next

                    'Adhoc Team 
                    ls_SQL = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID" & _
                            " WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    ' Adhoc teams are the adhocteam rows that report to the user; the LEFT JOIN to
                    ' Team supplies each team's name.
                    ldt_Table2 = clsDataStore.Access.FillStatement(ls_SQL)

                    tvTeamAdhocTitle = tvTree.Nodes.Add("My Adhoc Team")
                    tvTeamAdhocTitle.Tag = "TeamTitle"
                    tvTeamAdhoc = tvTeamAdhocTitle.Nodes.Add("Team")
                    tvTeamAdhoc.Tag = "Team"
                    ' Unlike "My Team", the owner here is read from the Team row for each tID,
                    ' because these teams are not filtered by owner.
                    For Each ldr_Row2 In ldt_Table2.Rows
                        tvSubSales = tvTeamAdhoc.Nodes.Add(ldr_Row2("tName"))
                        tvSubSales.Text = ldr_Row2("tName")
                        tvSubSales.Tag = "T" & ldr_Row2("tID")


                        'TeamOwner
                        ls_SQL = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID" & _
                                 " WHERE Team.tid=" & ldr_Row2("tid")


                        ldt_Table3 = clsDataStore.Access.FillStatement(ls_SQL)

                        For Each ldr In ldt_Table3.Rows
                            tvSubSales_Table = tvSubSales.Nodes.Add(ldr("EmpID"))
                            tvSubSales_Table.Text = ldr("empName") & " (Owner)"
                            tvSubSales_Table.Tag = ldr("EmpID")
                        Next


                        'TeamEmployee
                        ls_SQL = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID" & _
                                " FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID" & _
                                " WHERE tID=" & ldr_Row2("tID")
                        ldt_Table3 = clsDataStore.Access.FillStatement(ls_SQL)

                        For Each ldr In ldt_Table3.Rows
                            tvSubSales_Table = tvSubSales.Nodes.Add(ldr("empid"))
                            tvSubSales_Table.Text = ldr("empName")
                            tvSubSales_Table.Tag = ldr("empid")
                        Next
                    Next

                    'Adhoc Employee
                    tvTeamAdhocEmp = tvTeamAdhocTitle.Nodes.Add("Employee")
                    tvTeamAdhocEmp.Tag = "EmployeeTitle"
                    ' Adhoc employees reporting to the user go under the "Employee" node, each
                    ' tagged with its numeric empid.
                    ls_SQL = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID" & _
                            " FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID" & _
                            " WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    ldt_Table2 = clsDataStore.Access.FillStatement(ls_SQL)

                    For Each ldr In ldt_Table2.Rows
                        tvTeamAdhocEmpTitle = tvTeamAdhocEmp.Nodes.Add(ldr("empid"))
                        tvTeamAdhocEmpTitle.Text = ldr("empName")
                        tvTeamAdhocEmpTitle.Tag = ldr("empid")
                    Next
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                ' The Finally only drops local references; nodes added before a failure remain, so
                ' an error part-way leaves a partial tree.
                ldr_Row2 = Nothing
                ldr = Nothing
                ldr_Row1 = Nothing
                ls_SQL = Nothing
                ldt_Table2 = Nothing
                ldt_Table3 = Nothing
                tvSales = Nothing
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Writes "Employee : " and the name for wl_EmpID into lblEmpName. wp_FillTeamName writes the
    ''' same label, so whichever runs last decides what it shows.
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim ls_SQL, ls_EmpName As String

            ls_SQL = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            ls_EmpName = CStr(clsDataStore.Access.GetSingleValue(ls_SQL))
            lblEmpName.Text = "Employee : " & ls_EmpName

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_FillTeamName()
        Try
            Dim ls_SQL, ls_tName As String
            ls_SQL = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            ls_tName = CStr(clsDataStore.Access.GetSingleValue(ls_SQL))
            lblEmpName.Text = "Team : " & ls_tName

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Team version of wp_Fill. It totals each type over the team's members (TeamEmployee) plus the
    ''' employee on the Team row within the picker dates, fills percentages as wp_Fill does, then
    ''' calls wp_CreateTeamTable.
    ''' </summary>
    Private Sub wp_FillTeamData()
        Try
            Dim ldt_Table As New DataTable

            Dim ll_Tot_Count As Double
            Dim ls_Query1, ls_Query2 As String
            Dim lcls_ConBuilder As ClsConditionBuilder
            Dim lobj_Row As DataGridViewRow

            ls_Query1 = ""
            ls_Query2 = ""
            lcls_ConBuilder = New ClsConditionBuilder
            ls_SQL = String.Empty
            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional

                    ' Query1 opens "SELECT Name, sum(count1) ... FROM (" and Query2 closes it with
                    ' ") AS A GROUP BY name". Each half groups by type name and employee, so the
                    ' inner rows are per type per employee and the outer SUM adds them per type
                    ' name.
                    ls_Query1 = "SELECT Name,sum(count1)AS [Count],cdbl(0) as [%] FROM (" & _
                    "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name], " & _
                    " Count(EnquiryAttachment.eaID) AS [Count1],0 AS [%]" & _
                    " FROM (EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID) " & _
                    " LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                    " WHERE Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"


                Case enumEdition.Premium, enumEdition.Enterprise
                    ls_Query1 = "SELECT Name,sum(count1)AS [Count],0.0 as [%] FROM (" & _
                    "SELECT isnull(usrChild.usrcName,' ') AS [Name], " & _
                    " Count(EnquiryAttachment.eaID) AS [Count1],0 AS [%]" & _
                    " FROM (EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID) " & _
                    " LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                    " WHERE Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"


            End Select


            lcls_ConBuilder.BaseQuery = ls_Query1

            lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_Query1 = lcls_ConBuilder.GetQuery

            ' UNION ALL keeps identical rows from the two halves: a type counted 3 for a member
            ' and 3 for the Team employee sums to 6, not 3.
            ls_Query1 = ls_Query1 & " GROUP BY usrChild.usrcName, Enquiry.empID UNION ALL "

            lcls_ConBuilder = New ClsConditionBuilder

            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional, enumEdition.Professional


                    ls_Query2 = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name], " & _
                    " Count(EnquiryAttachment.eaID) AS [Count1],0 AS [%]" & _
                    " FROM (EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID) " & _
                    " LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                    " WHERE Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"


                Case enumEdition.Premium, enumEdition.Enterprise

                    ls_Query2 = "SELECT isnull(usrChild.usrcName,' ') AS [Name], " & _
                           " Count(EnquiryAttachment.eaID) AS [Count1],0 AS [%]" & _
                           " FROM (EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID) " & _
                           " LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID" & _
                           " WHERE Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

            End Select

            lcls_ConBuilder.BaseQuery = ls_Query2

            lcls_ConBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_Query2 = lcls_ConBuilder.GetQuery

            ls_Query2 = ls_Query2 & " GROUP BY usrChild.usrcName, Enquiry.empID) AS A GROUP BY name"

            ls_SQL = ls_Query1 & ls_Query2

            clsDataStore.Access.FillStatement(ls_SQL, ldt_Table)

            If ldt_Table.Rows.Count > 0 Then

                ultraPieAttachmentChart.DataSource = ldt_Table
                ultraPieAttachmentChart.DataBind()

                '1] Grid_Dashboard
                grdFollowupAttachment.DataSource = ldt_Table
                With grdFollowupAttachment
                    .Columns(0).Width = 220

                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 50
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 65
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                ll_Tot_Count = 0
                ' Example: type totals 6 and 2 give 8, so the rows get 75 and 25.
                ll_Tot_Count = ldt_Table.Compute("Sum(Count)", "")


                If ll_Tot_Count <> 0 Then
                    For Each lobj_Row In grdFollowupAttachment.Rows
                        lobj_Row.Cells(2).Value = Math.Round(lobj_Row.Cells(1).Value / ll_Tot_Count * 100, 2)
                    Next
                End If
            Else
                ultraPieAttachmentChart.DataSource = Nothing
                grdFollowupAttachment.DataSource = Nothing
            End If

            ' Runs after both branches, so the team's per-date chart is rebuilt even when there
            ' are no totals.
            wp_CreateTeamTable()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub
#End Region

#Region " Control Event "
    ''' <summary>
    ''' Reloads whichever selection is active. If both IDs are nonzero, both paths run, and the team
    ''' path, running second, leaves its data on the charts, grid and label. Every exception is
    ''' caught inside the Try, so the cursor reset after it is always reached.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If Not wl_EmpID = 0 Then
                wp_Fill()
                wp_FillEmployeeName()
            End If
            If Not wl_TeamID = 0 Then
                wp_FillTeamName()
                wp_FillTeamData()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Dim lobj_Value As Object

        Me.Cursor = Cursors.WaitCursor
        Try
            ' First pass: the selected node is ignored and the preset IDs choose the path. If only
            ' wl_EmpID was set, wlTeamID is 0 and the employee path runs; if only wl_TeamID was
            ' set, the team path runs.
            If wb_Flag Then
                If wlTeamID = 0 Then
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                End If
                If wl_EmpID = 0 Then
                    wp_Clear()
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If
                ' Once the flag is cleared, every later selection is read from the node's tag.
                wb_Flag = False
            Else
                If wb_Flag = False Then

                    lobj_Value = e.Node.Tag
                    ' A numeric tag is an employee ID. It is stored before the fill because the
                    ' queries read wl_EmpID. wl_TeamID is then cleared, so Show and the date-range
                    ' handler refresh only this employee.
                    If IsNumeric(lobj_Value) = True Then
                        wl_EmpID = CLng(e.Node.Tag)
                        wp_Clear()
                        wp_FillEmployeeName()
                        wp_Fill()
                        wl_TeamID = 0
                    Else
                        ' Drops the first character: "T12" gives "12", a team ID. A label tag such
                        ' as "My Team" gives "y Team", which is not numeric, so nothing reloads.
                        ' Every node built by wp_CreateTreeViewDashBoard has a Tag, so ToString
                        ' has a value to work on.
                        lobj_Value = e.Node.Tag.ToString.Substring(1)
                        If IsNumeric(lobj_Value) = True Then
                            wl_TeamID = CLng(lobj_Value)
                            wp_Clear()
                            wp_FillTeamName()
                            wp_FillTeamData()
                            wl_EmpID = 0
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets both pickers from the chosen range name, then refreshes the active employee or team,
    ''' whose queries read the pickers directly. Text that matches no case leaves the pickers as
    ''' they are but still triggers the refresh.
    ''' </summary>
    Private Sub cboDateRange_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDateRange.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ls_toDate As String
            Dim ld_fromDate As Date
            Dim ls_Date As String
            Dim li_Days As Integer
            Dim li_DayOfWeek As Integer
            Dim ld_WeekEnd As Date
            Dim ld_WeekStart As Date

            ls_toDate = ""
            li_Days = 0
            li_DayOfWeek = 0

            ls_Date = cboDateRange.Text
            Select Case ls_Date
                Case "This Week"

                    ls_Date = cboDateRange.Text
                    ' Now.Date is stored as culture-formatted text and converted back with CDate
                    ' when the picker is set.
                    ls_toDate = Now.Date
                    ld_fromDate = Now.Date
                    li_DayOfWeek = Now.DayOfWeek

                    'If day of week is Monday then System date is the current week's date 
                    If ld_fromDate.Date.DayOfWeek = DayOfWeek.Monday Then
                        dtpFromDate.Value = ld_fromDate
                        dtpToDate.Value = CDate(ls_toDate)
                    Else
                        ' DayOfWeek numbers Sunday as 0, and mapping it to 7 gives the loop enough
                        ' steps to reach Monday. Example: on a Thursday (4) the loop steps back to
                        ' Wednesday, then Tuesday, and stops at Monday on the third step; a Sunday
                        ' needs six steps.
                        If li_DayOfWeek = 0 Then li_DayOfWeek = 7
                        li_Days = li_DayOfWeek

                        While li_Days >= 1
                            ld_fromDate = ld_fromDate.AddDays(-1)
                            If ld_fromDate.Date.DayOfWeek = DayOfWeek.Monday Then
                                dtpFromDate.Value = ld_fromDate
                                dtpToDate.Value = CDate(ls_toDate)
                                Exit While
                            End If
                            li_Days -= 1
                        End While
                    End If
                Case "Last Week"

                    ' Subtracting DayOfWeek (7 on a Sunday) lands on the most recent Sunday before
                    ' today, and 6 days before that is Monday, giving a Monday to Sunday week. On
                    ' a Wednesday the week ends 3 days ago.
                    ld_WeekEnd = Now.Date.AddDays(-(If(Now.DayOfWeek = DayOfWeek.Sunday, 7, CInt(Now.DayOfWeek))))
                    ' On a Sunday the end is the previous Sunday, seven days back, and the start
                    ' is the Monday thirteen days back, so the current unfinished week is never
                    ' included.
                    ld_WeekStart = ld_WeekEnd.AddDays(-6)
                    dtpFromDate.Value = ld_WeekStart
                    dtpToDate.Value = ld_WeekEnd

                Case "This Month"

                    ld_fromDate = New Date(Now.Year, Now.Month, 1)
                    ls_toDate = CStr(Now.Date)

                    dtpFromDate.Value = ld_fromDate
                    dtpToDate.Value = CDate(ls_toDate)


                Case "Last Month"

                    ' AddMonths clamps the day: run on the 31st after a 30-day month, it lands on
                    ' the 30th. Only its year and month are used, so the range runs from day 1 to
                    ' DaysInMonth of that month, for example 1 to 28 for a 28-day February.
                    ld_fromDate = CDate(Now.Date.AddMonths(-1))
                    dtpFromDate.Value = New Date(ld_fromDate.Year, ld_fromDate.Month, 1)
                    dtpToDate.Value = New Date(ld_fromDate.Year, ld_fromDate.Month, DateTime.DaysInMonth(ld_fromDate.Year, ld_fromDate.Month))

                Case "Today"

                    ' "Today" and "Yesterday" each give a one-day range, with both pickers set to
                    ' the same date.
                    ls_Date = CStr(Now.Date)
                    ld_fromDate = CDate(ls_Date)
                    ls_toDate = ls_Date
                    dtpFromDate.Value = ld_fromDate
                    dtpToDate.Value = CDate(ls_toDate)

                Case "Yesterday"

                    ls_Date = CStr(Now.Date)
                    ls_Date = CStr(CDate(ls_Date).AddDays(-1))
                    ld_fromDate = CDate(ls_Date)
                    ls_toDate = ls_Date
                    dtpFromDate.Value = ld_fromDate
                    dtpToDate.Value = CDate(ls_toDate)

                Case "Last 7 Days"

                    ls_Date = CStr(Now.Date)
                    ' The start is seven days before today and the end is today; "Last 30 Days"
                    ' works the same way with 30.
                    ls_Date = CStr(CDate(ls_Date).AddDays(-7))
                    ld_fromDate = CDate(ls_Date)
                    ls_toDate = CStr(Now.Date)
                    dtpFromDate.Value = ld_fromDate
                    dtpToDate.Value = CDate(ls_toDate)

                Case "Last 30 Days"

                    ls_Date = CStr(Now.Date)
                    ls_Date = CStr(CDate(ls_Date).AddDays(-30))
                    ld_fromDate = CDate(ls_Date)
                    ls_toDate = CStr(Now.Date)
                    dtpFromDate.Value = ld_fromDate
                    dtpToDate.Value = CDate(ls_toDate)

            End Select


            ' A refresh failure is reported here, and the range chosen above stays in the pickers.
            Try

                If Not wl_EmpID = 0 Then
                    wp_Fill()
                    wp_FillEmployeeName()
                End If
                If Not wl_TeamID = 0 Then
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region
End Class
