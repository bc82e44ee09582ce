' Defines the scope values the quotation form is opened with, and the menu handlers that set its
' date range to a financial year or clear it. Each financial-year handler gives two empty date
' variables to a clsApp.DatePeriod.FinancialYear method and puts what they then hold into the From
' and To pickers. It then ticks both pickers, empties the filter name and calls
' wp_ShowCustomDateFilter. Any exception is shown in a message box, and the wait cursor is reset
' afterwards.
Imports DestinationType = CrystalDecisions.[Shared].DestinationType
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports SalesTracker.clsMGRReport
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Office.Interop
Imports SalesTracker.clsCommonUI
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinChart
Imports SalesTracker.clsEmail

Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

#Region "Enumerations"

    ''' <summary>
    ''' Names share values, so a menu alias and its scope cannot be told apart once stored as a
    ''' number.
    ''' </summary>
    Public Enum CallingMenuList
        My = 1
        Organization = 2
        Coordinator = 3
        Team = 4
        ' The other menus open with one of these four scopes.
        MyLead = 1 : mnuQuotations = 1 : MyTransaction = 1 : SalesLeadFunnel_Status = 1 : Quotation = 1
        Lead_Filter = 2 : mnuCopyExQuotations = 2 : All = 2 : ChartStatus = 2 : SOProformaINV = 2
        mnuCopyMeQuotations = 3 : Home = 3 : SalesLeadFunnel_Source = 3 : SalesOrders = 3
        mnuTeamQuotations = 4 : SalesPerformance_ByQty = 4 : WorkOrder = 4
    End Enum

#End Region

#Region "Date Period"

    Private Sub tsmiFinanPrevious_Click(sender As Object, e As EventArgs) Handles tsmiFinanPrevious.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim _fromDate, _toDate As Date
            Dim _oFinanYear As New clsApp.DatePeriod.FinancialYear
            _oFinanYear.Previous(_fromDate, _toDate)
            _oFinanYear = Nothing

            ' Both pickers are ticked so the new dates form a closed range, even if the All item
            ' unticked them earlier.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = _fromDate
            dtpToDate.Value = _toDate
            ' The name box is emptied so no earlier filter name stays beside the new range.
            txtDateFilterName.Text = ""

            ' This runs only after both pickers hold the new dates, so it sees the full range.
            wp_ShowCustomDateFilter()

        Catch ex As Exception
            ' If the date call fails, the pickers keep their old values, because the error comes
            ' before any picker is changed.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This line is outside the Try, so the cursor is reset on both the normal path and the
        ' error path.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFinanCurrent_Click(sender As Object, e As EventArgs) Handles tsmiFinanCurrent.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim _fromDate, _toDate As Date
            Dim _oFinanYear As New clsApp.DatePeriod.FinancialYear
            _oFinanYear.Current(_fromDate, _toDate)
            _oFinanYear = Nothing

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = _fromDate
            dtpToDate.Value = _toDate
            txtDateFilterName.Text = ""

            wp_ShowCustomDateFilter()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFinanNext_Click(sender As Object, e As EventArgs) Handles tsmiFinanNext.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim _fromDate, _toDate As Date
            Dim _oFinanYear As New clsApp.DatePeriod.FinancialYear
            _oFinanYear.Next(_fromDate, _toDate)
            _oFinanYear = Nothing

            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = _fromDate
            dtpToDate.Value = _toDate
            txtDateFilterName.Text = ""

            wp_ShowCustomDateFilter()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQAll_Click(sender As Object, e As EventArgs) Handles tsmiQAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Unticking both pickers removes both bounds. Unlike the financial-year items, this
            ' handler leaves the name box alone and does not call wp_ShowCustomDateFilter.
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
