' Deletes follow-ups and attachments of the open lead, prints the selected quotation and opens the
' quotation window for the lead's calling context. A follow-up delete removes the row from the
' database and the local table, then rebuilds the Enquiry row's next follow-up and reminder fields
' from the highest remaining fupID and copies them into the shared ObjectForm.dt_followup list.
' The quotation report takes its letterhead either from a team row (wp_Set_ReportTitle_Team) or
' from the company fields pRtName..pRtTaxNo that wp_SetReportTitle loads. The menu handlers wrap
' these routines with a wait cursor and message boxes, and in edition 5 they call wp_TotalCount
' after a change.
Imports PririLio
Imports PririLio.Common
Imports Infragistics.Win
Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Data
Imports Infragistics.Win.UltraWinGrid
Imports ZipHelper
Imports Infragistics.UltraChart.Core.Primitives
Imports CrystalDecisions.ReportSource
Imports System.IO


Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Local copies of the lead's grid data; the delete routines look up rows with Rows.Find, which
    ''' works only when a table has a primary key on its ID column.
    ''' </summary>
    Public wodt_FollowUpDetail As New DataTable
    Dim wodt_FollowUpAttachment As New DataTable
    Dim wodt_FollowupFTP As New DataTable
    Dim wodt_FollowupLink As New DataTable
    Dim wodt_ProductDetail As New DataTable
    Dim wodt_Quotation As New DataTable
    Dim wodt_ContactDetail As New DataTable

    Private Sub wp_DeleteFollowupDetail()
        Dim lo_Datarow As DataRow
        Dim lo_DuplicateDatarow As DataRow
        Dim lb_FirstFollowup As Boolean
        Dim ll_Search As Long
        Dim ll_fupID As Long
        Dim ll_ReminderSysc As Long

        Dim lo_Cell As Object
        Dim ls_Date As String
        Dim ls_Time As String
        Dim ls_Remarks As String
        Dim ll_MaxFupid As Long
        Dim ls_ReminderDate As String

        Dim ls_Sql As String
        Dim ll_Pos As Long


        Try

            ' The follow-up to delete is the grid's current row; its fupID is the key for both the
            ' local table and the Followup table.
            ll_fupID = CLng(Me.grdFollowUp.CurrentRow.Cells("fupID").Value)
            lo_Datarow = wodt_FollowUpDetail.Rows.Find(ll_fupID)
            ' The database row is deleted before the local row is removed, because the local row
            ' still supplies the key here.
            clsDataStore.Access.DeleteStatement("DELETE FROM Followup WHERE fupID = " & lo_Datarow.Item("fupID"))

            wodt_FollowUpDetail.Rows.Remove(lo_Datarow)

            ls_Date = ""
            ls_Time = ""
            ls_Remarks = ""

            'Update EnquiryTable for NextFuDate,nextFuTime,NextFupRemarks
            lo_Cell = clsDataStore.Access.GetSingleValue("SELECT MAX(fupID) From FollowUp WHERE enqID=" & wl_enqID)
            If IsDBNull(lo_Cell) = True Then
                ll_MaxFupid = 0
            Else
                ll_MaxFupid = CLng(lo_Cell)
            End If


            ' Three cases: nothing left (0) clears the Enquiry follow-up fields; a maximum below
            ' the deleted id means the newest follow-up was deleted, so the next newest one
            ' supplies the values; otherwise an older follow-up was deleted and Enquiry is not
            ' changed. Example: ids 3, 5, 8; deleting 8 gives max 5 < 8, so row 5 is copied;
            ' deleting 5 gives max 8, so nothing is updated.
            If ll_MaxFupid = 0 Then
                ' These "NULL" strings go into the SQL without quotes, so the columns become SQL
                ' NULL, and the reminder flag is cleared.
                ls_Date = "NULL"
                ls_Time = "NULL"
                ls_Remarks = ""
                'Boolean Reminder Due 
                lb_FirstFollowup = False 'To Avoid Update Reminder Details
                ll_ReminderSysc = 0
                ls_ReminderDate = "NULL"


                ls_Sql = "UPDATE Enquiry SET " & _
                         " enqIsReminderNeeded =" & ClsValueParser.BooleanValue(lb_FirstFollowup) & "," & _
                         "enqRemindBefore_syscID=" & ll_ReminderSysc & "," & _
                         "enqRemindOn=" & ls_ReminderDate & "," & _
                         "enqNextFupDate=" & ls_Date & "," & _
                         "enqNextFupTime=" & ls_Time & "," & _
                         "enqNextFupRemarks='" & ls_Remarks & "'" & _
                         " WHERE enqID=" & wl_enqID

                clsDataStore.Access.UpdateStatement(ls_Sql)

            ElseIf ll_MaxFupid < ll_fupID Then
                ' The row with the new highest id is read from the local follow-up table, so it
                ' must be loaded there.
                lo_DuplicateDatarow = wodt_FollowUpDetail.Rows.Find(ll_MaxFupid)
                ll_Pos = wodt_FollowUpDetail.Rows.IndexOf(lo_DuplicateDatarow)


                ls_Date = Format(lo_DuplicateDatarow.Item("fupnextdate"), "yyyy/MM/dd")
                ' The time is reduced to a short time and then reformatted as 24-hour HH:mm, so
                ' 2:30 PM is written as '14:30'.
                ls_Time = FormatDateTime(CDate(lo_DuplicateDatarow.Item("fupNextTime")), DateFormat.ShortTime)
                ls_Time = Format(CDate(ls_Time), "HH:mm")
                ls_Remarks = lo_DuplicateDatarow.Item("fupRemarks")
                ' The reminder settings come from this follow-up row and are written back to the
                ' Enquiry columns of the same name.
                lb_FirstFollowup = lo_DuplicateDatarow.Item("enqIsReminderNeeded")
                ll_ReminderSysc = lo_DuplicateDatarow.Item("enqRemindBefore_syscID")
                ' The reminder date is either an unquoted Null or a quoted 'yyyy-MM-dd' date
                ' followed by the short time.
                If IsDBNull(lo_DuplicateDatarow.Item("enqRemindOn")) = True Then
                    ls_ReminderDate = "Null"
                Else
                    ls_ReminderDate = "'" & Format(lo_DuplicateDatarow.Item("enqRemindOn"), "yyyy-MM-dd") & " " & FormatDateTime(CDate(lo_DuplicateDatarow.Item("enqRemindOn")), DateFormat.ShortTime) & "'"
                End If


                'Update Enquiry Table With Reminder Details 
                ls_Sql = "UPDATE Enquiry SET " & _
                        " enqIsReminderNeeded =" & ClsValueParser.BooleanValue(lb_FirstFollowup) & "," & _
                        "enqRemindBefore_syscID=" & ll_ReminderSysc & "," & _
                        "enqRemindOn=" & ls_ReminderDate & "," & _
                        "enqNextFupDate='" & ls_Date & "' " & _
                        ",enqNextFupTime='" & ls_Time & "' " & _
                        ",enqNextFupRemarks='" & Replace(ls_Remarks, "'", "''") & "'" & _
                        " WHERE enqID=" & wl_enqID
                clsDataStore.Access.UpdateStatement(ls_Sql)

            End If


            'UPDATE BASFOLLOWUP IF THE FOLLWOUP OF WL_ENQID IS AVAILABLE 
            With ObjectForm.dt_followup
                ' The key on "Lead No" is set on every call so that Rows.Find(wl_enqID) can search
                ' the shared follow-up list.
                .PrimaryKey = New DataColumn() {ObjectForm.dt_followup.Columns("Lead No")}
            End With
            lo_Datarow = ObjectForm.dt_followup.Rows.Find(wl_enqID)
            ll_Search = ObjectForm.dt_followup.Rows.IndexOf(lo_Datarow)

            ' IndexOf returns -1 when Find found no row, so the shared list is updated only when
            ' this lead appears in it.
            If ll_Search <> -1 Then

                'If search is 0 Then its first follupid
                If ll_MaxFupid = 0 Then
                    ' With no follow-ups left, the due date and time become DBNull and the details
                    ' become empty. When an older follow-up was deleted, neither branch runs and
                    ' the row stays as it was.
                    With ObjectForm.dt_followup
                        .Rows(ll_Search)("Lead No") = wl_enqID
                        .Rows(ll_Search)("Followup Due Date") = DBNull.Value
                        .Rows(ll_Search)("Next Followup Time") = DBNull.Value
                        .Rows(ll_Search)("Followup Details") = ls_Remarks
                    End With

                ElseIf ll_MaxFupid < ll_fupID Then
                    With ObjectForm.dt_followup
                        .Rows(ll_Search)("Lead No") = wl_enqID
                        .Rows(ll_Search)("Followup Due Date") = ls_Date
                        .Rows(ll_Search)("Next Followup Time") = ls_Time
                        .Rows(ll_Search)("Followup Details") = ls_Remarks
                    End With
                End If
            End If

            MsgBox("Followup Deleted", MsgBoxStyle.Information, "SalesTracker")


            ' In edition 5 the counts are recalculated after the delete.
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The follow-up is deleted only after wf_Isvalid passes and the user confirms.
    ''' </summary>
    Private Sub tsmDeleteFollowupDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDeleteFollowupDetail.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() = True Then
                If MessageBox.Show("Do you wish to delete selected Followup ?", "Delete Followup", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    wp_DeleteFollowupDetail()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Returns False for an empty follow-up grid, sets an error on the grid and switches to the
    ''' follow-up details tab so the user sees why.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean

        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.grdFollowUp.RowCount = 0 Then
                MsgBox("Please Select an Followup to Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrFollowUp.SetError(Me.grdFollowUp, "No Followup found")
                Me.utcFollowup.Tabs("FUFupDetails").Selected = True
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' wb_IsFTP is set to False before the shared attachment routine runs; the view is skipped when
    ''' the attachment grid has no rows.
    ''' </summary>
    Private Sub tsmViewAttachFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmViewAttachFile.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            wb_IsFTP = False

            If Me.grdAttachment.Rows.Count > 0 Then
                wp_ViewAttachFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' As with view, wb_IsFTP is cleared before adding, and edition 5 recounts afterwards.
    ''' </summary>
    Private Sub tsmAddAttachFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAddAttachFile.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            wb_IsFTP = False
            wp_AddAttachFile()

            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmDeleteAttachFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDeleteAttachFile.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_DeleteAttachFile()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' A quotation counts as selected only when wl_QhID is positive; otherwise an error is set on
    ''' the quotation grid.
    ''' </summary>
    Private Sub tsmQuoView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmQuoView.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If wl_QhID > 0 Then
                wp_GetReport()
            Else
                MsgBox("Please select the Quotation File to view", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrFollowUp.SetError(Me.grdQuotation, "Please select the Quotation File to view")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds a frmReport for the quotation wl_QhID: picks the report file, sets the letterhead,
    ''' filters to one header and shows the report modally.
    ''' </summary>
    Private Sub wp_GetReport()
        Dim ofrmReport As frmReport
        Dim ls_ReportTitle As String = ""
        Dim ls_RtName As String = ""
        Dim ls_RtAddress As String = ""
        Dim ls_RtContact As String = ""
        Dim ls_RtTaxNo As String = ""
        Dim lb_CheckCpReportTitle As Boolean

        Me.Cursor = Cursors.WaitCursor
        ofrmReport = New frmReport
        Try

            ofrmReport.Title = "Quotation"

            ' The report file depends on the edition; in editions 3 and 4, license type 3 picks
            ' the SQL variant and any other type picks the Access variant. Editions 7 and 5 have
            ' only a SQL file, and any other edition leaves ReportName unset.
            Select Case lg_Edition

                Case 3
                    If lg_LicenseType = 3 Then
                        ofrmReport.ReportName = "ST_Std_Quote_SQL.rpt"
                    Else
                        ofrmReport.ReportName = "ST_Std_Quote_Access.rpt"
                    End If

                Case 4
                    If lg_LicenseType = 3 Then
                        ofrmReport.ReportName = "ST_Pro_Quote_SQL.rpt"
                    Else
                        ofrmReport.ReportName = "ST_Pro_Quote_Access.rpt"
                    End If

                Case 7
                    ofrmReport.ReportName = "ST_Pre_Quote_SQL.rpt"

                Case 5
                    ofrmReport.ReportName = "ST_Ent_Quote_SQL.rpt"

            End Select

            ' Edition 5 uses the team letterhead unless no team row exists, in which case it falls
            ' back to the company fields, the same ones the other editions use.
            If lg_Edition = 5 Then
                wp_Set_ReportTitle_Team(ls_RtName, ls_RtAddress, ls_RtContact, ls_RtTaxNo, lb_CheckCpReportTitle)
                If lb_CheckCpReportTitle = False Then
                    ofrmReport.pRtName = ls_RtName
                    ofrmReport.pRtAddress = ls_RtAddress
                    ofrmReport.pRtContact = ls_RtContact
                    ofrmReport.pRtTaxNo = ls_RtTaxNo
                Else
                    ofrmReport.pRtName = pRtName
                    ofrmReport.pRtAddress = pRtAddress
                    ofrmReport.pRtContact = pRtContact
                    ofrmReport.pRtTaxNo = pRtTaxNo
                End If
            Else
                ofrmReport.pRtName = pRtName
                ofrmReport.pRtAddress = pRtAddress
                ofrmReport.pRtContact = pRtContact
                ofrmReport.pRtTaxNo = pRtTaxNo
            End If


            ' The Crystal selection formula restricts the report to the single quotation header,
            ' e.g. {QuotationHeader.qhId}=42.
            ofrmReport.SelectionFormula = "{QuotationHeader.qhId}=" & wl_QhID
            ofrmReport.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' The report form is disposed in Finally, so it is released even when building or
            ' showing it fails.
            ofrmReport.Dispose()
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Returns results through its ByRef parameters. isCheckCpReportTitle becomes True when
    ''' wodt_ReportTitle_Team has no row for wl_teamID, which tells the caller to use the company
    ''' letterhead. The string parameters are then left unchanged.
    ''' </summary>
    Private Sub wp_Set_ReportTitle_Team(ByRef rtName As String, ByRef rtAddress As String, ByRef rtContact As String, ByRef rtTaxNo As String, ByRef isCheckCpReportTitle As Boolean)
        Me.Cursor = Cursors.WaitCursor

        Dim lo_DataRow As DataRow
        Dim ll_Pos As Long

        Try

            ' The key on tID is set before Find, because Find needs a primary key.
            With wodt_ReportTitle_Team
                .PrimaryKey = New DataColumn() {wodt_ReportTitle_Team.Columns("tID")}
            End With

            lo_DataRow = wodt_ReportTitle_Team.Rows.Find(wl_teamID)

            ll_Pos = wodt_ReportTitle_Team.Rows.IndexOf(lo_DataRow)

            If ll_Pos = -1 Then
                isCheckCpReportTitle = True
            ElseIf wodt_ReportTitle_Team.Rows.Count > 0 Then

                ' Each null letterhead column becomes an empty string, so the report never
                ' receives DBNull.
                If IsDBNull(lo_DataRow("tReportName")) = True Then
                    rtName = ""
                Else
                    rtName = lo_DataRow("tReportName")
                End If

                If IsDBNull(lo_DataRow("tReportAddress")) = True Then
                    rtAddress = ""
                Else
                    rtAddress = lo_DataRow("tReportAddress")
                End If

                If IsDBNull(lo_DataRow("tReportContact")) = True Then
                    rtContact = ""
                Else
                    rtContact = lo_DataRow("tReportContact")
                End If

                If IsDBNull(lo_DataRow("tReportTaxNo")) = True Then
                    rtTaxNo = ""
                Else
                    rtTaxNo = lo_DataRow("tReportTaxNo")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the company letterhead into pRtName, pRtAddress, pRtContact and pRtTaxNo from the
    ''' SystemSettingsChild row selected by the ReportTitle setting; sscText1 to sscText4 map to
    ''' name, address, contact and tax number in that order.
    ''' </summary>
    Private Sub wp_SetReportTitle()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_SQL As String
        Dim odt_letterHead As New DataTable

        Try
            ls_SQL = "SELECT sscText1, sscText2, sscText3, sscText4 FROM SystemSettingsChild WHERE sscID = " & clsApp.eSettings.ReportTitle


            odt_letterHead = clsDataStore.Access.FillStatement(ls_SQL)

            ' Only the first row is read; an empty result makes Rows(0) throw, and the Catch
            ' reports it with the fields left as they were.
            If IsDBNull(odt_letterHead.Rows(0).Item("sscText1")) = True Then
                pRtName = ""
            Else
                pRtName = CStr(odt_letterHead.Rows(0).Item("sscText1"))
            End If

            If IsDBNull(odt_letterHead.Rows(0).Item("sscText2")) = True Then
                pRtAddress = ""
            Else
                pRtAddress = CStr(odt_letterHead.Rows(0).Item("sscText2"))
            End If
            If IsDBNull(odt_letterHead.Rows(0).Item("sscText3")) = True Then
                pRtContact = ""
            Else
                pRtContact = CStr(odt_letterHead.Rows(0).Item("sscText3"))
            End If
            If IsDBNull(odt_letterHead.Rows(0).Item("sscText4")) = True Then
                pRtTaxNo = ""
            Else
                pRtTaxNo = CStr(odt_letterHead.Rows(0).Item("sscText4"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Deletes the current attachment in three steps: the EnquiryAttachment row, then the stored
    ''' file through wp_DeleteDMS, then the local row, which still supplies the id and file name
    ''' until the end.
    ''' </summary>
    Private Sub wp_DeleteAttachFile()

        Dim lo_Datarow As DataRow
        Dim ll_eaID As Long

        Try
            ' An empty grid stops here with a message, so CurrentRow is never read.
            If Me.grdAttachment.RowCount = 0 Then

                MsgBox(" Please Select a record to delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Return
            End If

            ll_eaID = CLng(Me.grdAttachment.CurrentRow.Cells("eaID").Value)

            lo_Datarow = wodt_FollowUpAttachment.Rows.Find(ll_eaID)


            clsDataStore.Access.DeleteStatement("DELETE FROM EnquiryAttachment WHERE eaID = " & lo_Datarow.Item("eaID"))
            wp_DeleteDMS(lo_Datarow.Item("eafilename").ToString)

            wodt_FollowUpAttachment.Rows.Remove(lo_Datarow)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub
    ''' <summary>
    ''' Deletes the file stored for this lead (Lead module, wl_enqID) under the given name; errors
    ''' are shown but not rethrown, so wp_DeleteAttachFile still removes the local row.
    ''' </summary>
    Private Sub wp_DeleteDMS(ByVal FileName As String)
        Try
            wo_cpAttachment.DeleteFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The custom toolbar renderer is assigned after InitializeComponent, because the tool strip
    ''' and context menus exist only once it has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ''for toolbar
        Me.TlStrip.Renderer = New ClsToolbarRenderer()
        Me.cmsFTP.Renderer = New ClsToolbarRenderer()
        Me.cmsQuotation.Renderer = New ClsToolbarRenderer()
        Me.ContextMenuAttachment.Renderer = New ClsToolbarRenderer()
        Me.ContextMenuFollowupDetail.Renderer = New ClsToolbarRenderer()
        Me.cmsProduct.Renderer = New ClsToolbarRenderer()
        Me.cmsContacts.Renderer = New ClsToolbarRenderer()
        ''-------------------------------
    End Sub
    ''' <summary>
    ''' Keeps one quotation window per calling context in ObjectForm: creates it as an MDI child of
    ''' ow_Main with the matching CallingMenu when none exists, or else brings the existing one
    ''' forward and maximizes it. A pCallingFrm value other than the four listed does nothing.
    ''' </summary>
    Private Sub tsmQuoAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmQuoAdd.Click
        Try
            Select Case pCallingFrm
                Case "My"
                    If IsNothing(ObjectForm.ObjfrmMy_Quotation) = True Then
                        ObjectForm.ObjfrmMy_Quotation = New frmQuotation
                        ObjectForm.ObjfrmMy_Quotation.MdiParent = ow_Main
                        ObjectForm.ObjfrmMy_Quotation.CallingMenu = frmQuotation.CallingMenuList.My
                        ObjectForm.ObjfrmMy_Quotation.Show()
                    Else
                        ObjectForm.ObjfrmMy_Quotation.Activate()
                        ObjectForm.ObjfrmMy_Quotation.WindowState = FormWindowState.Maximized
                    End If

                Case "Coordinator"
                    If IsNothing(ObjectForm.go_FrmQuotation_Coordinator) = True Then
                        ObjectForm.go_FrmQuotation_Coordinator = New frmQuotation
                        ObjectForm.go_FrmQuotation_Coordinator.MdiParent = ow_Main
                        ObjectForm.go_FrmQuotation_Coordinator.CallingMenu = frmQuotation.CallingMenuList.Coordinator
                        ObjectForm.go_FrmQuotation_Coordinator.Show()
                    Else
                        ObjectForm.go_FrmQuotation_Coordinator.Activate()
                        ObjectForm.go_FrmQuotation_Coordinator.WindowState = FormWindowState.Maximized
                    End If

                Case "Team"
                    If IsNothing(ObjectForm.go_FrmQuotation_Team) = True Then
                        ObjectForm.go_FrmQuotation_Team = New frmQuotation
                        ObjectForm.go_FrmQuotation_Team.MdiParent = ow_Main
                        ObjectForm.go_FrmQuotation_Team.CallingMenu = frmQuotation.CallingMenuList.Team
                        ObjectForm.go_FrmQuotation_Team.Show()
                    Else
                        ObjectForm.go_FrmQuotation_Team.Activate()
                        ObjectForm.go_FrmQuotation_Team.WindowState = FormWindowState.Maximized
                    End If

                Case "Organization"
                    If IsNothing(ObjectForm.ObjfrmOrg_Quotation) = True Then
                        ObjectForm.ObjfrmOrg_Quotation = New frmQuotation
                        ObjectForm.ObjfrmOrg_Quotation.MdiParent = ow_Main
                        ObjectForm.ObjfrmOrg_Quotation.CallingMenu = frmQuotation.CallingMenuList.Organization
                        ObjectForm.ObjfrmOrg_Quotation.Show()
                    Else
                        ObjectForm.ObjfrmOrg_Quotation.Activate()
                        ObjectForm.ObjfrmOrg_Quotation.WindowState = FormWindowState.Maximized
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
