Imports System.IO

''' <summary>My › Follow Up: follow-ups, attachments and the next follow-up columns.</summary>
<Collection("Program")>
Public Class FollowUpTests

    ''' <summary>
    ''' The program under test, passed to the constructor and kept for every test in this class;
    ''' tests reach screens and create leads only through it, so leads, settings and open screens
    ''' left by one test remain for the next in the "Program" collection.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    ''' <summary>Clicks the lead's row in the Follow Up list (which shows it in the panes); False if it is not listed.</summary>
    Private Shared Function wf_Pick(ByVal Screen As SalesTracker.frmFollowUp, ByVal ID As Long) As Boolean
        ' ClickRow returns the index of the row it clicked, or a negative number when no row's
        ' "Lead No" equals ID, so ">= 0" gives the Boolean; the click is what loads the lead into
        ' the panes, so the follow-up menus used after it act on that lead.
        Return BehindLicence.ClickRow(Screen.grdEnquiry, "Lead No", ID, True) >= 0
    End Function

    ''' <summary>
    ''' Returns the first cell of the first row as a Long; callers use it for COUNT(*) and also for
    ''' MAX(tID) and MAX(enqID), where an aggregate always yields one row but comes back as DBNull
    ''' over no rows, which CLng rejects.
    ''' </summary>
    Private Shared Function wf_Count(ByVal Sql As String, ByVal ID As Long) As Long
        Return CLng(SalesTracker.clsDataStore.Access.FillStatement_Param(Sql, ID).Rows(0)(0))
    End Function

    <Fact>
    Public Sub FollowUpsLandOnTheLeadThePanesShow()
        ' A second lead keeps the list from holding this lead alone, so picking by Lead No has
        ' more than one row to choose between.
        Dim ll_ID = wo_App.NewLead("FuTestsAlpha")
        wo_App.NewLead("FuTestsBravo")
        Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        ' Show All lists the lead whatever its next follow-up date, so the first pick cannot miss
        ' a lead created a moment ago.
        lo_FollowUp.ChkShowAll.Checked = True
        Assert.True(wf_Pick(lo_FollowUp, ll_ID))
        ' OnDialog is cleared in Finally so a handler left from a failed step cannot answer the
        ' dialogs of later tests.
        Try
            ' The handler is registered before the click because the click opens the dialog
            ' modally and only returns once the handler has filled in the date and pressed Save.
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d) d.dtpNextFupDate.Value = Today, Function(d) d.btnSave)
            lo_FollowUp.btnFollowupAdd.PerformClick()
            ' Due today, and with Show All ticked, the lead stays listed.
            Assert.Contains(lo_FollowUp.grdEnquiry.Rows.Cast(Of DataGridViewRow)(), Function(r) CLng(r.Cells("Lead No").Value) = ll_ID)
            ' Due only next week, the lead leaves the due list; a further follow-up still goes to the lead shown.
            lo_FollowUp.ChkShowAll.Checked = False
            ' Unticking Show All reloads the list, so the lead is picked again; being due today it
            ' is still listed.
            Assert.True(wf_Pick(lo_FollowUp, ll_ID))
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d) d.dtpNextFupDate.Value = Today.AddDays(7), Function(d) d.btnSave)
            ' The same handler answers this dialog too, now with the next follow-up a week ahead,
            ' which takes the lead out of the due list.
            lo_FollowUp.tsmAddFollowupDetail.PerformClick()
            Assert.DoesNotContain(lo_FollowUp.grdEnquiry.Rows.Cast(Of DataGridViewRow)(), Function(r) CLng(r.Cells("Lead No").Value) = ll_ID)
            ' The lead is no longer in the grid but still in the panes, and this third follow-up
            ' must still be stored on it.
            lo_FollowUp.tsmAddFollowupDetail.PerformClick()
        Finally
            BehindLicence.OnDialog = Nothing
        End Try
        ' The panes still name the lead after it left the list.
        Assert.Equal(CStr(ll_ID), lo_FollowUp.txtEnquiryNo.Text)
        ' One follow-up from btnFollowupAdd plus two from tsmAddFollowupDetail gives 3.
        Assert.Equal(3L, wf_Count("SELECT COUNT(*) FROM Followup WHERE enqID = @p0", ll_ID))
    End Sub

    <Fact>
    Public Sub AttachmentIsAddedWhenTheControlPanelHasItOn()
        ' A fresh folder per run, so the copied file cannot come from an earlier run; the ST_DMS
        ' folder inside it is where the program puts attachments (checked at the end).
        Dim ls_Root As String = Path.Combine(Path.GetTempPath(), "fu-dms-" & Guid.NewGuid().ToString("N"))
        Dim ls_File As String = Path.Combine(ls_Root, "fu-offer.txt")
        Directory.CreateDirectory(Path.Combine(ls_Root, "ST_DMS"))
        File.WriteAllText(ls_File, "offer")
        Dim ll_ID = wo_App.NewLead("FuTestsAttach")
        ' Settings row 2 is switched on and pointed at the folder before the screen opens, since
        ' the screen's attachment tab and menu item depend on it.
        SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = @p0, sscYesNo1 = 1, sscNumber1 = 10, sscNumber2 = 100, sscNumber3 = 0 WHERE sscID = 2", ls_Root)
        Try
            Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
            ' Visible only because the setting above is on.
            Assert.True(lo_FollowUp.utcFollowup.Tabs("FUAttachment").Visible)
            Assert.True(lo_FollowUp.AddAttachmentToolStripMenuItem.Available)
            Assert.True(wf_Pick(lo_FollowUp, ll_ID))
            ' The file name is typed into the box rather than chosen through a browse dialog.
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupAttacment)(Sub(d) d.txtFileName.Text = ls_File, Function(d) d.btnSave)
            lo_FollowUp.AddAttachmentToolStripMenuItem.PerformClick()
            ' The row holds the bare file name, not the full path typed into the dialog.
            Assert.Equal(1L, wf_Count("SELECT COUNT(*) FROM EnquiryAttachment WHERE eaFileName = 'fu-offer.txt' AND enqID = @p0", ll_ID))
            Assert.Equal("offer", File.ReadAllText(Path.Combine(ls_Root, "ST_DMS", "Enquiry", CStr(ll_ID), "fu-offer.txt")))
        Finally
            BehindLicence.OnDialog = Nothing
            ' The setting is turned off again so the attachment tab and menu stay hidden for other
            ' tests; only the text and the switch are reset.
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = '', sscYesNo1 = 0 WHERE sscID = 2")
            ' The True argument deletes the folder and everything copied into it.
            Directory.Delete(ls_Root, True)
        End Try
    End Sub

    <Fact>
    Public Sub ShowMoreDetailsShowsTheNextFollowUpColumns()
        Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        ' Show More Details must reveal the next follow-up date, time and remarks and the
        ' employee, while IsDeleted stays hidden.
        lo_FollowUp.chkShowNextDetail.Checked = True
        Dim lo_Columns = lo_FollowUp.grdFollowUp.Columns
        ' The columns are compared as one array, so a failure shows all five states at once.
        Assert.Equal({True, True, True, True, False}, {lo_Columns("fupNextDate").Visible, lo_Columns("fupNextTime").Visible, lo_Columns("fupNextRemarks").Visible, lo_Columns("empName").Visible, lo_Columns("IsDeleted").Visible})
    End Sub

    <Fact>
    Public Sub DeletingALinkAsksNothingElse()
        ' A unique temporary file to link to.
        Dim ls_File As String = Path.Combine(Path.GetTempPath(), "fu-link-" & Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllText(ls_File, "link")
        Dim ll_ID = wo_App.NewLead("FuTestsLink")
        Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        Assert.True(wf_Pick(lo_FollowUp, ll_ID))
        Try
            ' The link dialog takes the typed file name and saves the link.
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupLink)(Sub(d) d.txtFileName.Text = ls_File, Function(d) d.btnSave)
            lo_FollowUp.tsmAddLinkFile.PerformClick()
        Finally
            BehindLicence.OnDialog = Nothing
            ' The file is removed right after the link is saved; the link row still counts 1
            ' below.
            File.Delete(ls_File)
        End Try
        Assert.Equal(1L, wf_Count("SELECT COUNT(*) FROM EnquiryLink WHERE enqID = @p0", ll_ID))
        ' Cleared so only messages raised by the delete are checked.
        BehindLicence.Messages.Clear()
        Dim lo_Grid As DataGridView = lo_FollowUp.grdFollowupLink
        ' A DataGridView does not accept a hidden cell as its current cell, so the first visible
        ' cell of the only link row is chosen.
        lo_Grid.CurrentCell = lo_Grid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        ' The link row is deleted with no confirmation or message, which the assertions after it
        ' check.
        lo_FollowUp.tsmDeleteLinkFile.PerformClick()
        Assert.Equal(0L, wf_Count("SELECT COUNT(*) FROM EnquiryLink WHERE enqID = @p0", ll_ID))
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub TeamShowAllListsTheTeamsLeadsDueLater()
        ' The My screen is only opened here; lo_FollowUp is set to the Team Manager screen below.
        Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        ' "!" sorts first, so Team Manager opens on this team.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Team(tName,empID,tIsActive) VALUES('!FuTests Team',@p0,1)", SalesTracker.gl_EmpID)
        ' The newest team of the current user is the one just inserted.
        Dim ll_Team As Long = wf_Count("SELECT MAX(tID) FROM Team WHERE empID = @p0", SalesTracker.gl_EmpID)
        ' The lead is inserted straight into Enquiry for the team, with its next follow-up a week
        ' ahead so it is not yet due; @p0 fills both the date and the time column.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Enquiry(enqDate,enqTime,cusID,enqName,empID,tID,enqStatus_syscID,enqNextFupDate) VALUES(@p0,@p0,0,'FuTestsLater',@p1,@p2,0,@p3)", Today, SalesTracker.gl_EmpID, ll_Team, Today.AddDays(7))
        Dim ll_ID As Long = wf_Count("SELECT MAX(enqID) FROM Enquiry WHERE tID = @p0", ll_Team)
        Try
            ' Opened after the team exists so the screen loads it as its first team.
            lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_Team, "Team Manager", "Follow Up")
            ' Cleared so that any message raised while toggling Show All fails the test.
            BehindLicence.Messages.Clear()
            ' Not yet due, the lead is not listed.
            Assert.False(wf_Pick(lo_FollowUp, ll_ID))
            lo_FollowUp.ChkShowAll.Checked = True
            ' Show All adds leads due later.
            Assert.True(wf_Pick(lo_FollowUp, ll_ID))
            lo_FollowUp.ChkShowAll.Checked = False
            ' Unticked again, the list goes back to due leads only.
            Assert.False(wf_Pick(lo_FollowUp, ll_ID))
            Assert.Empty(BehindLicence.Messages)
        Finally
            ' Other tests' Team Manager screens open on their own first team again.
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Team SET tIsActive = 0 WHERE tID = @p0", ll_Team)
        End Try
    End Sub

    <Fact>
    Public Sub EditShowsTheFollowUpsRemindBefore()
        Dim ll_ID = wo_App.NewLead("FuTestsRemind")
        Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        ' Show All lists the new lead whatever its date.
        lo_FollowUp.ChkShowAll.Checked = True
        Assert.True(wf_Pick(lo_FollowUp, ll_ID))
        Dim ls_Shown As String = ""
        Try
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d)
                                                                 d.dtpNextFupDate.Value = Today.AddDays(7)
                                                                 d.chkRemindme.Checked = True
                                                                 ' FindStringExact gives -1 when the text is not an
                                                                 ' item, which would leave nothing selected and the
                                                                 ' check below failing.
                                                                 d.cboRemindBefore.SelectedIndex = d.cboRemindBefore.FindStringExact("10 Min.")
                                                             End Sub, Function(d) d.btnSave)
            lo_FollowUp.tsmAddFollowupDetail.PerformClick()
            ' Row 0 is the lead's only follow-up, and the cell chosen must be visible for the grid
            ' to accept it.
            lo_FollowUp.grdFollowUp.CurrentCell = lo_FollowUp.grdFollowUp.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
            ' This handler replaces the previous one: it records what Remind Before shows as the
            ' edit dialog opens, then saves unchanged.
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d) ls_Shown = d.cboRemindBefore.Text, Function(d) d.btnSave)
            lo_FollowUp.tsmEditFollowupDetail.PerformClick()
        Finally
            BehindLicence.OnDialog = Nothing
        End Try
        ' Checked after OnDialog is cleared so a failure here leaves no handler behind.
        Assert.Equal("10 Min.", ls_Shown)
    End Sub

    <Fact>
    Public Sub RemarksWithAnApostropheStayAsTyped()
        Dim ll_ID = wo_App.NewLead("FuTestsApostrophe")
        Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        lo_FollowUp.ChkShowAll.Checked = True
        Assert.True(wf_Pick(lo_FollowUp, ll_ID))
        ' Reads the remarks of the lead's first follow-up; Cast(Of String) fails if either column
        ' is NULL.
        Dim lf_Stored = Function() SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT fupRemarks, fupNextRemarks FROM Followup WHERE enqID = @p0", ll_ID).Rows(0).ItemArray.Cast(Of String)().ToArray()
        Try
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d)
                                                                 d.dtpNextFupDate.Value = Today
                                                                 ' Both remarks hold an apostrophe, the quote mark
                                                                 ' that SQL string literals must double.
                                                                 d.txtFupRemarks.Text = "Client's offer"
                                                                 d.txtNextFupRemarks.Text = "Ann's call"
                                                             End Sub, Function(d) d.btnSave)
            lo_FollowUp.tsmAddFollowupDetail.PerformClick()
            Dim lo_Row As DataGridViewRow = lo_FollowUp.grdFollowUp.Rows(0)
            ' The follow-up grid shows the remarks exactly as typed.
            Assert.Equal({"Client's offer", "Ann's call"}, {CStr(lo_Row.Cells("fupRemarks").Value), CStr(lo_Row.Cells("fupNextRemarks").Value)})
            ' The lead list's "Followup Details" column carries the remarks of the follow-up just
            ' saved.
            Assert.Equal("Client's offer", CStr(lo_FollowUp.grdEnquiry.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(r.Cells("Lead No").Value) = ll_ID).Cells("Followup Details").Value))
            ' The stored text is checked as well as the shown text.
            Assert.Equal({"Client's offer", "Ann's call"}, lf_Stored())
            ' Saved again unchanged, the remarks stay as typed.
            BehindLicence.ClickRow(lo_FollowUp.grdFollowUp, lo_Row)
            ' Only the date is set; both remarks are saved as the dialog loaded them.
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d) d.dtpNextFupDate.Value = Today, Function(d) d.btnSave)
            lo_FollowUp.tsmEditFollowupDetail.PerformClick()
        Finally
            BehindLicence.OnDialog = Nothing
        End Try
        ' After the unchanged save the stored remarks still hold one apostrophe each.
        Assert.Equal({"Client's offer", "Ann's call"}, lf_Stored())
    End Sub

    ''' <summary>The lead's reminder as stored: Remind me, Remind Before and Remind On (Nothing when NULL).</summary>
    Private Shared Function wf_Reminder(ByVal ID As Long) As Object()
        ' Rows(0) assumes the lead exists; the three columns are returned in this order.
        Dim lo_Row As DataRow = SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT enqIsReminderNeeded, enqRemindBefore_syscID, enqRemindOn FROM Enquiry WHERE enqID = @p0", ID).Rows(0)
        ' CObj makes If return Object; with Nothing and a Date as its branches, If would type as
        ' Date and turn NULL into the default date instead of Nothing.
        Return {CBool(lo_Row(0)), CLng(lo_Row(1)), If(IsDBNull(lo_Row(2)), Nothing, CObj(CDate(lo_Row(2))))}
    End Function

    <Fact>
    Public Sub EditStoresTheRemindMeAndTheReminderComesUpAtItsTime()
        Dim ll_ID = wo_App.NewLead("FuTestsRemindEdit")
        Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        lo_FollowUp.ChkShowAll.Checked = True
        Assert.True(wf_Pick(lo_FollowUp, ll_ID))
        ' Each edit adds three values: whether Remind me is visible, whether it is ticked, and
        ' Remind Before's text, all as the dialog opens.
        Dim lo_Shown As New List(Of Object)
        ' The lead's only follow-up edited: what the dialog shows as it opens is kept, then Remind
        ' me, Remind Before and the next follow-up (today, at At) are set and saved.
        Dim lp_Edit = Sub(ByVal Remind As Boolean, ByVal Before As String, ByVal At As Date)
                          ' The handler is set before the Edit click below, since that click waits
                          ' on the modal dialog.
                          BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(
                              Sub(d)
                                  ' Recorded before anything is changed, so these show what was
                                  ' stored by the previous save.
                                  lo_Shown.AddRange({d.chkRemindme.Visible, d.chkRemindme.Checked, d.cboRemindBefore.Text})
                                  ' Date and time are set in separate pickers; At supplies both.
                                  d.dtpNextFupDate.Value = At.Date
                                  d.dtpNextFupTime.Value = At
                                  d.chkRemindme.Checked = Remind
                                  If Remind Then BehindLicence.Pick(d.cboRemindBefore, Before)
                              End Sub, Function(d) d.btnSave)
                          ' Row 0 is the lead's only follow-up.
                          BehindLicence.ClickRow(lo_FollowUp.grdFollowUp, lo_FollowUp.grdFollowUp.Rows(0))
                          lo_FollowUp.tsmEditFollowupDetail.PerformClick()
                      End Sub
        ' Returns the lead's row from the reminder window, or Nothing when it is not listed.
        Dim lf_Listed = Function() As DataRow
                            ' Any window still open is closed first so the menu opens it afresh
                            ' and it reloads its list.
                            SalesTracker.ObjFrmReminder?.Close()
                            BehindLicence.MenuTool("My", "Reminder").PerformClick()
                            Dim lo_Rows = CType(SalesTracker.ObjFrmReminder.grdReminder.DataSource, DataTable).Rows.Cast(Of DataRow)()
                            Dim lo_Lead As DataRow = lo_Rows.FirstOrDefault(Function(r) CLng(r("enqID")) = ll_ID)
                            ' Closed again so the next call also reloads.
                            SalesTracker.ObjFrmReminder.Close()
                            Return lo_Lead
                        End Function
        ' Minutes only, as the dialog stores the reminder.
        Dim ld_Now As Date = Now.Date.AddHours(Now.Hour).AddMinutes(Now.Minute)
        ' Cleared so the final check sees only the four saves of this test.
        BehindLicence.Messages.Clear()
        Try
            ' A plain follow-up with no reminder.
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d) d.dtpNextFupDate.Value = Today, Function(d) d.btnSave)
            lo_FollowUp.tsmAddFollowupDetail.PerformClick()
            ' No reminder stored: False, 0 and a NULL Remind On.
            Assert.Equal({False, 0L, Nothing}, wf_Reminder(ll_ID))
            ' Ticked on edit, "On Time" two minutes ahead: stored, and the reminder timer set for it.
            SalesTracker.ow_Main.tmrReminder.Interval = 7200000
            ' For example, with ld_Now at 14:37 the follow-up is at 14:39.
            lp_Edit(True, "On Time", ld_Now.AddMinutes(2))
            ' "On Time" is stored as 8, and Remind On equals the follow-up time itself.
            Assert.Equal({True, 8L, CObj(ld_Now.AddMinutes(2))}, wf_Reminder(ll_ID))
            Assert.True(SalesTracker.ow_Main.tmrReminder.Enabled)
            ' The timer must fire within three minutes (180,000 ms) for a reminder due two minutes
            ' ahead.
            Assert.InRange(SalesTracker.ow_Main.tmrReminder.Interval, 1, 180000)
            ' Another time and "5 Min.": the reminder, now due, is listed by the reminder window.
            lp_Edit(True, "5 Min.", ld_Now.AddMinutes(3))
            ' "5 Min." is stored as 4, and Remind On is the follow-up time minus five minutes.
            Assert.Equal({True, 4L, CObj(ld_Now.AddMinutes(-2))}, wf_Reminder(ll_ID))
            ' The reminder window lists the lead with the stored time.
            Assert.Equal(ld_Now.AddMinutes(-2), CDate(lf_Listed()("enqRemindOn")))
            ' Unticked: no reminder left, and the window no longer lists the lead.
            lp_Edit(False, "", ld_Now.AddMinutes(3))
            ' Unticked, the lead goes back to False, 0 and NULL.
            Assert.Equal({False, 0L, Nothing}, wf_Reminder(ll_ID))
            Assert.Null(lf_Listed())
        Finally
            BehindLicence.OnDialog = Nothing
        End Try
        ' Each edit opened on what was stored before it.
        Assert.Equal({True, False, "", True, True, "On Time", True, True, "5 Min."}, lo_Shown)
        ' One add and three edits each report "Followup Saved".
        Assert.Equal(Enumerable.Repeat("Followup Saved", 4), BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub AttachmentSIsSentToTheFtpServer()
        Using lo_Messaging As New MessagingHost
            ' The file to send is kept in the messaging host's folder.
            Dim ls_File As String = Path.Combine(lo_Messaging.Folder, "fu-ftp.txt")
            File.WriteAllText(ls_File, "ftp offer")
            Dim ll_ID = wo_App.NewLead("FuTestsFtp")
            ' The settings row id comes from the program's own enumeration rather than a literal.
            Dim ll_Setting As Integer = SalesTracker.clsApp.eSettings.Attachment_S
            ' The row is pointed at the host's FTP port (Ports(2)), with user "fu" and the
            ' password in the encrypted form the program reads; the switch and limits are set with
            ' it.
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = @p0, sscText2 = 'fu', sscText3 = @p1, sscYesNo1 = 1, sscNumber1 = 10, sscNumber2 = 100, sscNumber3 = 0 WHERE sscID = @p2", "ftp://127.0.0.1:" & lo_Messaging.Ports(2), SalesTracker.ClsEncryptDecrypt.Encrypt("fu"), ll_Setting)
            Try
                Dim lo_FollowUp = wo_App.Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
                Assert.True(wf_Pick(lo_FollowUp, ll_ID))
                BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupAttacment)(Sub(d) d.txtFileName.Text = ls_File, Function(d) d.btnSave)
                ' tsmiAddFile is the server attachment item, not the local attachment menu.
                lo_FollowUp.tsmiAddFile.PerformClick()
            Finally
                BehindLicence.OnDialog = Nothing
                ' Only the switch is turned off, so other tests do not send to the server.
                SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscYesNo1 = 0 WHERE sscID = @p0", ll_Setting)
            End Try
            ' Checked inside the Using block, before the host is disposed; the upload lands under
            ' ftp\ST_DMS\Enquiry\<lead number> in the host's folder.
            Assert.Equal("ftp offer", File.ReadAllText(Path.Combine(lo_Messaging.Folder, "ftp", "ST_DMS", "Enquiry", CStr(ll_ID), "fu-ftp.txt")))
            ' The upload is recorded in EnquiryFTP under the bare file name.
            Assert.Equal(1L, wf_Count("SELECT COUNT(*) FROM EnquiryFTP WHERE efFileName = 'fu-ftp.txt' AND enqID = @p0", ll_ID))
        End Using
    End Sub

End Class
