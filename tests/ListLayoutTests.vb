''' <summary>Lists keep their captions and hidden columns when their data is bound again (Refresh, Search, Show All, Save, Delete, Activate, Deactivate).</summary>
<Collection("Program")>
Public Class ListLayoutTests

    ''' <summary>
    ''' Fixture shared by every test in the "Program" collection. BehindLicence.Messages and
    ''' BehindLicence.OnDialog are static, so each test clears or resets them itself rather than
    ''' relying on a fresh instance.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    ''' <summary>
    ''' xUnit passes in the collection's single fixture instance, so all these tests drive one
    ''' running program.
    ''' </summary>
    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    ''' <summary>The screen opened afresh with the menu tool at Path.</summary>
    Private Function wf_Open(Of T As Form)(ByVal Screen As Func(Of T), ByVal ParamArray Path() As String) As T
        ' Clears Messages first. Later asserts on Messages then see only what this screen and its
        ' buttons raised, not what an earlier test left behind.
        BehindLicence.Messages.Clear()
        ' Path holds the menu captions, for example "Master", "Customer". Screen reads the global
        ' that holds the form after the menu click.
        Return wo_App.Open(Screen, Path)
    End Function

    ''' <summary>Clicks each button (opening the search panel first) and checks the grid still hides Hidden and shows Column as Caption.</summary>
    Private Shared Sub wp_Check(ByVal Screen As Form, ByVal Grid As DataGridView, ByVal Hidden As String, ByVal Column As String, ByVal Caption As String, ByVal ParamArray Buttons() As Button)
        For Each lo_Button As Button In Buttons
            ' Button.PerformClick raises Click only when the button can be selected, so a button
            ' on a hidden search panel would do nothing. btnShowSearch is a non-public property of
            ' each screen. It is read by reflection and clicked to show the panel first.
            If Not lo_Button.Visible Then CType(Screen.GetType().GetProperty("btnShowSearch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Screen), ToolStripItem).PerformClick()
            lo_Button.PerformClick()
            ' Checked after every button, because each button binds the grid again. A rebind that
            ' rebuilt the columns would show the ID column and the raw field name. The screen and
            ' button names in the message tell which rebind lost the layout.
            Assert.False(Grid.Columns(Hidden).Visible, Screen.Name & " " & lo_Button.Name)
            Assert.Equal(Caption, Grid.Columns(Column).HeaderText)
        Next
        ' Checked once after all buttons: Search and Show All must not raise any message.
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub LeadsKeepLayoutAfterRefresh()
        ' Opened from My > Leads. The assert looks at the hidden cusID column and the "Lead No."
        ' caption on enqID.
        Dim lo_Leads = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        Try
            ' Refresh binds the leads grid again, which is the rebind under test.
            lo_Leads.btnRefreshLead.PerformClick()
            Assert.False(lo_Leads.grdNewEnquiry.Columns("cusID").Visible)
            Assert.Equal("Lead No.", lo_Leads.grdNewEnquiry.Columns("enqID").HeaderText)
            Assert.Empty(BehindLicence.Messages)
        Finally
            ' Closed in Finally, so the next test that opens leads from the menu gets a new screen
            ' even after a failed assert.
            lo_Leads.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MasterListsKeepLayoutAfterSearchAndShowAll()
        Dim lo_Forms As New List(Of Form)
        ' The licence type is a global that other tests read, so it is saved here and restored in
        ' Finally.
        Dim ll_Type As Long = SalesTracker.lg_LicenseType
        ' Inserts an active team directly, so the Team list has a known row to deactivate further
        ' down. Its owner is empID 1, the id the admin login receives in LoginTests.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Team (tName, empID, tIsActive) VALUES (@p0, 1, 1)", "Layout Listed Team")
        Try
            Dim lo_Emp = wf_Open(Function() SalesTracker.ObjFrmEmployee, "Master", "Employee (Users)")
            lo_Forms.Add(lo_Emp)
            wp_Check(lo_Emp, lo_Emp.grdEmployee, "empID", "empName", "Name", lo_Emp.btnSearch, lo_Emp.btnShowAll)
            ' Activate (closed), Deactivate (cancelled) and Deactivate with transfer (saved, cancelled) each bind the list again.
            SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
            ' OnDialog receives each form the program shows as a dialog. BeginInvoke defers the
            ' handler until that dialog's message loop runs, so typing, Save and Close act on a
            ' shown form. Close ends the modal loop for every dialog, including the deactivate
            ' dialog after its Save.
            BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub()
                                                                        If TypeOf f Is SalesTracker.FrmDeactivateEmployee Then CType(f, SalesTracker.FrmDeactivateEmployee).txtEmployee.Text = "Layout Heir" : CType(f, SalesTracker.FrmDeactivateEmployee).btnSave.PerformClick()
                                                                        f.Close()
                                                                    End Sub))
            For Each lo_Item As ToolStripMenuItem In {lo_Emp.tsmiActivateUsers, lo_Emp.tsmiDeactivateUsers, lo_Emp.tsmiDeactivateUsersTransferData}
                ' Each menu item needs a selected employee, so the first row's name cell is made
                ' current before every item.
                lo_Emp.grdEmployee.CurrentCell = lo_Emp.grdEmployee.Rows(0).Cells("empName")
                ' OnCellClick is protected, so it is invoked by reflection with column 1, row 0.
                ' This raises CellClick as a user's click would; setting CurrentCell alone does
                ' not raise it.
                GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lo_Emp.grdEmployee, {New DataGridViewCellEventArgs(1, 0)})
                lo_Item.PerformClick()
                ' Only the hidden ID column is checked here; the item name in the message tells
                ' which action lost it.
                Assert.False(lo_Emp.grdEmployee.Columns("empID").Visible, lo_Item.Name)
            Next
            Dim lo_Cus = wf_Open(Function() SalesTracker.ObjFrmCustomer, "Master", "Customer")
            lo_Forms.Add(lo_Cus)
            wp_Check(lo_Cus, lo_Cus.grdCustomer, "cusID", "cusName", "Name", lo_Cus.btnSearch1, lo_Cus.btnSearchAll1)
            Dim lo_Prod = wf_Open(Function() SalesTracker.ObjFrmProduct, "Master", "Product")
            lo_Forms.Add(lo_Prod)
            wp_Check(lo_Prod, lo_Prod.grdProduct, "prodID", "prodName", "Name", lo_Prod.btnSearch, lo_Prod.btnSearchAll)
            Dim lo_Team = wf_Open(Function() SalesTracker.ObjFrmTeam, "Master", "Team")
            lo_Forms.Add(lo_Team)
            wp_Check(lo_Team, lo_Team.grdTeam, "tID", "tName", "Team Name", lo_Team.btnSearch, lo_Team.btnSearchAll)
            ' Finds the team inserted above by name. `& ""` turns an empty or null cell value into
            ' text, so the comparison does not throw on rows without a name.
            lo_Team.grdTeam.CurrentCell = lo_Team.grdTeam.Rows.Cast(Of DataGridViewRow)().First(Function(r) (r.Cells("tName").Value & "") = "Layout Listed Team").Cells("tName")
            ' Deactivating the selected team binds the Team list again.
            lo_Team.tsmiTeamDeactivate.PerformClick()
            Assert.False(lo_Team.grdTeam.Columns("tID").Visible)
            Dim lo_Brand = wf_Open(Function() SalesTracker.go_objfrmBrand, "Master", "Brand")
            lo_Forms.Add(lo_Brand)
            wp_Check(lo_Brand, lo_Brand.grdBrand, "bndID", "bndName", "Name", lo_Brand.btnSearch, lo_Brand.btnShowAll)
            Dim lo_Terms = wf_Open(Function() SalesTracker.go_frmMasterTerms, "Master", "Terms")
            lo_Forms.Add(lo_Terms)
            wp_Check(lo_Terms, lo_Terms.grdTerms, "tcID", "tcName", "Name", lo_Terms.btnSearch, lo_Terms.btnShowAll)
            Dim lo_Para = wf_Open(Function() SalesTracker.ObjFrmParameter, "Master", "Parameter")
            lo_Forms.Add(lo_Para)
            ' On the parameter list the hidden column is named "User ID" and the shown one "Name",
            ' unlike the field-named columns of the other lists.
            wp_Check(lo_Para, lo_Para.grdParameter, "User ID", "Name", "Parameter Name", lo_Para.btnSearch, lo_Para.btnShowAll)
            Dim lo_Tax = wf_Open(Function() SalesTracker.ObjFrmTax, "Master", "Tax")
            lo_Forms.Add(lo_Tax)
            wp_Check(lo_Tax, lo_Tax.grdTax, "taxID", "taxName", "Tax Name", lo_Tax.btnSearch, lo_Tax.btnSearchAll)
        Finally
            ' Restored in Finally, so a failing assert cannot leave BUY, a dialog handler or open
            ' screens to the next test.
            SalesTracker.lg_LicenseType = ll_Type
            BehindLicence.OnDialog = Nothing
            ' lo_Forms gets each screen only after it opened, so only screens that exist are
            ' closed.
            lo_Forms.ForEach(Sub(f) f.Close())
        End Try
    End Sub

    ''' <summary>Save, then Delete of the row it added: each master list keeps its layout and shows only those steps' messages.</summary>
    <Fact>
    Public Sub MasterListsKeepLayoutAfterSaveAndDelete()
        Dim lo_Forms As New List(Of Form)
        ' Declared as a lambda so it can add to lo_Forms. Each screen is registered before any
        ' click, so Finally closes it even when an assert inside fails.
        Dim lp_SaveDelete = Sub(Screen As Form, Grid As DataGridView, Hidden As String, Column As String, Caption As String, Name As String, Save As ToolStripItem, Delete As ToolStripItem)
                                lo_Forms.Add(Screen)
                                For Each lo_Button As ToolStripItem In {Save, Delete}
                                    If lo_Button Is Delete Then
                                        ' Delete acts on the selected row. This makes the row that
                                        ' Save just added current. First throws when Save did not
                                        ' list that row, which ends the test there.
                                        Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) (r.Cells(Column).Value & "") = Name).Cells(Column)
                                        ' Raises CellClick at the current cell's own column and
                                        ' row, as a user's click on that row would.
                                        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.CurrentCell.ColumnIndex, Grid.CurrentCell.RowIndex)})
                                    End If
                                    lo_Button.PerformClick()
                                    Assert.False(Grid.Columns(Hidden).Visible, Screen.Name & " " & lo_Button.Name)
                                    Assert.Equal(Caption, Grid.Columns(Column).HeaderText)
                                Next
                                ' Exactly three messages are expected: Save's confirmation, then
                                ' Delete's question and its confirmation. wf_Open cleared the
                                ' list, so nothing from an earlier screen counts. String.Join puts
                                ' the actual messages in the failure text.
                                Assert.True(BehindLicence.Messages.Count = 3, String.Join(" | ", BehindLicence.Messages))
                            End Sub
        Try
            Dim lo_Cus = wf_Open(Function() SalesTracker.ObjFrmCustomer, "Master", "Customer")
            lo_Cus.txtCusName.Text = "Layout Customer"
            lp_SaveDelete(lo_Cus, lo_Cus.grdCustomer, "cusID", "cusName", "Name", "Layout Customer", lo_Cus.btnSave, lo_Cus.btnDelete)
            Dim lo_Prod = wf_Open(Function() SalesTracker.ObjFrmProduct, "Master", "Product")
            lo_Prod.txtProName.Text = "Layout Product"
            lp_SaveDelete(lo_Prod, lo_Prod.grdProduct, "prodID", "prodName", "Name", "Layout Product", lo_Prod.btnSave, lo_Prod.btnDelete)
            Dim lo_Team = wf_Open(Function() SalesTracker.ObjFrmTeam, "Master", "Team")
            lo_Team.txtTeamName.Text = "Layout Team"
            ' A team is saved with an owner, here the "Administrator" entry of the owner list.
            lo_Team.cboOwner.SelectedIndex = lo_Team.cboOwner.FindStringExact("Administrator")
            lp_SaveDelete(lo_Team, lo_Team.grdTeam, "tID", "tName", "Team Name", "Layout Team", lo_Team.btnSave, lo_Team.btnDelete)
            Dim lo_Emp = wf_Open(Function() SalesTracker.ObjFrmEmployee, "Master", "Employee (Users)")
            lo_Emp.txtName.Text = "Layout Employee" : lo_Emp.txtLogin.Text = "layout" : lo_Emp.txtPassword.Text = "x"
            ' Profile 1 is chosen together with a login and a password for the new employee.
            lo_Emp.cboProfile.SelectedValue = 1
            lp_SaveDelete(lo_Emp, lo_Emp.grdEmployee, "empID", "empName", "Name", "Layout Employee", lo_Emp.btnSave, lo_Emp.btnDelete)
            Dim lo_Brand = wf_Open(Function() SalesTracker.go_objfrmBrand, "Master", "Brand")
            lo_Brand.txtbndName.Text = "Layout Brand"
            lp_SaveDelete(lo_Brand, lo_Brand.grdBrand, "bndID", "bndName", "Name", "Layout Brand", lo_Brand.btnSave, lo_Brand.btnDelete)
            Dim lo_Terms = wf_Open(Function() SalesTracker.go_frmMasterTerms, "Master", "Terms")
            lo_Terms.txtName.Text = "Layout Terms"
            ' The handler casts every dialog to frmTermsDetails, so any other form shown as a
            ' dialog while it is set would make the cast throw. It stays set for the Parameter and
            ' Tax screens below until Finally clears it.
            BehindLicence.OnDialog = Sub(f)
                                         CType(f, SalesTracker.frmTermsDetails).txtTermsCondition.Text = "Layout line"
                                         CType(f, SalesTracker.frmTermsDetails).btnOk.PerformClick()
                                     End Sub
            ' Adds one terms line through the dialog before Save, as
            ' TermsWithLinesAddEditCopyDelete does.
            lo_Terms.tsmTermsAdd.PerformClick()
            lp_SaveDelete(lo_Terms, lo_Terms.grdTerms, "tcID", "tcName", "Name", "Layout Terms", lo_Terms.btnSave, lo_Terms.btnDelete)
            Dim lo_Para = wf_Open(Function() SalesTracker.ObjFrmParameter, "Master", "Parameter")
            ' Parameter type 8 is selected before the name; it is the same type
            ' ParameterAddEditDelete uses.
            lo_Para.cboParaType.SelectedValue = 8
            lo_Para.TxtParameterName.Text = "Layout Region"
            lp_SaveDelete(lo_Para, lo_Para.grdParameter, "User ID", "Name", "Parameter Name", "Layout Region", lo_Para.btnSave, lo_Para.btnDelete)
            Dim lo_Tax = wf_Open(Function() SalesTracker.ObjFrmTax, "Master", "Tax")
            ' Tax also takes a percentage. Its delete button is btnMainDelete, not btnDelete.
            lo_Tax.txtTaxname.Text = "Layout Tax" : lo_Tax.txtPercentage.Text = "5"
            lp_SaveDelete(lo_Tax, lo_Tax.grdTax, "taxID", "taxName", "Tax Name", "Layout Tax", lo_Tax.btnSave, lo_Tax.btnMainDelete)
        Finally
            BehindLicence.OnDialog = Nothing
            lo_Forms.ForEach(Sub(f) f.Close())
        End Try
    End Sub

End Class
