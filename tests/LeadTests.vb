''' <summary>Leads, Follow Up, Closure and the lead detail view, opened from the main menu in their scopes.</summary>
<Collection("Program")>
Public Class LeadTests

    ''' <summary>
    ''' The program under test, shared with the other classes of the "Program" collection, so leads,
    ''' settings and the logged-in user carry over between tests.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    ''' <summary>The screen opened afresh with the menu tool at Path, without an error.</summary>
    Private Function wf_Open(Of T As Form)(ByVal Screen As Func(Of T), ByVal ParamArray Path() As String) As T
        ' Cleared first so that only messages raised while the screen opens are counted.
        BehindLicence.Messages.Clear()
        Dim lo_Screen As T = wo_App.Open(Screen, Path)
        ' Any message while opening, such as an error box, fails the test.
        Assert.Empty(BehindLicence.Messages)
        Return lo_Screen
    End Function

    Private Shared Function wf_Value(ByVal Sql As String) As String
        ' The value is compared as text, so counts come back as strings such as "0"; a NULL value
        ' cannot be turned into a string here.
        Return CStr(SalesTracker.clsDataStore.Access.GetSingleValue(Sql))
    End Function

    ''' <summary>Control Panel › Attachment set to a new folder holding ST_DMS, with a disk quota; returns the folder.</summary>
    Private Function wf_Attachment() As String
        ' A new folder per call; the program expects an ST_DMS folder inside the chosen path.
        Dim ls_Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "LeadTests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(ls_Folder, "ST_DMS"))
        ' The setting is made through the Control Panel screen itself, so its Verify and Save
        ' logic is exercised, not just an SQL update.
        Dim lo_Cp = wf_Open(Function() SalesTracker.ObjFrmCpNew, "Admin", "Settings", "Control Panel")
        ' The DMS tab is selected first so its controls are in use when filled in.
        lo_Cp.utControlPanel.Tabs("DMS").Selected = True
        lo_Cp.chkAttachment.Checked = True
        lo_Cp.txtDMSpath.Text = ls_Folder
        lo_Cp.txtDiskQuotaDms.Text = "1000"
        ' Verify runs before Save, the order a user follows on this tab.
        lo_Cp.btnDMSVerify.PerformClick()
        lo_Cp.btnDMSSave.PerformClick()
        ' Closed so the next wf_Open of the Control Panel gets a fresh screen.
        lo_Cp.Close()
        Return ls_Folder
    End Function

    ''' <summary>
    ''' A right-click on Box as the mouse gives it (button down and up through its window procedure): its
    ''' case menu must be the one that opens, and the item shown as Item is clicked. Mono's TextBox keeps an
    ''' edit menu of its own (field "menu"; ContextMenu reads Nothing while it is that one), which would open
    ''' first and hold the test in its loop: it is emptied as it pops, and the test fails.
    ''' </summary>
    Private Shared Sub wp_Case(ByVal Box As TextBox, ByVal Item As String)
        Dim lb_Edit As Boolean = False
        ' Nothing on a runtime whose TextBox has no such field; then no handler is added and the
        ' check below passes by default.
        Dim lo_Edit = GetType(TextBox).GetField("menu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The handler records that the edit menu popped and empties it, so nothing is shown to
        ' wait on and the test can fail instead of hanging.
        If lo_Edit IsNot Nothing Then AddHandler CType(lo_Edit.GetValue(Box), ContextMenu).Popup, Sub(m, e)
                                                                                                     lb_Edit = True
                                                                                                     CType(m, ContextMenu).MenuItems.Clear()
                                                                                                 End Sub
        BehindLicence.Mouse(Box, New Drawing.Point(5, 5), &H204, &H205) ' the right button's down and up
        Assert.False(lb_Edit, "Mono's edit menu opened on " & Box.Name)
        ' The box's own ContextMenuStrip must be the menu that opened.
        Assert.True(Box.ContextMenuStrip.Visible, Box.Name)
        ' Only an available item with exactly this text is clicked; First throws if the menu has
        ' none.
        Box.ContextMenuStrip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Available AndAlso i.Text = Item).PerformClick()
        ' Closed so the menu does not stay open for the next box.
        Box.ContextMenuStrip.Close()
    End Sub

    <Fact>
    Public Sub MyLeadIsAddedEditedAndDeleted()
        ' InsertStatement returns the new row's id, used below as the expected stored value; these
        ' rows are the items later picked from Customer Type and Source.
        Dim ll_Type = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(1, 'LeadTestsType', 1)")
        Dim ll_Source = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(2, 'LeadTestsSource', 1)")
        Dim lo_Leads = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        lo_Leads.btnNew.PerformClick()
        ' My leads are the user's own: Assigned To is set and locked.
        Assert.Equal("Administrator", lo_Leads.cboEmpAssignedTo.Text)
        Assert.False(lo_Leads.cboEmpAssignedTo.Enabled)
        ' A team must be chosen before Save; here the lead is given no team.
        BehindLicence.Pick(lo_Leads.cboTeam, "- NO TEAM -")
        ' The count is taken before a Save with the name still empty.
        Dim ls_Count = wf_Value("SELECT COUNT(*) FROM Enquiry")
        lo_Leads.btnSave.PerformClick()
        ' Without a name, Save adds no lead.
        Assert.Equal(ls_Count, wf_Value("SELECT COUNT(*) FROM Enquiry"))
        lo_Leads.txtName.Text = "LeadTestsMine"
        lo_Leads.txtContactPerson.Text = "Lead Tests Contact"
        BehindLicence.Pick(lo_Leads.cboCustType, "LeadTestsType")
        BehindLicence.Pick(lo_Leads.cboSource, "LeadTestsSource")
        lo_Leads.btnSave.PerformClick()
        ' The lead is found by its contact person, which only this test uses.
        Dim ls_Lead = "SELECT enqID, enqCustType_usrcID, enqSource_usrcID, empID, enqStatus_syscID FROM Enquiry WHERE enqContactPerson = 'Lead Tests Contact'"
        Dim lo_Row = SalesTracker.clsDataStore.Access.FillStatement(ls_Lead).Rows(0)
        ' Expected: the chosen type and source ids, employee 1 (the logged-in Administrator) and
        ' status 0.
        Assert.Equal({ll_Type, ll_Source, 1L, 0L}, {CLng(lo_Row(1)), CLng(lo_Row(2)), CLng(lo_Row(3)), CLng(lo_Row(4))})
        ' The lead is listed; a click loads it with its lists set, and Save keeps them.
        Assert.True(BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", lo_Row(0)) >= 0)
        Assert.Equal({"LeadTestsMine", "LeadTestsType", "LeadTestsSource", "Administrator"}, {lo_Leads.txtName.Text, lo_Leads.cboCustType.Text, lo_Leads.cboSource.Text, lo_Leads.cboEmpAssignedTo.Text})
        lo_Leads.txtName.Text = "LeadTestsMine2"
        lo_Leads.btnSave.PerformClick()
        ' The rename is stored while the type and employee stay as before.
        Assert.Equal("LeadTestsMine2|" & ll_Type & "|1", wf_Value("SELECT enqName + '|' + CAST(enqCustType_usrcID AS varchar) + '|' + CAST(empID AS varchar) FROM Enquiry WHERE enqID = " & lo_Row(0)))
        ' A name with an apostrophe is listed as it was typed.
        BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", lo_Row(0))
        lo_Leads.txtName.Text = "LeadTests O'Mine"
        lo_Leads.btnSave.PerformClick()
        ' The list must show the apostrophe exactly as typed.
        Assert.True(BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqName", "LeadTests O'Mine") >= 0)
        ' The date filter: today's lead is listed for Today, not for the previous week.
        lo_Leads.tsmiPreWeek.PerformClick()
        Assert.Equal(-1, BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", lo_Row(0)))
        ' Back on Today the lead is listed again, so it can be clicked and deleted.
        lo_Leads.tsmiCurToday.PerformClick()
        BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", lo_Row(0))
        lo_Leads.btnDelete.PerformClick()
        ' The lead is gone from the database and, below, from the list.
        Assert.Equal("0", wf_Value("SELECT COUNT(*) FROM Enquiry WHERE enqID = " & lo_Row(0)))
        Assert.Equal(-1, BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", lo_Row(0)))
    End Sub

    <Fact>
    Public Sub LeadProductLineIsAddedAndEdited()
        ' Priced at 12.5; with quantity 3 the lead's total becomes 37.5.
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsProduct', 12.5, 1, 0)")
        Dim lo_Leads = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        lo_Leads.btnNew.PerformClick()
        lo_Leads.txtName.Text = "LeadTestsProducts"
        BehindLicence.Pick(lo_Leads.cboTeam, "- NO TEAM -")
        ' The handler must be registered before tsmAdd opens the product dialog modally.
        BehindLicence.AnswerDialog(Of SalesTracker.frmEnquiryProductDetail)(Sub(d)
                                                                BehindLicence.Pick(d.cboProduct, "LeadTestsProduct")
                                                                d.txtQty.Text = "3"
                                                                d.txtModel.Text = "LeadTests' model"
                                                            End Sub, Function(d) d.btnSave)
        ' The line is held on the screen; the Save after it stores it with the lead.
        lo_Leads.tsmAdd.PerformClick()
        lo_Leads.btnSave.PerformClick()
        Dim ll_ID = CLng(wf_Value("SELECT enqID FROM Enquiry WHERE enqName = 'LeadTestsProducts'"))
        Dim ls_Line = "SELECT ep.epQuantity, e.enqAmount, ep.epModel FROM EnquiryProduct ep JOIN Enquiry e ON e.enqID = ep.enqID WHERE e.enqID = " & ll_ID
        Dim lo_Line = SalesTracker.clsDataStore.Access.FillStatement(ls_Line).Rows(0)
        ' 3 × 12.5 = 37.5 for the lead's total.
        Assert.Equal({3D, 37.5D}, {CDec(lo_Line(0)), CDec(lo_Line(1))})
        Assert.Equal("LeadTests' model", CStr(lo_Line(2)))
        ' The line comes back with the lead, and its edit dialog shows the product.
        BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", ll_ID)
        Dim ls_Shown As String = Nothing
        BehindLicence.AnswerDialog(Of SalesTracker.frmEnquiryProductDetail)(Sub(d)
                                                                ls_Shown = d.cboProduct.Text
                                                                d.txtQty.Text = "4"
                                                            End Sub, Function(d) d.btnSave)
        ' The line is selected so that Edit acts on it.
        Assert.True(BehindLicence.ClickRow(lo_Leads.grdProductDetail, "ProdName", "LeadTestsProduct") >= 0)
        lo_Leads.tsmEdit.PerformClick()
        ' Cleared before Save so no dialog opened by Save is answered by the product handler.
        BehindLicence.OnDialog = Nothing
        lo_Leads.btnSave.PerformClick()
        ' The edit dialog opened with the product filled in.
        Assert.Equal("LeadTestsProduct", ls_Shown)
        ' With quantity 4 the total becomes 4 × 12.5 = 50.
        Assert.Equal(50D, CDec(SalesTracker.clsDataStore.Access.FillStatement(ls_Line).Rows(0)(1)))
        Assert.Equal("LeadTests' model", CStr(SalesTracker.clsDataStore.Access.FillStatement(ls_Line).Rows(0)(2)))
        ' Saved again under a culture with a decimal comma, the line keeps its rate of 12.5; a new lead
        ' saved there keeps its total of 37.5 and lists its contact as typed.
        BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", ll_ID)
        BehindLicence.UnderDecimalComma(Sub()
            ' Cleared inside the block so that exactly the two messages of these saves remain.
            BehindLicence.Messages.Clear()
            ' The loaded lead is saved again under the decimal comma; its line's rate must stay
            ' 12.5.
            lo_Leads.btnSave.PerformClick()
            lo_Leads.btnNew.PerformClick()
            lo_Leads.txtName.Text = "LeadTestsProducts2"
            lo_Leads.txtContactPerson.Text = "LeadTests O'Contact"
            BehindLicence.Pick(lo_Leads.cboTeam, "- NO TEAM -")
            BehindLicence.AnswerDialog(Of SalesTracker.frmEnquiryProductDetail)(Sub(d)
                                                                    BehindLicence.Pick(d.cboProduct, "LeadTestsProduct")
                                                                    d.txtQty.Text = "3"
                                                                End Sub, Function(d) d.btnSave)
            lo_Leads.tsmAdd.PerformClick()
            BehindLicence.OnDialog = Nothing
            lo_Leads.btnSave.PerformClick()
        End Sub)
        Dim ls_New = wf_Value("SELECT enqID FROM Enquiry WHERE enqName = 'LeadTestsProducts2'")
        ' Re-saving the old lead gives "Lead Saved.", and the new one gives its generated number.
        Assert.Equal({"Lead Saved.", "New Lead no. " & ls_New & " is generated."}, BehindLicence.Messages.ToArray())
        ' The stored rate is still 12.5 after being written again under the comma culture.
        Assert.Equal(12.5D, CDec(wf_Value("SELECT epRate FROM EnquiryProduct WHERE enqID = " & ll_ID)))
        ' 3 × 12.5 = 37.5, stored correctly under the comma culture.
        Assert.Equal(37.5D, CDec(wf_Value("SELECT enqAmount FROM Enquiry WHERE enqID = " & ls_New)))
        ' The new lead's contact person is listed with its apostrophe.
        Assert.Equal("LeadTests O'Contact", lo_Leads.grdNewEnquiry.Rows(BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", ls_New)).Cells("enqContactPerson").Value)
        ' The filter panel's type lists that type's products, not those of a type whose number holds its digits.
        Dim ll_Kind = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(18, 'LeadTestsKind', 1)")
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsTypedA', 1, 1, " & ll_Kind & ")")
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsTypedB', 1, 1, " & ll_Kind & "9)")
        Dim ls_Typed As String = Nothing
        ' The filter panel is opened, the type picked and Filter pressed; the dialog is then
        ' closed without adding anything.
        BehindLicence.AnswerDialog(Of SalesTracker.frmEnquiryProductDetail)(Sub(d)
                                                                d.tsbFilter.PerformClick()
                                                                BehindLicence.Pick(d.cboType, "LeadTestsKind")
                                                                d.btnFilter.PerformClick()
                                                                ' Only this test's product names are kept, so other
                                                                ' products in the list do not matter.
                                                                ls_Typed = String.Join("|", d.cboProduct.Items.Cast(Of Object)().Select(Function(i) d.cboProduct.GetItemText(i)).Where(Function(n) n.StartsWith("LeadTestsTyped")))
                                                            End Sub, Function(d) d.btnClose)
        lo_Leads.tsmAdd.PerformClick()
        BehindLicence.OnDialog = Nothing
        ' Only the product of exactly that type is listed.
        Assert.Equal("LeadTestsTypedA", ls_Typed)
    End Sub

    ''' <summary>A lead of no team, left unassigned, saved on Organization › Leads; that screen.</summary>
    Private Function wf_NewOrganizationLead(ByVal Name As String) As SalesTracker.frmNewEnquiry
        ' Opened through wf_Open, so the screen must load without a message.
        Dim lo_Org = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_Org, "Organization", "Leads")
        lo_Org.btnNew.PerformClick()
        lo_Org.txtName.Text = Name
        BehindLicence.Pick(lo_Org.cboTeam, "- NO TEAM -")
        ' Left unassigned, the lead is stored with employee 0, as the next test finds it.
        BehindLicence.Pick(lo_Org.cboEmpAssignedTo, "- UNASSIGNED -")
        lo_Org.btnSave.PerformClick()
        Return lo_Org
    End Function

    <Fact>
    Public Sub OrganizationLeadIsListedThereButNotInMyLeads()
        Dim lo_Org = wf_NewOrganizationLead("LeadTestsUnassigned")
        ' empID = 0 confirms the lead has no assignee.
        Dim ll_ID = CLng(wf_Value("SELECT enqID FROM Enquiry WHERE enqName = 'LeadTestsUnassigned' AND empID = 0"))
        ' The Organization list shows the unassigned lead.
        Assert.True(BehindLicence.ClickRow(lo_Org.grdNewEnquiry, "enqID", ll_ID) >= 0)
        Dim lo_My = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        ' My Leads holds only the user's own leads, so -1 shows it is not listed there.
        Assert.Equal(-1, BehindLicence.ClickRow(lo_My.grdNewEnquiry, "enqID", ll_ID))
    End Sub

    <Fact>
    Public Sub ScopedLeadsOpenOnTheUsersOwnActiveTeams()
        ' The time stamp down to milliseconds makes the login unique in each run, as rows are not
        ' removed afterwards.
        Dim ls_Login = "LeadTestsScope" & Format(Now, "HHmmssfff")
        ' Returns the id of the row each insert creates.
        Dim lf_Insert As Func(Of String, Long) = Function(Sql) SalesTracker.clsDataStore.Access.InsertStatement(Sql)
        ' The user who will log in: profile 1, active, allowed to be assigned leads.
        Dim ll_User = lf_Insert("INSERT INTO Employee (empName, empLoginID, empPassword, profID, empIsActive, empAssignLeads) VALUES ('" & ls_Login & "', '" & ls_Login & "', 'pw', 1, 1, 1)")
        ' The user is in a team that is another employee's default team, and owns none.
        Dim ll_Other = lf_Insert("INSERT INTO Employee (empName, empLoginID, empPassword, profID, empIsActive) VALUES ('LeadTestsOther', '" & ls_Login & "o', 'pw', 1, 1)")
        ' The team is owned by the other employee; the user is only a member.
        Dim ll_Team = lf_Insert("INSERT INTO Team(tName, empID, tIsActive) VALUES('LeadTestsTheirs', " & ll_Other & ", 1)")
        lf_Insert("INSERT INTO TeamEmployee(tID, empID) VALUES(" & ll_Team & ", " & ll_User & ")")
        ' The user's team is also the other employee's default team.
        SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE Employee SET empDefaultTeam_tid = " & ll_Team & " WHERE empID = " & ll_Other)
        ' The user coordinates an employee who is only in an inactive team.
        Dim ll_Member = lf_Insert("INSERT INTO Employee (empName, empLoginID, empPassword, profID, empIsActive, empAssignLeads, empCoordinator_empID) VALUES ('LeadTestsCoordinated', '" & ls_Login & "c', 'pw', 1, 1, 1, " & ll_User & ")")
        ' The coordinated employee's only team is inactive.
        Dim ll_Closed = lf_Insert("INSERT INTO Team(tName, empID, tIsActive) VALUES('LeadTestsClosedTeam', " & ll_Other & ", 0)")
        lf_Insert("INSERT INTO TeamEmployee(tID, empID) VALUES(" & ll_Closed & ", " & ll_Member & ")")
        Try
            ' From here on the program runs as the new user, and Finally logs back in as admin.
            wo_App.Login(ls_Login, "pw")
            wo_App.AgreeToTerms()
            ' My Leads opens on all of the user's leads.
            Assert.EndsWith("( - ALL - )", wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads").tsptitle.Text)
            ' The coordinated employee's only team is inactive, so the Coordinator screen opens
            ' with no team rather than on it.
            Assert.EndsWith("(- NO TEAM -)", wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_Coordinator, "Coordinator", "Leads").tsptitle.Text)
            ' The other Coordinator screens take no inactive team either.
            For Each lo_Title In {wf_Open(Function() SalesTracker.ObjFrmFollowUp_Coordinator, "Coordinator", "Follow Up").tsptitle,
                                  wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_Coordinator, "Coordinator", "Closure").tsptitle,
                                  wf_Open(Function() SalesTracker.go_FrmQuotation_Coordinator, "Coordinator", "Quotation").tsptitle,
                                  wf_Open(Function() SalesTracker.ObjFrmReport_Coordinator, "Coordinator", "Reports", "Smart Report").tsptitle}
                ' No Coordinator screen names the inactive team in its title.
                Assert.DoesNotContain("LeadTestsClosedTeam", lo_Title.Text)
            Next
            ' The user owns no team; the Team Manager screens must still open, which wf_Open
            ' checks by the absence of messages.
            wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_TeamManager, "Team Manager", "Leads")
            ' The other Team Manager screens open without an error too.
            wf_Open(Function() SalesTracker.ObjFrmFollowUp_Team, "Team Manager", "Follow Up")
            wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_Team, "Team Manager", "Closure")
            wf_Open(Function() SalesTracker.go_FrmQuotation_Team, "Team Manager", "Quotation")
            wf_Open(Function() SalesTracker.ObjFrmReAssignEnquiry_Team, "Team Manager", "Utility", "Re-Assign")
            wf_Open(Function() SalesTracker.ObjFrmReOpenEnquiry_Team, "Team Manager", "Utility", "Re-Open")
            wf_Open(Function() SalesTracker.ObjFrmReport_Team, "Team Manager", "Reports", "Smart Report")
            wf_Open(Function() SalesTracker.objfrmMonthlyReport_Team, "Team Manager", "Reports", "Monthly Report")
            wf_Open(Function() SalesTracker.go_frmDash_Team, "Team Manager", "Reports", "Dashboard")
        Finally
            ' Later tests expect to run as admin with the terms accepted.
            wo_App.Login("admin", "admin")
            wo_App.AgreeToTerms()
        End Try
    End Sub

    <Fact>
    Public Sub FollowUpIsAddedEditedAndDeleted()
        Dim ll_ID = wo_App.NewLead("LeadTestsFollowUp")
        ' A follow-up type that the dialog below picks by name.
        Dim ll_Type = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(4, 'LeadTestsCall', 1)")
        Dim lo_FollowUp = wf_Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        ' The lead is clicked to show it in the panes the follow-up is added to.
        Assert.True(BehindLicence.ClickRow(lo_FollowUp.grdEnquiry, "Lead No", ll_ID, True) >= 0)
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d)
                                                           BehindLicence.Pick(d.cboFupType, "LeadTestsCall")
                                                           d.txtFupRemarks.Text = "Called"
                                                           d.dtpNextFupDate.Value = Today.AddDays(3)
                                                       End Sub, Function(d) d.btnSave)
        lo_FollowUp.btnFollowupAdd.PerformClick()
        ' The type id and remarks are stored together on the follow-up.
        Assert.Equal(ll_Type & "|Called", wf_Value("SELECT CAST(fupType_usrcID AS varchar) + '|' + fupRemarks FROM Followup WHERE enqID = " & ll_ID))
        ' The follow-up's next date becomes the lead's next follow-up date.
        Assert.Equal(Today.AddDays(3), CDate(wf_Value("SELECT enqNextFupDate FROM Enquiry WHERE enqID = " & ll_ID)))
        ' Not due before its next date, the lead leaves the list; Show All lists it again.
        Assert.Equal(-1, BehindLicence.ClickRow(lo_FollowUp.grdEnquiry, "Lead No", ll_ID))
        lo_FollowUp.ChkShowAll.Checked = True
        Assert.True(BehindLicence.ClickRow(lo_FollowUp.grdEnquiry, "Lead No", ll_ID, True) >= 0)
        ' Row 0 is the lead's only follow-up.
        Assert.Equal("Called", CStr(lo_FollowUp.grdFollowUp.Rows(0).Cells("fupRemarks").Value))
        Dim ls_Shown As String = Nothing
        ' The handler records what the edit dialog shows as it opens, then changes the remarks.
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d)
                                                           ls_Shown = d.cboFupType.Text & "|" & d.txtFupRemarks.Text
                                                           d.txtFupRemarks.Text = "Called again"
                                                       End Sub, Function(d) d.btnSave)
        ' The follow-up is selected by its remarks so the edit acts on it.
        BehindLicence.ClickRow(lo_FollowUp.grdFollowUp, "fupRemarks", "Called")
        lo_FollowUp.btnFollowUpEdit.PerformClick()
        ' Cleared before the assertions so a failing one leaves no handler behind.
        BehindLicence.OnDialog = Nothing
        Assert.Equal("LeadTestsCall|Called", ls_Shown)
        Assert.Equal("Called again", wf_Value("SELECT fupRemarks FROM Followup WHERE enqID = " & ll_ID))
        BehindLicence.ClickRow(lo_FollowUp.grdFollowUp, "fupRemarks", "Called again")
        ' The delete acts on the row just selected.
        lo_FollowUp.btnFollowUpDelete.PerformClick()
        Assert.Equal("0", wf_Value("SELECT COUNT(*) FROM Followup WHERE enqID = " & ll_ID))
        ' The grid is emptied as well as the table.
        Assert.Equal(0, lo_FollowUp.grdFollowUp.RowCount)
    End Sub

    <Fact>
    Public Sub LeadTypeAndPriorityAreChangedFromFollowUpAndItsDetailView()
        Dim ll_ID = wo_App.NewLead("LeadTestsChanged")
        ' A lead type, a priority and a stage, each picked by name in the dialogs below.
        Dim ll_Type = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(14, 'LeadTestsKind', 1)")
        Dim ll_Priority = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(3, 'LeadTestsHot', 1)")
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(16, 'LeadTestsStage', 1)")
        Dim lo_FollowUp = wf_Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        BehindLicence.ClickRow(lo_FollowUp.grdEnquiry, "Lead No", ll_ID, True)
        BehindLicence.AnswerDialog(Of SalesTracker.frmChangeEnquiryType)(Sub(d)
                                                                             BehindLicence.Pick(d.cboEnquiryType, "LeadTestsKind")
                                                                             ' The caret is put after the picked text with
                                                                             ' nothing selected, as after typing into the box.
                                                                             d.cboEnquiryType.Select(d.cboEnquiryType.Text.Length, 0)
                                                                         End Sub, Function(d) d.btnSave)
        lo_FollowUp.tsmiChangeEnquiryType.PerformClick()
        ' The type is stored on the lead and shown in the pane.
        Assert.Equal(CStr(ll_Type), wf_Value("SELECT enqType_usrcID FROM Enquiry WHERE enqID = " & ll_ID))
        Assert.Equal("LeadTestsKind", lo_FollowUp.txtEnqType.Text)
        ' More Details opens the lead detail view, reached below through go_frmLeadDetails.
        lo_FollowUp.tsmiMoreDetails.PerformClick()
        Dim lo_Detail = SalesTracker.go_frmLeadDetails
        ' The tab is selected so its controls are showing when read and used.
        lo_Detail.utcFollowup.Tabs("FUMoreDetails").Selected = True
        Assert.Equal("LeadTestsKind", lo_Detail.txtEnqType.Text)
        ' Each AnswerDialog replaces the handler before it, so each dialog gets its own answer.
        BehindLicence.AnswerDialog(Of SalesTracker.frmPriority)(Sub(d)
                                                                     BehindLicence.Pick(d.cboPriority, "LeadTestsHot")
                                                                     d.cboPriority.Select(d.cboPriority.Text.Length, 0)
                                                                 End Sub, Function(d) d.btnSave)
        lo_Detail.btnPriority.PerformClick()
        BehindLicence.AnswerDialog(Of SalesTracker.frmLeadStage)(Sub(d)
                                                                       BehindLicence.Pick(d.cboStage, "LeadTestsStage")
                                                                       d.cboStage.Select(d.cboStage.Text.Length, 0)
                                                                   End Sub, Function(d) d.btnSave)
        lo_Detail.btnEnqStage.PerformClick()
        ' Cleared before the assertions so no handler is left behind if one fails.
        BehindLicence.OnDialog = Nothing
        Assert.Equal(CStr(ll_Priority), wf_Value("SELECT enqPriority_usrcID FROM Enquiry WHERE enqID = " & ll_ID))
        Assert.Equal("LeadTestsHot", lo_Detail.txtPriority.Text)
        Assert.Equal("LeadTestsStage", lo_Detail.txtEnqStage.Text)
        ' Under a culture with a decimal comma, a product line of 1.5 stores the lead's total without an error.
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsPart', 3, 1, 0)")
        BehindLicence.UnderDecimalComma(Sub()
            BehindLicence.AnswerDialog(Of SalesTracker.frmFollowUpProductDetail)(Sub(d)
                                                                     BehindLicence.Pick(d.cboProduct, "LeadTestsPart")
                                                                     d.txtRate.Text = "3"
                                                                     ' The quantity is typed with a point while the
                                                                     ' culture expects a comma.
                                                                     d.txtQty.Text = "0.5"
                                                                 End Sub, Function(d) d.btnSave)
            ' Cleared inside the block so any error raised by the add is seen by the check after
            ' it.
            BehindLicence.Messages.Clear()
            lo_Detail.tsmiProductAdd.PerformClick()
            BehindLicence.OnDialog = Nothing
        End Sub)
        Assert.Empty(BehindLicence.Messages)
        ' 3 × 0.5 = 1.5 stored as the lead's total.
        Assert.Equal(1.5D, CDec(wf_Value("SELECT enqAmount FROM Enquiry WHERE enqID = " & ll_ID)))
    End Sub

    <Fact>
    Public Sub ClosureClosesLeadsAsWonOrLostInEachScope()
        Dim ll_Won = wo_App.NewLead("LeadTestsWon")
        Dim ll_Lost = wo_App.NewLead("LeadTestsLost")
        ' Each case: lead id, status to pick, menu scope, and the status id expected in the
        ' database (1 for Won, 2 for Lost).
        For Each lo_Case In {Tuple.Create(ll_Won, "Won", "My", 1), Tuple.Create(ll_Lost, "Lost", "Organization", 2)}
            ' The Closure screen of the case's scope, opened afresh through wf_Open.
            Dim lo_Closure = If(lo_Case.Item3 = "My", wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_My, "My", "Closure"), wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_Org, "Organization", "Closure"))
            ' The scope is the failure message, so it is clear which screen missed the lead.
            Assert.True(BehindLicence.ClickRow(lo_Closure.grdOpenEnquiry, "enqID", lo_Case.Item1) >= 0, lo_Case.Item3)
            BehindLicence.AnswerDialog(Of SalesTracker.frmUpdateEnquiry)(Sub(d) BehindLicence.Pick(d.cboStatus, lo_Case.Item2), Function(d) d.btnSave)
            lo_Closure.btnUpdateEnquiry.PerformClick()
            ' Cleared in each pass so the next pass registers its own answer.
            BehindLicence.OnDialog = Nothing
            Assert.Equal(CStr(lo_Case.Item4), wf_Value("SELECT enqStatus_syscID FROM Enquiry WHERE enqID = " & lo_Case.Item1))
            ' A closed lead leaves the open list.
            Assert.Equal(-1, BehindLicence.ClickRow(lo_Closure.grdOpenEnquiry, "enqID", lo_Case.Item1))
        Next
    End Sub

    <Fact>
    Public Sub WonLeadsOrderLineFilteredByTypeKeepsItsModelAsTyped()
        Dim ll_Lead = wo_App.NewLead("LeadTestsOrder")
        Dim ll_Kind = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(18, 'LeadTestsOrderKind', 1)")
        ' Two products: one of the new type, and one whose type id is that id with 9 appended, so
        ' only a whole-id match lists A alone.
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsOrderA', 2, 1, " & ll_Kind & ")")
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsOrderB', 2, 1, " & ll_Kind & "9)")
        Dim lo_Closure = wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_My, "My", "Closure")
        Assert.True(BehindLicence.ClickRow(lo_Closure.grdOpenEnquiry, "enqID", ll_Lead) >= 0)
        Dim ls_Typed As String = Nothing
        ' Won, then a product line: the filter panel's type, its product, a model with an apostrophe.
        BehindLicence.OnDialog = Sub(d) d.BeginInvoke(Sub()
                                                          If TypeOf d Is SalesTracker.frmUpdateEnquiry Then
                                                              Dim lo_Update = CType(d, SalesTracker.frmUpdateEnquiry)
                                                              BehindLicence.Pick(lo_Update.cboStatus, "Won")
                                                              ' Adding a product line from the Won dialog opens
                                                              ' the order line dialog, which this same handler
                                                              ' answers in the Else branch.
                                                              lo_Update.tsmproAdd.PerformClick()
                                                              lo_Update.btnSave.PerformClick()
                                                          Else
                                                              Dim lo_Line = CType(d, SalesTracker.frmOrderProductDetails)
                                                              lo_Line.tsbFilter.PerformClick()
                                                              BehindLicence.Pick(lo_Line.cboType, "LeadTestsOrderKind")
                                                              lo_Line.btnFilter.PerformClick()
                                                              ' Every product the filter leaves is recorded, so
                                                              ' any second name fails the check below.
                                                              ls_Typed = String.Join("|", lo_Line.cboProduct.Items.Cast(Of Object)().Select(Function(i) lo_Line.cboProduct.GetItemText(i)))
                                                              BehindLicence.Pick(lo_Line.cboProduct, "LeadTestsOrderA")
                                                              lo_Line.txtQty.Text = "1"
                                                              lo_Line.txtModel.Text = "LeadTests' order"
                                                              lo_Line.btnSave.PerformClick()
                                                          End If
                                                          ' Closed here if Save left it open, so the click
                                                          ' that opened it can return.
                                                          If d.Visible Then d.Close()
                                                      End Sub)
        lo_Closure.btnUpdateEnquiry.PerformClick()
        BehindLicence.OnDialog = Nothing
        ' The type filter lists only the product of exactly that type.
        Assert.Equal("LeadTestsOrderA", ls_Typed)
        ' The order line keeps the model's apostrophe.
        Assert.Equal("LeadTests' order", wf_Value("SELECT opModel FROM OrderProduct WHERE enqID = " & ll_Lead))
    End Sub

    <Fact>
    Public Sub ClosureAsWonStoresThePaymentDateAndTakesAnEmptyIncentive()
        Dim ll_Won = wo_App.NewLead("LeadTestsPaid")
        Dim lo_Closure = wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_My, "My", "Closure")
        BehindLicence.ClickRow(lo_Closure.grdOpenEnquiry, "enqID", ll_Won)
        BehindLicence.AnswerDialog(Of SalesTracker.frmUpdateEnquiry)(Sub(d)
                                                                      BehindLicence.Pick(d.cboStatus, "Won")
                                                                      ' An empty incentive must not stop the save.
                                                                      d.txtIncentive.Text = ""
                                                                      d.dtpPaymentDate.Value = New Date(2024, 3, 5)
                                                                  End Sub, Function(d) d.btnSave)
        lo_Closure.btnUpdateEnquiry.PerformClick()
        BehindLicence.OnDialog = Nothing
        ' Closed so later tests open a fresh Closure screen.
        lo_Closure.Close()
        Assert.Equal("1", wf_Value("SELECT enqStatus_syscID FROM Enquiry WHERE enqID = " & ll_Won))
        ' The payment date chosen in the dialog is stored on the lead.
        Assert.Equal(New Date(2024, 3, 5), CDate(SalesTracker.clsDataStore.Access.GetSingleValue("SELECT enqPaymentDate FROM Enquiry WHERE enqID = " & ll_Won)))
    End Sub

    <Fact>
    Public Sub ClosureAsWonUnderADecimalCommaStoresTheIncentiveAndTheProductLine()
        Dim ll_Won = wo_App.NewLead("LeadTestsCommaWon")
        ' A product line inserted straight into the table with quantity 1 and rate 1.5.
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO EnquiryProduct(enqID, prodID, bndID, epModel, epQuantity, epRate, epAmount, epDescription) VALUES(" & ll_Won & ", 0, 0, '', 1, 1.5, 1.5, '')")
        Dim lo_Closure = wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_My, "My", "Closure")
        BehindLicence.ClickRow(lo_Closure.grdOpenEnquiry, "enqID", ll_Won)
        BehindLicence.UnderDecimalComma(Sub()
            BehindLicence.AnswerDialog(Of SalesTracker.frmUpdateEnquiry)(Sub(d)
                                                                          BehindLicence.Pick(d.cboStatus, "Won")
                                                                          ' Typed with a comma, as the culture in force
                                                                          ' expects; it must be stored as 2.5.
                                                                          d.txtIncentive.Text = "2,5"
                                                                      End Sub, Function(d) d.btnSave)
            lo_Closure.btnUpdateEnquiry.PerformClick()
            BehindLicence.OnDialog = Nothing
        End Sub)
        lo_Closure.Close()
        Assert.Equal("1", wf_Value("SELECT enqStatus_syscID FROM Enquiry WHERE enqID = " & ll_Won))
        ' The incentive is 2.5, the booked amount equals the line's 1.5, and the order line made
        ' on closing carries the rate 1.5.
        Assert.Equal({2.5D, 1.5D, 1.5D}, {CDec(wf_Value("SELECT enqIncentive FROM Enquiry WHERE enqID = " & ll_Won)), CDec(wf_Value("SELECT enqBookedAmount FROM Enquiry WHERE enqID = " & ll_Won)), CDec(wf_Value("SELECT opRate FROM OrderProduct WHERE enqID = " & ll_Won))})
    End Sub

    <Fact>
    Public Sub LeadDetailViewShowsTheLeadAndTakesAFollowUp()
        Dim ll_ID = wo_App.NewLead("LeadTestsDetail")
        ' A lead whose customer is NULL, not 0, is shown all the same.
        SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE Enquiry SET cusID = NULL WHERE enqID = " & ll_ID)
        ' As after a fresh start, no Follow Up screen has loaded its list yet.
        SalesTracker.ObjectForm.dt_followup = New DataTable
        ' The Organization Closure screen, opened after the reset above.
        Dim lo_Closure = wf_Open(Function() SalesTracker.ObjFrmEnquiryStatus_Org, "Organization", "Closure")
        lo_Closure.btnShowSearch.PerformClick()
        ' The search box is given the lead's name; exactly one open lead must match.
        lo_Closure.txtSCustomer.Text = "LeadTestsDetail"
        lo_Closure.btnSearchEC.PerformClick()
        Assert.Equal(1, lo_Closure.grdOpenEnquiry.RowCount)
        BehindLicence.ClickRow(lo_Closure.grdOpenEnquiry, "enqID", ll_ID)
        ' View opens the lead detail view, reached below through go_frmLeadDetails.
        lo_Closure.tsbView.PerformClick()
        Dim lo_Detail = SalesTracker.go_frmLeadDetails
        Assert.True(lo_Detail.Visible)
        Assert.Equal({CStr(ll_ID), "LeadTestsDetail", "Administrator"}, {lo_Detail.txtEnquiryNo.Text, lo_Detail.txtEnqName.Text, lo_Detail.txtAssignedTo.Text})
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupDetails)(Sub(d) d.txtFupRemarks.Text = "Seen in detail", Function(d) d.btnSave)
        lo_Detail.tsmAddFollowupDetail.PerformClick()
        BehindLicence.OnDialog = Nothing
        Assert.Equal("Seen in detail", wf_Value("SELECT fupRemarks FROM Followup WHERE enqID = " & ll_ID))
        ' The follow-up appears in the detail view's grid.
        Assert.Equal(1, lo_Detail.grdFollowUp.RowCount)
        ' A contact and a product line keep their apostrophe through an edit saved as shown, and
        ' the product filter by type lists that type's products only (not type 1 in type 11).
        Dim ll_Kit = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO usrChild(usrpID, usrcName, usrcIsActive) VALUES(18, 'LeadTestsKit', 1)")
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsKitA', 2, 1, " & ll_Kit & ")")
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Product(prodName, prodPrice, prodIsActive, prodType_usrcID) VALUES('LeadTestsKitB', 2, 1, " & ll_Kit & "1)")
        ' Collects, in order: the contact name the edit dialog shows, the product names the filter
        ' leaves, and the model the edit dialog shows.
        Dim lo_Shown As New List(Of String)
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowUpContacts)(Sub(d) d.txtConName.Text = "Pat O'Brien", Function(d) d.btnSave)
        lo_Detail.tsmiContactAdd.PerformClick()
        ' The contact is selected so that Edit acts on it.
        BehindLicence.ClickRow(lo_Detail.grdContact, lo_Detail.grdContact.Rows(0))
        ' The edit dialog's name is recorded and saved unchanged.
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowUpContacts)(Sub(d) lo_Shown.Add(d.txtConName.Text), Function(d) d.btnSave)
        lo_Detail.tsmiContactEdit.PerformClick()
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowUpProductDetail)(Sub(d)
                                                                   d.tsbFilter.PerformClick()
                                                                   BehindLicence.Pick(d.cboType, "LeadTestsKit")
                                                                   d.btnFilter.PerformClick()
                                                                   ' The names in the filtered list, read from its data
                                                                   ' source.
                                                                   lo_Shown.AddRange(CType(d.cboProduct.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("prodName"))))
                                                                   BehindLicence.Pick(d.cboProduct, "LeadTestsKitA")
                                                                   d.txtModel.Text = "Pat's"
                                                               End Sub, Function(d) d.btnSave)
        lo_Detail.tsmiProductAdd.PerformClick()
        BehindLicence.ClickRow(lo_Detail.grdProductDetails, lo_Detail.grdProductDetails.Rows(0))
        ' The model the edit dialog shows is recorded and saved unchanged.
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowUpProductDetail)(Sub(d) lo_Shown.Add(d.txtModel.Text), Function(d) d.btnSave)
        lo_Detail.tsmiProductEdit.PerformClick()
        BehindLicence.OnDialog = Nothing
        ' The shown contact and model keep their apostrophes, and the filter left only product A.
        Assert.Equal({"Pat O'Brien", "LeadTestsKitA", "Pat's"}, lo_Shown)
        ' The stored values keep their apostrophes after the unchanged edits.
        Assert.Equal({"Pat O'Brien", "Pat's"}, {wf_Value("SELECT lConName FROM LeadContact WHERE enqID = " & ll_ID), wf_Value("SELECT epModel FROM EnquiryProduct WHERE enqID = " & ll_ID)})
        ' Lead History shows it as well.
        Dim lo_History = wf_Open(Function() SalesTracker.ObjFrmEnquiryHistory_Org, "Organization", "Reports", "Lead History")
        ' Lead History lists the lead and shows its name and assignee.
        Assert.True(BehindLicence.ClickRow(lo_History.grdEnquiry, "enqID", ll_ID) >= 0)
        Assert.Equal({"LeadTestsDetail", "Administrator"}, {lo_History.txtName.Text, lo_History.txtAssignedTo.Text})
        lo_History.Close()
    End Sub

    <Fact>
    Public Sub OrganizationLeadSavedWithEmployeeSmsTickedTextsTheEmployee()
        Using lo_Messaging As New MessagingHost
            ' Settings row 7 is pointed at the host's HTTP port (Ports(1)) with a URL whose @..@
            ' placeholders the program fills in, and is switched on.
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = @p0, sscText2 = 'lt', sscText3 = @p1, sscText4 = 'LTSEND', sscYesNo1 = 1 WHERE sscID = 7", _
                "http://127.0.0.1:" & lo_Messaging.Ports(1) & "/send?user=@un@&password=@pwd@&sender=@sID@&to=@mno@&text=@msg@", SalesTracker.ClsEncryptDecrypt.Encrypt("lt"))
            ' The user's mobile number is kept so Finally can put it back.
            Dim lo_Mobile As Object = SalesTracker.clsDataStore.Access.GetSingleValue("SELECT empMobileNo FROM Employee WHERE empID = " & SalesTracker.gl_EmpID)
            ' A test number for the message to be sent to.
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empMobileNo = @p0 WHERE empID = @p1", "919100000012", SalesTracker.gl_EmpID)
            Try
                Dim lo_Org = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_Org, "Organization", "Leads")
                lo_Org.btnNew.PerformClick()
                lo_Org.txtName.Text = "LeadTestsNotified"
                BehindLicence.Pick(lo_Org.cboTeam, "- NO TEAM -")
                BehindLicence.Pick(lo_Org.cboEmpAssignedTo, "Administrator")
                ' The employee text box is ticked, so saving texts the assignee.
                lo_Org.chkEmpSMS.Checked = True
                lo_Org.btnSave.PerformClick()
            Finally
                ' The original number and the switched-off setting are restored even if the save
                ' fails.
                SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empMobileNo = @p0 WHERE empID = @p1", lo_Mobile, SalesTracker.gl_EmpID)
                SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo1 = 0 WHERE sscID = 7")
            End Try
            Dim ls_ID = wf_Value("SELECT enqID FROM Enquiry WHERE enqName = 'LeadTestsNotified'")
            ' Only the new-lead message appears, with no error box from sending the text.
            Assert.Equal({"New Lead no. " & ls_ID & " is generated."}, BehindLicence.Messages.ToArray())
            ' The host's log shows the request with the mobile number and the filled-in message
            ' text.
            Assert.Contains("to=919100000012&text=New Lead for you. / Lead No.: " & ls_ID & " / Name: LeadTestsNotified", IO.File.ReadAllText(IO.Path.Combine(lo_Messaging.Folder, "sms.log")))
        End Using
    End Sub

    <Fact>
    Public Sub LeadAttachmentIsCopiedIntoTheLeadsFolderOnSave()
        ' Turns on attachments through the Control Panel and returns the folder.
        Dim ls_Folder = wf_Attachment()
        Dim ls_File = IO.Path.Combine(ls_Folder, "quote.txt")
        IO.File.WriteAllText(ls_File, "LeadTests quote")
        Dim ll_ID = wo_App.NewLead("LeadTestsAttached")
        ' The My Leads screen, loaded as the lead was created.
        Dim lo_Leads = SalesTracker.ObjFrmNewEnquiry_My
        BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", ll_ID)
        BehindLicence.AnswerDialog(Of SalesTracker.frmEnqAttachment)(Sub(d)
                                                                 d.txtFileName.Text = ls_File
                                                                 d.txtAttachRemarks.Text = "Pat's quote"
                                                             End Sub, Function(d) d.btnOK)
        ' tsmiAttachmentAdd is the local attachment item; the file is copied only when the lead is
        ' saved below.
        lo_Leads.tsmiAttachmentAdd.PerformClick()
        BehindLicence.OnDialog = Nothing
        lo_Leads.btnSave.PerformClick()
        ' Attachments are switched off again before the checks, so a failing check cannot leave
        ' them on.
        SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo1 = 0 WHERE sscID = 2")
        ' Copied to <folder>\ST_DMS\Enquiry\<lead number>\quote.txt with its content unchanged.
        Assert.Equal("LeadTests quote", IO.File.ReadAllText(IO.Path.Combine(ls_Folder, "ST_DMS", "Enquiry", CStr(ll_ID), "quote.txt")))
        ' The note is stored as typed.
        Assert.Equal("Pat's quote", wf_Value("SELECT eaRemarks FROM EnquiryAttachment WHERE enqID = " & ll_ID))
    End Sub

    <Fact>
    Public Sub FollowUpAttachmentIsCopiedAndStoredUnderItsFileName()
        Dim ls_Folder = wf_Attachment()
        Dim ls_File = IO.Path.Combine(ls_Folder, "visit.txt")
        IO.File.WriteAllText(ls_File, "LeadTests visit")
        Dim ll_ID = wo_App.NewLead("LeadTestsFollowUpAttached")
        Dim lo_FollowUp = wf_Open(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up")
        BehindLicence.ClickRow(lo_FollowUp.grdEnquiry, "Lead No", ll_ID, True)
        ' The detail view opened here is where the attachment is added.
        lo_FollowUp.tsmiMoreDetails.PerformClick()
        BehindLicence.AnswerDialog(Of SalesTracker.frmFollowupAttacment)(Sub(d) d.txtFileName.Text = ls_File, Function(d) d.btnSave)
        SalesTracker.go_frmLeadDetails.tsmAddAttachFile.PerformClick()
        BehindLicence.OnDialog = Nothing
        ' Attachments are switched off again before the checks, so a failing check cannot leave
        ' them on.
        SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo1 = 0 WHERE sscID = 2")
        ' The attachment is stored under its bare file name.
        Assert.Equal("visit.txt", wf_Value("SELECT eaFileName FROM EnquiryAttachment WHERE enqID = " & ll_ID))
        Assert.Equal("LeadTests visit", IO.File.ReadAllText(IO.Path.Combine(ls_Folder, "ST_DMS", "Enquiry", CStr(ll_ID), "visit.txt")))
    End Sub

    <Fact>
    Public Sub LeadNameAndContactPersonCaseMenusChangeTheirBoxes()
        Dim lo_Leads = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        lo_Leads.btnNew.PerformClick()
        lo_Leads.txtName.Text = "lead tests NAME"
        lo_Leads.txtContactPerson.Text = "lead tests CONTACT"
        ' A right-click opens the case menu, and the named item changes the box's text.
        wp_Case(lo_Leads.txtName, "Upper Case")
        wp_Case(lo_Leads.txtContactPerson, "Proper Case")
        ' Upper case for the name, proper case for the contact.
        Assert.Equal({"LEAD TESTS NAME", "Lead Tests Contact"}, {lo_Leads.txtName.Text, lo_Leads.txtContactPerson.Text})
    End Sub

    <Fact>
    Public Sub CustomerNameAndContactPersonCaseMenusChangeTheirBoxes()
        Dim lo_Customer = wf_Open(Function() SalesTracker.ObjFrmCustomer, "Master", "Customer")
        lo_Customer.txtCusName.Text = "lead tests CUSTOMER"
        lo_Customer.txtContactPerson.Text = "LEAD TESTS contact"
        ' Proper case for the name, lower case for the contact.
        wp_Case(lo_Customer.txtCusName, "Proper Case")
        wp_Case(lo_Customer.txtContactPerson, "Lower Case")
        Assert.Equal({"Lead Tests Customer", "lead tests contact"}, {lo_Customer.txtCusName.Text, lo_Customer.txtContactPerson.Text})
    End Sub

    <Fact>
    Public Sub FtpQuotaSetInTheControlPanelLetsALeadAttachToTheServer()
        Using lo_Messaging As New MessagingHost
            Dim ls_File = IO.Path.Combine(lo_Messaging.Folder, "offer.txt")
            IO.File.WriteAllText(ls_File, "LeadTests offer")
            Dim lo_Cp = wf_Open(Function() SalesTracker.ObjFrmCpNew, "Admin", "Settings", "Control Panel")
            ' The FTP tab is selected first so its controls are in use when filled in.
            lo_Cp.utControlPanel.Tabs("FTP").Selected = True
            lo_Cp.chkAttachS.Checked = True
            ' The host's FTP port is Ports(2).
            lo_Cp.txtFTPUrl.Text = "ftp://127.0.0.1:" & lo_Messaging.Ports(2)
            lo_Cp.txtFTPUserID.Text = "lt"
            lo_Cp.txtFTPPass.Text = "lt"
            lo_Cp.txtDiskQuotaFTP.Text = "250"
            ' Verify runs before Save.
            lo_Cp.btnFTPVerify.PerformClick()
            lo_Cp.btnFTPSave.PerformClick()
            lo_Cp.Close()
            ' The quota typed in the Control Panel is stored in sscNumber2 of settings row 3.
            Assert.Equal(250L, CLng(wf_Value("SELECT sscNumber2 FROM SystemSettingsChild WHERE sscID = 3")))
            Dim ll_ID = wo_App.NewLead("LeadTestsOnTheServer")
            Dim lo_Leads = SalesTracker.ObjFrmNewEnquiry_My
            BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", ll_ID)
            BehindLicence.AnswerDialog(Of SalesTracker.frmEnqAttachment)(Sub(d) d.txtFileName.Text = ls_File, Function(d) d.btnOK)
            ' tsmiAddFile is the server attachment item; the upload is checked after the lead is
            ' saved.
            lo_Leads.tsmiAddFile.PerformClick()
            BehindLicence.OnDialog = Nothing
            lo_Leads.btnSave.PerformClick()
            ' Server attachments are switched off again so other tests do not send files.
            SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo1 = 0 WHERE sscID = 3")
            ' The file arrives under ftp\ST_DMS\Enquiry\<lead number> in the host's folder.
            Assert.Equal("LeadTests offer", IO.File.ReadAllText(IO.Path.Combine(lo_Messaging.Folder, "ftp", "ST_DMS", "Enquiry", CStr(ll_ID), "offer.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub OrganizationLeadSmsAndMailToMeAddressTheUser()
        Dim lo_Org = wf_NewOrganizationLead("LeadTestsToMe")
        ' The lead is clicked so the Me menu items act on it.
        BehindLicence.ClickRow(lo_Org.grdNewEnquiry, "enqID", wf_Value("SELECT enqID FROM Enquiry WHERE enqName = 'LeadTestsToMe'"))
        Dim lo_To As New List(Of String)
        ' One handler for both dialogs: the frmSMS dialog's recipient is in txtSMSTo, the mail
        ' dialog's in txtMailTo; Find with True also searches nested controls.
        BehindLicence.OnDialog = Sub(d)
                                     lo_To.Add(d.Controls.Find(If(TypeOf d Is SalesTracker.frmSMS, "txtSMSTo", "txtMailTo"), True)(0).Text)
                                     ' BeginInvoke closes the dialog after the handler returns,
                                     ' which ends the modal call that opened it.
                                     d.BeginInvoke(Sub() d.Close())
                                 End Sub
        BehindLicence.Messages.Clear()
        lo_Org.tsmiSmsMe.PerformClick()
        lo_Org.tsmiMailMe.PerformClick()
        BehindLicence.OnDialog = Nothing
        ' Neither item raised a message.
        Assert.Empty(BehindLicence.Messages)
        Assert.Equal(2, lo_To.Count)
        ' Both recipients begin with the current user's name, not with the unassigned lead's
        ' assignee.
        Assert.All(lo_To, Sub(t) Assert.StartsWith("Administrator", t))
    End Sub

    <Fact>
    Public Sub TeamLeadPrintsTheTeamHeadingOnPlainPaper()
        ' A team with its own report heading; employee 1 (the Administrator) is added to it below
        ' so it can be picked.
        Dim ll_Team = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Team(tName, empID, tIsActive, tReportName) VALUES('LeadTestsTeam', 1, 1, 'LeadTests Heading')")
        SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO TeamEmployee(tID, empID) VALUES(" & ll_Team & ", 1)")
        Dim lo_Leads = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        lo_Leads.btnNew.PerformClick()
        lo_Leads.txtName.Text = "LeadTestsTeamLead"
        BehindLicence.Pick(lo_Leads.cboTeam, "LeadTestsTeam")
        lo_Leads.btnSave.PerformClick()
        ' The lead is clicked so the print item acts on it.
        BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", wf_Value("SELECT enqID FROM Enquiry WHERE enqName = 'LeadTestsTeamLead'"))
        Dim ls_Heading As String = Nothing
        BehindLicence.OnDialog = Sub(d)
                                     ' The report dialog's heading is captured, then the dialog
                                     ' closed after the handler returns.
                                     ls_Heading = CType(d, SalesTracker.frmReport).pRtName
                                     d.BeginInvoke(Sub() d.Close())
                                 End Sub
        lo_Leads.tsmiWonPlainPaper.PerformClick()
        ' A lead of that team prints the team's heading.
        Assert.Equal("LeadTests Heading", ls_Heading)
        ' A team made after the screen loaded has no cached heading: the company heading is printed.
        Dim ll_Later = SalesTracker.clsDataStore.Access.InsertStatement("INSERT INTO Team(tName, empID, tIsActive, tReportName) VALUES('LeadTestsLaterTeam', 1, 1, 'LeadTests Later')")
        ' The lead is moved by SQL to a team the open screen has not loaded.
        SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE Enquiry SET tID = " & ll_Later & " WHERE enqName = 'LeadTestsTeamLead'")
        BehindLicence.ClickRow(lo_Leads.grdNewEnquiry, "enqID", wf_Value("SELECT enqID FROM Enquiry WHERE enqName = 'LeadTestsTeamLead'"))
        lo_Leads.tsmiWonPlainPaper.PerformClick()
        BehindLicence.OnDialog = Nothing
        ' For a team with no cached heading, the heading comes from sscText1 of settings row 11.
        Assert.Equal(wf_Value("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = 11"), ls_Heading)
    End Sub

End Class
