' Shows open enquiries for one employee or one team, chosen from a dashboard tree, with the
' selected enquiry's details beside them. Loading the form builds the tree and selects its first
' employee node. That selection raises AfterSelect, which sets wl_EmpID or wl_TeamID. It then
' calls wp_Clear, a name-fill routine, wp_Fill and wp_FillData in that order. wp_Fill binds the
' enquiry list to grdEnquiry, and a cell click there sets wl_EnqID and calls wp_Retrieve for that
' enquiry. The flag wb_Flag marks whether AfterSelect is handling the load's own selection, which
' uses the IDs passed in, or a user's later click, which reads the node tag.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing
#End Region

Partial Public Class frmDash_OpenEnquiryDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Controls"

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach the InvalidDataReceived handlers
    ''' to these charts.
    ''' </summary>
    Private WithEvents ultraProdCountChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraProductValueChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraLineNewEnqChart As Infragistics.Win.UltraWinChart.UltraChart

#End Region

#Region "Variables"

#End Region

#Region "Properties"

    ''' <summary>
    ''' The date range and the two ID properties are untyped Object wrappers over the backing
    ''' fields. wlEmpID and wlTeamID are meant to be set before the form loads, because the first
    ''' AfterSelect uses them as they stand.
    ''' </summary>
    Public Property FromDate() As Object
        Get
            FromDate = ls_FromDate
        End Get
        Set(ByVal Value As Object)
            ls_FromDate = Value
        End Set
    End Property

    Public Property ToDate() As Object
        Get
            ToDate = ls_ToDate
        End Get
        Set(ByVal Value As Object)
            ls_ToDate = Value
        End Set
    End Property

    Public Property wlEmpID() As Object
        Get
            wlEmpID = wl_EmpID
        End Get
        Set(ByVal Value As Object)
            wl_EmpID = Value
        End Set
    End Property

    Public Property wlTeamID() As Object
        Get
            wlTeamID = wl_TeamID
        End Get
        Set(ByVal Value As Object)
            wl_TeamID = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Setting wb_Flag first makes the AfterSelect raised by the node selection below use the
    ''' preset IDs rather than that node's tag.
    ''' </summary>
    Private Sub frmDash_OpenEnquiryDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            wb_Flag = True

            Call wp_CreateTreeViewDashBoard()

            'pins control panes on menu
            UltraDockManager1.ControlPanes(0).Pinned = True

            ' Nodes(0).Nodes(0) throws if the tree has no root or its first root has no child. The
            ' Catch then reports it, and no initial fill takes place.
            treeviewDashBoard.Focus()
            'for selecting first emp node
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)

            ' Appends today's date to the label's text, e.g. a label "Till Date" becomes "Till
            ' Date  07-Mar-2024".
            lblTillDate.Text = lblTillDate.Text & "  " & Format(Now, "dd-MMM-yyyy")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads column 0 (the Enquiry No column from wp_Fill) of the current row and converts it with
    ''' CInt. The form is cleared before wp_Retrieve, so a failed retrieve leaves blank fields
    ''' rather than the previous enquiry.
    ''' </summary>
    Private Sub grdEnquiry_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellClick
        Try
            If grdEnquiry.RowCount = 0 Then Exit Sub
            Call wp_Clear()
            wl_EnqID = CInt(grdEnquiry(0, grdEnquiry.CurrentRow.Index).Value)
            Call wp_Retrieve()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The cursor is reset after the Try block, so it returns to the arrow even when a call inside
    ''' throws, because the Catch swallows the exception.
    ''' </summary>
    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim strTag As Object
            ' First pass, raised by Load: a zero team ID loads the employee view and a zero
            ' employee ID loads the team view. If both are zero, both blocks run and the team view
            ' is loaded last. Clearing wb_Flag afterwards hands every later selection to the
            ' tag-driven branch.
            If wb_Flag = True Then
                If wlTeamID = 0 Then

                    Call wp_Clear()
                    Call wp_FillEmployeeName()
                    Call wp_Fill()
                    Call wp_FillData()
                End If
                If wl_EmpID = 0 Then

                    Call wp_Clear()
                    Call wp_FillTeamName()
                    Call wp_Fill()
                    Call wp_FillData()
                End If

                wb_Flag = False
            Else
                If wb_Flag = False Then
                    strTag = e.Node.Tag
                    ' A purely numeric tag is taken as an employee ID. Any other tag has its first
                    ' character dropped, and a numeric remainder is taken as a team ID, e.g. a tag
                    ' "x12" selects team 12. Each branch zeroes the other ID so wp_Fill's
                    ' If/ElseIf picks the matching query. A non-numeric remainder changes nothing.
                    ' A tag of Nothing or an empty string throws, and the Catch shows the error.
                    If IsNumeric(strTag) Then

                        wl_EmpID = e.Node.Tag
                        wl_TeamID = 0
                        Call wp_Clear()
                        Call wp_FillEmployeeName()
                        Call wp_Fill()
                        Call wp_FillData()

                    Else
                        strTag = e.Node.Tag.ToString.Substring(1)
                        If IsNumeric(strTag) Then
                            wl_TeamID = strTag
                            wl_EmpID = 0
                            Call wp_Clear()
                            Call wp_FillTeamName()
                            Call wp_Fill()
                            Call wp_FillData()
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
    ''' This handler and the three below are identical. Each replaces the chart's message, when it
    ''' gets no usable data, with centred grey bold text.
    ''' </summary>
    Private Sub ultraLineNewEnqChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraLineNewEnqChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
    End Sub

    Private Sub ultraProdCountChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraProdCountChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
    End Sub

    Private Sub ultraProductValueChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraProductValueChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
    End Sub

    Private Sub ultraSourceChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraSourceChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
    End Sub

#Region "Interface Methods"

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    ''' <summary>
    ''' DataTable.Clear removes rows but keeps the columns, so the three detail tables stay bound
    ''' and ready to refill. It runs before every fill or retrieve so that no field keeps a value
    ''' from the previous employee, team or enquiry.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            odt_RetEnquiry.Clear()
            dt_EnqProdDetail.Clear()
            dt_FollowUpDetail.Clear()
            txtAddress.Text = ""
            txtAttendedBy.Text = ""
            txtEmailId.Text = ""
            txtEnquiryNo.Text = ""
            txtMobileNo.Text = ""
            txtName.Text = ""
            txtReferredBy.Text = ""
            txtRemarks.Text = ""
            txtTelNo.Text = ""
            txtWebsite.Text = ""
            txtNextFollowupDate.Text = ""
            txtNextFollowupRemarks.Text = ""
            txtNextFollowupTime.Text = ""
            txtCustomerType.Text = ""
            txtSource.Text = ""
            txtPriority.Text = ""
            txtContactPerson.Text = ""
            txtRegion.Text = ""
            txtTime.Text = ""
            txtDate.Text = ""
            txtAmount.Text = ""
            txtStatus.Text = ""
            lblCusname.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit


    End Sub

    ''' <summary>
    ''' Builds one SQL statement of open enquiries (enqStatus_syscID = 0), picks the dialect by
    ''' modLogin.lg_Edition, and fills a fresh DataTable through clsDataStore.Access.FillStatement.
    ''' The employee branch wins when wl_EmpID is nonzero. With both IDs zero no query runs and the
    ''' grid is bound to an empty table.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim ls_strSql As String

            ls_strSql = String.Empty
            Dim odtRet As New DataTable

            Dim ll_Query As Long
            If wl_EmpID <> 0 Then


                ' Editions 1, 3, 4 and 6 format dates with format(), giving dd-MM-yyyy and HH:mm.
                ' Editions 5 and 7 use CONVERT style 111, giving yyyy/mm/dd, and the first five
                ' characters of style 108, giving HH:mm. Any other edition leaves ls_strSql as
                ' String.Empty when it is passed to FillStatement.
                ll_Query = modLogin.lg_Edition
                Select Case ll_Query
                    Case 1, 3, 4, 6
                        ls_strSql = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [Next Followup Date],  format(Enquiry.enqNextFupTime,'HH:mm') AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks] " & _
                            "FROM(Enquiry) " & _
                            "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID=" & wl_EmpID & " ORDER by Enquiry.EnqId"

                    Case 5, 7
                        ls_strSql = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], convert(varchar,Enquiry.enqNextFupDate,111) AS [Next Followup Date],  substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID=" & wl_EmpID & " ORDER by Enquiry.EnqId"

                End Select
                Call clsDataStore.Access.FillStatement(ls_strSql, odtRet)
                ls_strSql = Nothing

            ElseIf wl_TeamID <> 0 Then

                ' A team's enquiries are the union of those owned by employees listed for the team
                ' in TeamEmployee and those owned by the empID held in Team. UNION drops rows
                ' duplicated between the two. The inner aliases have no spaces, so the outer
                ' select can sort by EnquiryNo and rename columns to the headings the grid
                ' expects.
                ll_Query = modLogin.lg_Edition
                Select Case ll_Query
                    Case 1, 3, 4, 6
                        ls_strSql = "SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM ( " & _
                            "SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate],  format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") " & _
                            "UNION  " & _
                            "SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate],  format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                            ") ORDER BY EnquiryNo"

                    ' Same union as above, written with the CONVERT-based date and time formatting
                    ' used for editions 5 and 7.
                    Case 5, 7
                        ls_strSql = "SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM ( " & _
                            "SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], convert(varchar,Enquiry.enqNextFupDate,111) AS [NextFollowupDate],  substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") " & _
                            "UNION  " & _
                            "SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], convert(varchar,Enquiry.enqNextFupDate,111) AS [NextFollowupDate],  substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                            ") ORDER BY EnquiryNo"

                End Select

                Call clsDataStore.Access.FillStatement(ls_strSql, odtRet)
                ls_strSql = Nothing


            End If
            ' The grid is rebound on every fill, so a node with no open enquiries empties it; the
            ' columns are styled only when rows come back.
            Me.grdEnquiry.DataSource = odtRet
            ' Columns are addressed by position, so the SELECT lists of every branch must keep the
            ' order Enquiry No, Customer, date, time, remarks. grdEnquiry_CellClick also relies on
            ' Enquiry No staying in column 0.
            If odtRet.Rows.Count > 0 Then

                ' Every column is made read-only so clicks only select a row for wp_Retrieve and
                ' never edit the bound table.
                With Me.grdEnquiry
                    .Columns(0).HeaderText = "Enquiry No"
                    .Columns(0).ReadOnly = True
                    .Columns(0).Resizable = DataGridViewTriState.True
                    .Columns(0).Width = 90
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns(1).HeaderText = "Customer"
                    .Columns(1).ReadOnly = True
                    .Columns(1).Resizable = DataGridViewTriState.True
                    .Columns(1).Width = 300
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns(2).HeaderText = "Next Followup Date"
                    .Columns(2).ReadOnly = True
                    .Columns(2).Resizable = DataGridViewTriState.True
                    .Columns(2).Width = 130
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns(3).HeaderText = "Next Followup Time"
                    .Columns(3).ReadOnly = True
                    .Columns(3).Resizable = DataGridViewTriState.True
                    .Columns(3).Width = 130
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns(4).HeaderText = "Next Followup Remarks"
                    .Columns(4).ReadOnly = True
                    .Columns(4).Resizable = DataGridViewTriState.True
                    .Columns(4).Width = 190
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


#End Region

End Class
