''' <summary>The Master menu's screens, opened from the main menu: New, fill, Save, Search, grid click, edit, Delete.</summary>
<Collection("Program")>
Public Class MasterTests

    ''' <summary>
    ''' Fixture shared by the collection; its static Messages, OnDialog and Answer carry over
    ''' between tests unless reset.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    ''' <summary>Logs in when needed and clicks the menu tool at Path (captions without "&amp;").</summary>
    Private Sub wp_Menu(ByVal ParamArray Path() As String)
        ' Logs in and agrees to the terms only when the main window is missing or hidden, so later
        ' tests reuse the one already open.
        If SalesTracker.ow_Main Is Nothing OrElse Not SalesTracker.ow_Main.Visible Then
            wo_App.Login("admin", "admin")
            wo_App.AgreeToTerms()
        End If
        ' Clears Messages before the menu click, so each test's final message list starts here.
        BehindLicence.Messages.Clear()
        ' MenuTool resolves the captions to the menu item; clicking it opens the screen or keeps
        ' the open one.
        Dim lo_Item As ToolStripMenuItem = BehindLicence.MenuTool(Path)
        lo_Item.PerformClick()
    End Sub

    ''' <summary>Opens the screen's search panel when hidden, types Text into Field and clicks Search or Show All.</summary>
    Private Shared Sub wp_Search(ByVal Screen As Form, ByVal Button As Button, Optional ByVal Field As TextBox = Nothing, Optional ByVal Text As String = "")
        ' Button.PerformClick has no effect on an invisible button, so the hidden search panel is
        ' shown through the screen's non-public btnShowSearch first.
        If Not Button.Visible Then CType(Screen.GetType().GetProperty("btnShowSearch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Screen), ToolStripItem).PerformClick()
        ' Show All calls pass no field, so the search text is left as it is.
        If Field IsNot Nothing Then Field.Text = Text
        Button.PerformClick()
    End Sub

    ''' <summary>Clicks the grid row that shows Text, as the user would; fails when no row shows it.</summary>
    Private Shared Sub wp_ClickRow(ByVal Grid As DataGridView, ByVal Text As String)
        ' Matches any cell of a row. First throws when no row shows Text, and the first match
        ' wins, so each test uses names no other row carries.
        Dim lo_Row As DataGridViewRow = Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) (c.Value & "") = Text))
        BehindLicence.ClickRow(Grid, lo_Row)
    End Sub

    Private Shared Sub wp_SelectFirstRow(ByVal Grid As DataGridView)
        ' The first visible cell is used because making a hidden cell current throws. Row 0 must
        ' exist.
        Grid.CurrentCell = Grid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
    End Sub

    ''' <summary>Shows all rows, clicks the row showing Name and Delete; returns the last message.</summary>
    Private Shared Function wf_DeleteUsed(ByVal Screen As Form, ByVal Grid As DataGridView, ByVal ShowAll As Button, ByVal Delete As Object, ByVal Name As String) As String
        ' Show All first lists the row whatever search an earlier step left on the screen.
        wp_Search(Screen, ShowAll)
        wp_ClickRow(Grid, Name)
        ' Messages is cleared after the row click, so Last is the final message of Delete alone.
        ' Last throws if Delete raised none.
        BehindLicence.Messages.Clear()
        ' Delete is typed Object because Button and ToolStripItem share no PerformClick member;
        ' the call is late bound.
        Delete.PerformClick()
        Return BehindLicence.Messages.Last()
    End Function

    Private Shared Function wf_Shows(ByVal Grid As DataGridView, ByVal Text As String) As Boolean
        ' Same cell match as wp_ClickRow, but it returns False instead of throwing.
        Return Grid.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) (c.Value & "") = Text))
    End Function

    ''' <summary>The first value the query returns, Nothing when it returns no row.</summary>
    Private Shared Function wf_Value(ByVal SQL As String, ByVal ParamArray Values() As Object) As Object
        ' Values bind in order to @p0, @p1 and so on, as the queries here use them. A row whose
        ' first column is null yields DBNull, not Nothing.
        Dim lo_Table As DataTable = SalesTracker.clsDataStore.Access.FillStatement_Param(SQL, Values)
        Return If(lo_Table.Rows.Count = 0, Nothing, lo_Table.Rows(0)(0))
    End Function

    <Fact>
    Public Sub ParameterAddEditDelete()
        wp_Menu("Master", "Parameter")
        Dim lo_Form As SalesTracker.frmParameter = SalesTracker.ObjFrmParameter
        ' New empties the form, so the following Save adds a row.
        lo_Form.btnNew.PerformClick()
        lo_Form.cboParaType.SelectedValue = 8
        lo_Form.TxtParameterName.Text = "rd Region"
        lo_Form.btnSave.PerformClick()
        ' The ID is read once, so the asserts after the rename follow the same row.
        Dim ll_ID As Long = wf_Value("SELECT usrcID FROM usrChild WHERE usrpID = 8 AND usrcName = @p0", "rd Region")
        wp_Search(lo_Form, lo_Form.btnSearch, lo_Form.txtTypeName, "rd Region")
        Assert.Equal(1, lo_Form.grdParameter.RowCount)
        wp_ClickRow(lo_Form.grdParameter, "rd Region")
        ' Clicking the row loads its type back into the type list.
        Assert.Equal(8, lo_Form.cboParaType.SelectedValue)
        lo_Form.TxtParameterName.Text = "rd Region 2"
        ' With a row clicked, Save updates it; the check by the same ID shows no second row was
        ' added.
        lo_Form.btnSave.PerformClick()
        Assert.Equal("rd Region 2", wf_Value("SELECT usrcName FROM usrChild WHERE usrcID = @p0", ll_ID))
        wp_ClickRow(lo_Form.grdParameter, "rd Region 2")
        lo_Form.btnDelete.PerformClick()
        Assert.Null(wf_Value("SELECT usrcName FROM usrChild WHERE usrcID = @p0", ll_ID))
        Assert.False(wf_Shows(lo_Form.grdParameter, "rd Region 2"))
        ' The full message sequence: two saves, Delete's question, then its confirmation.
        Assert.Equal({"Parameter Saved.", "Parameter Saved.", "Do you wish to delete selected Parameter ?", "Parameter Deleted."}, BehindLicence.Messages)
    End Sub

    ''' <summary>Also the "+" and "R" buttons of customer type and region: the parameter screen opens on that type.</summary>
    <Fact>
    Public Sub CustomerWithContactAddEditDelete()
        wp_Menu("Master", "Customer")
        Dim lo_Form As SalesTracker.frmCustomer = SalesTracker.ObjFrmCustomer
        ' Each "+" opens the parameter screen on its type. The name is "rd " plus that type's
        ' text, so a type shown as "Region" gives "rd Region". The two names are picked from the
        ' lists below.
        For Each lo_Add As Button In {lo_Form.btnAddCustomerType, lo_Form.btnAddRegion}
            lo_Add.PerformClick()
            SalesTracker.ObjFrmParameter.TxtParameterName.Text = "rd " & SalesTracker.ObjFrmParameter.cboParaType.Text
            SalesTracker.ObjFrmParameter.btnSave.PerformClick()
        Next
        ' The refresh buttons reload both lists, so the new parameters can be found by
        ' FindStringExact.
        lo_Form.btnRefreshCustType.PerformClick()
        lo_Form.btnRefreshRegion.PerformClick()
        lo_Form.btnNew.PerformClick()
        lo_Form.txtCusName.Text = "rd Customer"
        lo_Form.txtCusEmail.Text = "rd@example.com"
        lo_Form.cboCustomerType.SelectedIndex = lo_Form.cboCustomerType.FindStringExact("rd Customer Type")
        lo_Form.cboRegion.SelectedIndex = lo_Form.cboRegion.FindStringExact("rd Region")
        ' The contact dialog opens empty on Add and filled on Edit. The first pass therefore types
        ' "rd Contact" and the edit pass "rd Contact 2".
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Con As SalesTracker.frmCustomerContact = f
                                     lo_Con.txtCusConName.Text = If(lo_Con.txtCusConName.Text = "", "rd Contact", "rd Contact 2")
                                     lo_Con.btnCusOk.PerformClick()
                                 End Sub
        ' Adds the contact in the grid; Save then writes the customer and its contact together.
        lo_Form.tsmiCusConAdd.PerformClick()
        lo_Form.btnSave.PerformClick()
        Dim ll_ID As Long = wf_Value("SELECT cusID FROM Customer WHERE cusName = @p0", "rd Customer")
        Assert.Equal("rd Contact", wf_Value("SELECT cConName FROM CustomerContact WHERE cusID = @p0", ll_ID))
        wp_Search(lo_Form, lo_Form.btnSearch1, lo_Form.txtSCustName, "rd Customer")
        Assert.Equal(1, lo_Form.grdCustomer.RowCount)
        wp_ClickRow(lo_Form.grdCustomer, "rd Customer")
        Assert.Equal({"rd@example.com", "rd Customer Type", "rd Region"}, {lo_Form.txtCusEmail.Text, lo_Form.cboCustomerType.Text, lo_Form.cboRegion.Text})
        lo_Form.txtCusName.Text = "rd Customer 2"
        ' A contact row must be current for Edit to open the dialog on it.
        wp_SelectFirstRow(lo_Form.grdCustomerContact)
        lo_Form.tsmiCusConEdit.PerformClick()
        ' Cleared after the edit, so no later dialog runs this handler.
        BehindLicence.OnDialog = Nothing
        lo_Form.btnSave.PerformClick()
        Assert.Equal("rd Customer 2", wf_Value("SELECT cusName FROM Customer WHERE cusID = @p0", ll_ID))
        Assert.Equal("rd Contact 2", wf_Value("SELECT cConName FROM CustomerContact WHERE cusID = @p0", ll_ID))
        wp_ClickRow(lo_Form.grdCustomer, "rd Customer 2")
        lo_Form.btnDelete.PerformClick()
        Assert.Null(wf_Value("SELECT cusName FROM Customer WHERE cusID = @p0", ll_ID))
        ' Deleting the customer also removes its contact rows.
        Assert.Null(wf_Value("SELECT cConName FROM CustomerContact WHERE cusID = @p0", ll_ID))
        Assert.False(wf_Shows(lo_Form.grdCustomer, "rd Customer 2"))
        ' Messages was last cleared at the menu click, so the two parameter saves from the "+"
        ' buttons are part of the list.
        Assert.Equal({"Parameter Saved.", "Parameter Saved.", "Customer Saved.", "Customer Saved.", "Do you wish to delete selected Customer ?", "Customer Deleted."}, BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub ProductAddEditDelete()
        wp_Menu("Master", "Product")
        Dim lo_Form As SalesTracker.frmProduct = SalesTracker.ObjFrmProduct
        lo_Form.btnNew.PerformClick()
        lo_Form.txtProName.Text = "rd Product"
        ' Choosing the type by text requires a "Spare Part" entry in the product type list.
        lo_Form.cboProductType.SelectedIndex = lo_Form.cboProductType.FindStringExact("Spare Part")
        lo_Form.txtProdPrice.Text = "12.5"
        lo_Form.btnSave.PerformClick()
        Dim ll_ID As Long = wf_Value("SELECT prodID FROM Product WHERE prodName = @p0", "rd Product")
        wp_Search(lo_Form, lo_Form.btnSearch, lo_Form.txtSProductName, "rd Product")
        Assert.Equal(1, lo_Form.grdProduct.RowCount)
        wp_ClickRow(lo_Form.grdProduct, "rd Product")
        Assert.Equal("Spare Part", lo_Form.cboProductType.Text)
        ' Compared as numbers, so the check does not depend on how the text box formats 12.5.
        Assert.Equal(12.5, CDbl(lo_Form.txtProdPrice.Text))
        lo_Form.txtProdPrice.Text = "20"
        lo_Form.btnSave.PerformClick()
        ' The price is updated on the same product ID.
        Assert.Equal(20.0, CDbl(wf_Value("SELECT prodPrice FROM Product WHERE prodID = @p0", ll_ID)))
        ' The name is unchanged, so the row is still found by "rd Product".
        wp_ClickRow(lo_Form.grdProduct, "rd Product")
        lo_Form.btnDelete.PerformClick()
        Assert.Null(wf_Value("SELECT prodID FROM Product WHERE prodID = @p0", ll_ID))
        Assert.False(wf_Shows(lo_Form.grdProduct, "rd Product"))
        Assert.Equal({"Product Saved.", "Product Saved.", "Do you wish to delete selected Product ?", "Product Deleted."}, BehindLicence.Messages)
    End Sub

    ''' <summary>
    ''' The Upload Product screen with Sheet's rows in its grid and Save enabled, as its Upload leaves
    ''' them from a valid sheet (Mono has no OleDb to read the file itself).
    ''' </summary>
    Private Function wf_UploadProduct(ByVal Sheet As DataTable) As SalesTracker.lblWarining
        ' Opened through Organization > Upload > Product.
        Dim lo_Form As SalesTracker.lblWarining = wo_App.Open(Function() SalesTracker.ObjFrmUploadProduct, "Organization", "Upload", "Product")
        Dim lo_Data As New DataSet
        ' Tables.Add throws for a table that already belongs to another DataSet, so each call
        ' needs a fresh Sheet. DataMember then picks it by the name set here.
        Sheet.TableName = "sheet1"
        lo_Data.Tables.Add(Sheet)
        lo_Form.grdProduct.DataSource = lo_Data
        lo_Form.grdProduct.DataMember = "sheet1"
        ' The screen's private wp_AddTableStyles is invoked by reflection to apply its column
        ' styles to the bound rows.
        GetType(SalesTracker.lblWarining).GetMethod("wp_AddTableStyles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lo_Form, Nothing)
        ' Save is enabled by hand because no upload ran.
        lo_Form.btnSave.Enabled = True
        Return lo_Form
    End Function

    ''' <summary>Save clicked with a bought licence, and the upload's timer left to tick until it stops.</summary>
    Private Shared Sub wp_SaveUpload(ByVal Screen As SalesTracker.lblWarining)
        ' The licence type is a shared global. The save runs under BUY, and Finally puts the old
        ' type back.
        Dim ll_Type As Long = SalesTracker.lg_LicenseType
        SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
        Try
            BehindLicence.Messages.Clear()
            ' A 50 ms interval makes the upload's ticks come quickly.
            Screen.Tmruploadprod.Interval = 50
            Screen.btnSave.PerformClick()
            ' The 20-second limit ends the wait even if the timer never stops. DoEvents pumps the
            ' message queue, so the timer's Tick runs on this thread while the loop waits.
            Dim ld_Until As Date = Now.AddSeconds(20)
            Do While Screen.Tmruploadprod.Enabled AndAlso Now < ld_Until
                Application.DoEvents()
            Loop
        Finally
            SalesTracker.lg_LicenseType = ll_Type
        End Try
    End Sub

    <Fact>
    Public Sub ProductUploadSavesAFractionalPriceWhereTheDecimalSeparatorIsAComma()
        Dim lo_Sheet As New DataTable
        ' Price is a Double column, so the sheet holds the number 12.5 rather than text.
        lo_Sheet.Columns.Add("Name") : lo_Sheet.Columns.Add("Code") : lo_Sheet.Columns.Add("Description") : lo_Sheet.Columns.Add("Price", GetType(Double))
        lo_Sheet.Rows.Add("rd Uploaded Price", "RU1", "rd", 12.5)
        Dim lo_Form As SalesTracker.lblWarining = wf_UploadProduct(lo_Sheet)
        Try
            ' The save runs under a decimal-comma culture. The stored price must still read 12.5,
            ' and the only message is the upload's success.
            BehindLicence.UnderDecimalComma(Sub() wp_SaveUpload(lo_Form))
        Finally
            ' Closed before the asserts, so a failed assert cannot leave the upload screen open.
            lo_Form.Close()
        End Try
        Try
            Assert.Equal(12.5, CDbl(wf_Value("SELECT prodPrice FROM Product WHERE prodName = @p0", "rd Uploaded Price")))
            Assert.Equal({"Product uploaded sucessfully"}, BehindLicence.Messages)
        Finally
            ' Removes the uploaded product even when an assert failed.
            SalesTracker.clsDataStore.Access.FillStatement_Param("DELETE FROM Product WHERE prodName = @p0", "rd Uploaded Price")
        End Try
    End Sub

    <Fact>
    Public Sub ProductUploadStoppedByAPriceThatIsNoNumberKeepsItsRowsAndLetsSaveAgain()
        Dim lo_Sheet As New DataTable
        ' Price is left as text, so a value such as "n/a" can sit in the sheet.
        lo_Sheet.Columns.Add("Name") : lo_Sheet.Columns.Add("Code") : lo_Sheet.Columns.Add("Description") : lo_Sheet.Columns.Add("Price")
        ' A valid row comes before the bad one, to show that rows read before the failure are not
        ' saved either.
        lo_Sheet.Rows.Add("rd Upload Before", "RU2", "rd", "4")
        lo_Sheet.Rows.Add("rd Upload Bad Price", "RU3", "rd", "n/a")
        Dim lo_Form As SalesTracker.lblWarining = wf_UploadProduct(lo_Sheet)
        Try
            wp_SaveUpload(lo_Form)
            Assert.Null(wf_Value("SELECT prodID FROM Product WHERE prodName = @p0", "rd Upload Before"))
            ' Both rows stay in the grid, and Save, New and Upload are all enabled again.
            Assert.Equal(2, lo_Form.grdProduct.RowCount)
            Assert.Equal({True, True, True}, {lo_Form.btnSave.Enabled, lo_Form.btnNew.Enabled, lo_Form.btnUpload.Enabled})
        Finally
            ' Deletes the first row in case it was saved, before the screen closes.
            SalesTracker.clsDataStore.Access.FillStatement_Param("DELETE FROM Product WHERE prodName = @p0", "rd Upload Before")
            lo_Form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BrandAddEditDelete()
        wp_Menu("Master", "Brand")
        Dim lo_Form As SalesTracker.frmBrand = SalesTracker.go_objfrmBrand
        lo_Form.btnNew.PerformClick()
        lo_Form.txtbndName.Text = "rd Brand"
        lo_Form.txtbndEmail.Text = "brand@example.com"
        lo_Form.btnSave.PerformClick()
        Dim ll_ID As Long = wf_Value("SELECT bndID FROM Brand WHERE bndName = @p0", "rd Brand")
        wp_Search(lo_Form, lo_Form.btnSearch, lo_Form.txtSearchName, "rd Brand")
        Assert.Equal(1, lo_Form.grdBrand.RowCount)
        wp_ClickRow(lo_Form.grdBrand, "rd Brand")
        ' Clicking the row loads the saved email back.
        Assert.Equal("brand@example.com", lo_Form.txtbndEmail.Text)
        lo_Form.txtbndName.Text = "rd Brand 2"
        lo_Form.btnSave.PerformClick()
        Assert.Equal("rd Brand 2", wf_Value("SELECT bndName FROM Brand WHERE bndID = @p0", ll_ID))
        wp_ClickRow(lo_Form.grdBrand, "rd Brand 2")
        lo_Form.btnDelete.PerformClick()
        Assert.Null(wf_Value("SELECT bndID FROM Brand WHERE bndID = @p0", ll_ID))
        Assert.False(wf_Shows(lo_Form.grdBrand, "rd Brand 2"))
        Assert.Equal({"Brand Saved", "Brand Saved", "Do you wish to Delete the selected Brand?", "Brand Deleted"}, BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub TaxAddEditDelete()
        wp_Menu("Master", "Tax")
        Dim lo_Form As SalesTracker.frmTax = SalesTracker.ObjFrmTax
        lo_Form.btnNew.PerformClick()
        lo_Form.txtTaxname.Text = "rd Tax"
        lo_Form.txtPercentage.Text = "7.5"
        lo_Form.btnSave.PerformClick()
        Dim ll_ID As Long = wf_Value("SELECT taxID FROM Tax WHERE taxName = @p0", "rd Tax")
        wp_Search(lo_Form, lo_Form.btnSearch, lo_Form.txtSTaxName, "rd Tax")
        Assert.Equal(1, lo_Form.grdTax.RowCount)
        wp_ClickRow(lo_Form.grdTax, "rd Tax")
        ' The percentage comes back as 7.5 when compared as a number.
        Assert.Equal(7.5, CDbl(lo_Form.txtPercentage.Text))
        lo_Form.txtPercentage.Text = "9"
        lo_Form.btnSave.PerformClick()
        Assert.Equal(9.0, CDbl(wf_Value("SELECT taxPercentage FROM Tax WHERE taxID = @p0", ll_ID)))
        wp_ClickRow(lo_Form.grdTax, "rd Tax")
        lo_Form.btnMainDelete.PerformClick()
        Assert.Null(wf_Value("SELECT taxID FROM Tax WHERE taxID = @p0", ll_ID))
        Assert.False(wf_Shows(lo_Form.grdTax, "rd Tax"))
        Assert.Equal({"Tax Saved.", "Tax Saved.", "Do you wish to delete selected Tax ?", "Tax Deleted."}, BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub TermsWithLinesAddEditCopyDelete()
        wp_Menu("Master", "Terms")
        Dim lo_Form As SalesTracker.frmTerms = SalesTracker.go_frmMasterTerms
        lo_Form.btnNew.PerformClick()
        lo_Form.txtName.Text = "rd Terms"
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Line As SalesTracker.frmTermsDetails = f
                                     lo_Line.txtTermsCondition.Text = If(lo_Line.txtTermsCondition.Text = "", "rd line", "rd line 2")
                                     lo_Line.btnOk.PerformClick()
                                 End Sub
        lo_Form.tsmTermsAdd.PerformClick()
        lo_Form.btnSave.PerformClick()
        Dim ll_ID As Long = wf_Value("SELECT tcID FROM Terms WHERE tcName = @p0", "rd Terms")
        Assert.Equal("rd line", wf_Value("SELECT tdTerm FROM TermsDetails WHERE tcID = @p0", ll_ID))
        wp_Search(lo_Form, lo_Form.btnSearch, lo_Form.txtSearchName, "rd Terms")
        Assert.Equal(1, lo_Form.grdTerms.RowCount)
        wp_ClickRow(lo_Form.grdTerms, "rd Terms")
        Assert.True(wf_Shows(lo_Form.grdTermsDetails, "rd line"))
        ' A line row must be current for Edit to open it.
        wp_SelectFirstRow(lo_Form.grdTermsDetails)
        lo_Form.tsmTermsEdit.PerformClick()
        BehindLicence.OnDialog = Nothing
        lo_Form.btnSave.PerformClick()
        Assert.Equal("rd line 2", wf_Value("SELECT tdTerm FROM TermsDetails WHERE tcID = @p0", ll_ID))
        ' Show All lists every terms row, so the copy saved below also appears for the delete
        ' loop.
        wp_Search(lo_Form, lo_Form.btnShowAll)
        wp_ClickRow(lo_Form.grdTerms, "rd Terms")
        ' Create Copy then Save adds "Copy - rd Terms" with the same line; the original keeps its
        ' own line.
        lo_Form.tsmiCreateCopy.PerformClick()
        lo_Form.btnSave.PerformClick()
        Dim ll_Copy As Long = wf_Value("SELECT tcID FROM Terms WHERE tcName = @p0", "Copy - rd Terms")
        Assert.Equal("rd line 2", wf_Value("SELECT tdTerm FROM TermsDetails WHERE tcID = @p0", ll_Copy))
        Assert.Equal("rd line 2", wf_Value("SELECT tdTerm FROM TermsDetails WHERE tcID = @p0", ll_ID))
        For Each ls_Name As String In {"rd Terms", "Copy - rd Terms"}
            wp_ClickRow(lo_Form.grdTerms, ls_Name)
            ' Each Delete's question is answered by the fixture;
            ' QuickAddOpensParameterScreenOnItsType sets BehindLicence.Answer back to Yes when
            ' done.
            lo_Form.btnDelete.PerformClick()
        Next
        ' Both IDs are bound, so one query checks that neither terms row is left.
        Assert.Null(wf_Value("SELECT tcID FROM Terms WHERE tcID IN (@p0, @p1)", ll_ID, ll_Copy))
        Assert.Null(wf_Value("SELECT tdID FROM TermsDetails WHERE tcID IN (@p0, @p1)", ll_ID, ll_Copy))
        Assert.False(wf_Shows(lo_Form.grdTerms, "rd Terms"))
    End Sub

    <Fact>
    Public Sub EmployeeWithAdhocEmployeeAddEditDelete()
        wp_Menu("Master", "Employee (Users)")
        Dim lo_Form As SalesTracker.frmEmployee = SalesTracker.ObjFrmEmployee
        lo_Form.btnNew.PerformClick()
        lo_Form.txtName.Text = "rd Employee"
        lo_Form.txtLogin.Text = "rdemp"
        lo_Form.txtPassword.Text = "rdpw"
        ' "2,5" is typed as the user of a decimal-comma culture would. Save below runs under that
        ' culture, so it must store 2.5.
        lo_Form.txtMonthlyTarget.Text = "2,5"
        lo_Form.cboProfile.SelectedValue = 1
        lo_Form.cboDesignation.SelectedIndex = lo_Form.cboDesignation.FindStringExact("Manager")
        ' The adhoc dialog picks the "Administrator" entry and confirms.
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Adhoc As SalesTracker.frmAdhocEmployee = f
                                     lo_Adhoc.cboTeam.SelectedIndex = lo_Adhoc.cboTeam.FindStringExact("Administrator")
                                     lo_Adhoc.btnOk.PerformClick()
                                 End Sub
        lo_Form.tsmiAdhocEmpAdd.PerformClick()
        ' An inactive team is inserted to check that the adhoc team list leaves inactive teams
        ' out.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Team (tName, tIsActive) VALUES (@p0, 0)", "rd Inactive Team")
        ' Starts True, so the assert fails as well when the team dialog never opens.
        Dim lb_Listed As Boolean = True
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Team As SalesTracker.frmAdhocTeam = f
                                     lo_Team.btnTeamRefresh.PerformClick()
                                     ' The list is refreshed first, so it reflects the inserted
                                     ' team.
                                     lb_Listed = lo_Team.cboTeam.FindStringExact("rd Inactive Team") >= 0
                                     lo_Team.Close()
                                 End Sub
        lo_Form.tsmAdd.PerformClick()
        Assert.False(lb_Listed)
        SalesTracker.clsDataStore.Access.FillStatement_Param("DELETE FROM Team WHERE tName = @p0", "rd Inactive Team")
        BehindLicence.OnDialog = Nothing
        ' AddressOf hands over the click itself, so the whole Save runs under the decimal-comma
        ' culture.
        BehindLicence.UnderDecimalComma(AddressOf lo_Form.btnSave.PerformClick)
        Dim ll_ID As Long = wf_Value("SELECT empID FROM Employee WHERE empLoginID = @p0", "rdemp")
        Assert.Equal(2.5, CDbl(wf_Value("SELECT empMonthlyTarget FROM Employee WHERE empID = @p0", ll_ID)))
        ' The adhoc row saved for "Administrator" holds empID 1 against the new employee.
        Assert.Equal(1L, CLng(wf_Value("SELECT empID FROM AdhocEmployee WHERE ateReportingTo_EmpID = @p0", ll_ID)))
        wp_Search(lo_Form, lo_Form.btnSearch, lo_Form.txtSearchName, "rd Employee")
        Assert.Equal(1, lo_Form.grdEmployee.RowCount)
        wp_ClickRow(lo_Form.grdEmployee, "rd Employee")
        Assert.Equal("Manager", lo_Form.cboDesignation.Text)
        Assert.Equal(1, lo_Form.cboProfile.SelectedValue)
        Assert.Equal("rdemp", lo_Form.txtLogin.Text)
        Assert.True(wf_Shows(lo_Form.grdAdhocEmployee, "Administrator"))
        lo_Form.txtName.Text = "rd Employee 2"
        lo_Form.txtMonthlyTarget.Text = "1,5"
        ' A row must be current for the adhoc delete; the Save after it writes the removal.
        wp_SelectFirstRow(lo_Form.grdAdhocEmployee)
        lo_Form.tsmiAdhocEmpDelete.PerformClick()
        BehindLicence.UnderDecimalComma(AddressOf lo_Form.btnSave.PerformClick)
        Assert.Equal("rd Employee 2", wf_Value("SELECT empName FROM Employee WHERE empID = @p0", ll_ID))
        Assert.Equal(1.5, CDbl(wf_Value("SELECT empMonthlyTarget FROM Employee WHERE empID = @p0", ll_ID)))
        Assert.Null(wf_Value("SELECT empID FROM AdhocEmployee WHERE ateReportingTo_EmpID = @p0", ll_ID))
        ' Show All lists the renamed row whatever filter the last search left.
        wp_Search(lo_Form, lo_Form.btnShowAll)
        wp_ClickRow(lo_Form.grdEmployee, "rd Employee 2")
        lo_Form.btnDelete.PerformClick()
        Assert.Null(wf_Value("SELECT empID FROM Employee WHERE empID = @p0", ll_ID))
        Assert.False(wf_Shows(lo_Form.grdEmployee, "rd Employee 2"))
        Assert.Equal({"Employee Saved.", "Employee Saved.", "Do you wish to delete selected Employee ?", "Employee Deleted."}, BehindLicence.Messages)
    End Sub

    ''' <summary>A bought licence whose users are all taken: an active employee is still edited, a new one is refused.</summary>
    <Fact>
    Public Sub EmployeeEditedAndAddRefusedAtTheUserCap()
        ' Inserted before counting, so the active-user count set below includes this employee.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Employee (empName, empLoginID, empPassword, profID, empIsActive) VALUES (@p0, @p0, @p0, 1, 1)", "rd Licensed")
        wp_Menu("Master", "Employee (Users)")
        Dim lo_Form As SalesTracker.frmEmployee = SalesTracker.ObjFrmEmployee
        Dim ll_Users As Long = SalesTracker.og_License.NoOfUsers
        Dim ll_Type As Long = SalesTracker.lg_LicenseType
        ' The cap is set to the current active count, so it is exactly reached. With five active
        ' employees, for example, NoOfUsers is 5; editing one of those five saves, while adding a
        ' sixth is refused.
        SalesTracker.og_License.NoOfUsers = CLng(wf_Value("SELECT COUNT(*) FROM Employee WHERE empIsActive = 1"))
        SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
        Try
            wp_Search(lo_Form, lo_Form.btnShowAll)
            wp_ClickRow(lo_Form.grdEmployee, "rd Licensed")
            lo_Form.txtTelNo.Text = "555 0104"
            lo_Form.btnSave.PerformClick()
            ' `& ""` turns a null phone column into text for the comparison.
            Assert.Equal("555 0104", wf_Value("SELECT empTelNo FROM Employee WHERE empLoginID = @p0", "rd Licensed") & "")
            lo_Form.btnNew.PerformClick()
            lo_Form.txtName.Text = "rd Past Cap" : lo_Form.txtLogin.Text = "rd Past Cap" : lo_Form.txtPassword.Text = "x"
            lo_Form.cboProfile.SelectedValue = 1
            lo_Form.btnSave.PerformClick()
            Assert.Null(wf_Value("SELECT empID FROM Employee WHERE empLoginID = @p0", "rd Past Cap"))
            ' Only two messages: the edit's confirmation and the cap refusal for the new employee.
            Assert.Equal({"Employee Saved.", "You have exceeded the maximum user limit." & vbCrLf & " Kindly deactivate current employee."}, BehindLicence.Messages)
        Finally
            ' The cap and licence type are globals, so both are put back even when an assert
            ' failed.
            SalesTracker.og_License.NoOfUsers = ll_Users
            SalesTracker.lg_LicenseType = ll_Type
        End Try
    End Sub

    <Fact>
    Public Sub TeamWithMemberAddEditDelete()
        ' An active employee is inserted as the team member to pick.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Employee (empName, empLoginID, empPassword, profID, empIsActive) VALUES (@p0, @p0, @p0, 1, 1)", "rd Member")
        Dim ll_Member As Long = wf_Value("SELECT empID FROM Employee WHERE empName = @p0", "rd Member")
        ' Closing the Team screen makes the menu click create it again after the insert.
        If SalesTracker.ObjFrmTeam IsNot Nothing Then SalesTracker.ObjFrmTeam.Close()
        wp_Menu("Master", "Team")
        Dim lo_Form As SalesTracker.frmTeam = SalesTracker.ObjFrmTeam
        lo_Form.btnNew.PerformClick()
        lo_Form.txtTeamName.Text = "rd Team"
        lo_Form.cboOwner.SelectedIndex = lo_Form.cboOwner.FindStringExact("Administrator")
        lo_Form.cboType.SelectedIndex = lo_Form.cboType.FindStringExact("Branch")
        ' The member dialog picks "rd Member" by its text and confirms.
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Member As SalesTracker.FrmTeamMember = f
                                     lo_Member.cboTeamMember.SelectedIndex = lo_Member.cboTeamMember.FindStringExact("rd Member")
                                     lo_Member.btnOk.PerformClick()
                                 End Sub
        lo_Form.tsmAdd.PerformClick()
        BehindLicence.OnDialog = Nothing
        lo_Form.btnSave.PerformClick()
        Dim ll_ID As Long = wf_Value("SELECT tID FROM Team WHERE tName = @p0", "rd Team")
        ' The team's owner is stored as empID 1, the "Administrator" entry.
        Assert.Equal(1L, CLng(wf_Value("SELECT empID FROM Team WHERE tID = @p0", ll_ID)))
        Assert.Equal(ll_Member, CLng(wf_Value("SELECT empID FROM TeamEmployee WHERE tID = @p0", ll_ID)))
        wp_Search(lo_Form, lo_Form.btnSearch, lo_Form.txtSName, "rd Team")
        Assert.Equal(1, lo_Form.grdTeam.RowCount)
        wp_ClickRow(lo_Form.grdTeam, "rd Team")
        Assert.Equal({"Administrator", "Branch"}, {lo_Form.cboOwner.Text, lo_Form.cboType.Text})
        Assert.True(wf_Shows(lo_Form.grdTeamMember, "rd Member"))
        lo_Form.txtTeamName.Text = "rd Team 2"
        wp_SelectFirstRow(lo_Form.grdTeamMember)
        lo_Form.tsmDelete.PerformClick()
        ' The report-title tab is selected so its copy button is shown; PerformClick skips a
        ' button that cannot be selected.
        lo_Form.utcTeam.Tabs("TeamReportTitle").Selected = True
        lo_Form.btnCopyFromCp.PerformClick()
        lo_Form.btnSave.PerformClick()
        ' Compares the whole row: the new name, and a report name equal to sscText1 of settings
        ' row 11, which the copy button fetched.
        Assert.Equal({"rd Team 2", wf_Value("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = 11")}, SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT tName, tReportName FROM Team WHERE tID = @p0", ll_ID).Rows(0).ItemArray)
        ' The removed member is gone from TeamEmployee after Save.
        Assert.Null(wf_Value("SELECT empID FROM TeamEmployee WHERE tID = @p0", ll_ID))
        wp_Search(lo_Form, lo_Form.btnSearchAll)
        wp_ClickRow(lo_Form.grdTeam, "rd Team 2")
        lo_Form.tsmiTeamDeactivate.PerformClick()
        Assert.False(CBool(wf_Value("SELECT tIsActive FROM Team WHERE tID = @p0", ll_ID)))
        ' The list bound after deactivating no longer shows the team.
        Assert.False(wf_Shows(lo_Form.grdTeam, "rd Team 2"))
        ' Search All lists the inactive team again, so it can be clicked and activated.
        wp_Search(lo_Form, lo_Form.btnSearchAll)
        wp_ClickRow(lo_Form.grdTeam, "rd Team 2")
        lo_Form.tsmiTeamActivate.PerformClick()
        Assert.True(CBool(wf_Value("SELECT tIsActive FROM Team WHERE tID = @p0", ll_ID)))
        wp_ClickRow(lo_Form.grdTeam, "rd Team 2")
        lo_Form.btnDelete.PerformClick()
        Assert.Null(wf_Value("SELECT tID FROM Team WHERE tID = @p0", ll_ID))
        Assert.False(wf_Shows(lo_Form.grdTeam, "rd Team 2"))
        ' Messages collected since the menu click: two saves, deactivate, activate, then Delete's
        ' question and confirmation.
        Assert.Equal({"Team Saved.", "Team Saved.", "Team deactivated.", "Team activated.", "Do you wish to delete selected Team ?", "Team Deleted."}, BehindLicence.Messages)
    End Sub

    ''' <summary>Deleting a team takes its product and brand rows with it, so that brand can then be deleted.</summary>
    <Fact>
    Public Sub TeamDeletedWithItsProductsAndBrands()
        ' Appends SELECT @@IDENTITY, so each insert returns the new row's ID as a Long. For the
        ' link-table inserts the returned value is ignored.
        Dim A As Func(Of String, Object(), Long) = Function(s, v) SalesTracker.clsDataStore.Access.FillStatement_Param(s & "; SELECT @@IDENTITY", v).Rows(0)(0)
        Dim ll_Team As Long = A("INSERT INTO Team (tName, empID, tIsActive) VALUES (@p0, 1, 1)", {"rd Stocked Team"})
        Dim ll_Product As Long = A("INSERT INTO Product (prodName, prodPrice, prodIsActive) VALUES (@p0, 1, 1)", {"rd Stocked Product"})
        Dim ll_Brand As Long = A("INSERT INTO Brand (bndName, bndIsActive) VALUES (@p0, 1)", {"rd Stocked Brand"})
        A("INSERT INTO TeamProducts (tID, prodID) VALUES (@p0, @p1)", {ll_Team, ll_Product})
        A("INSERT INTO TeamBrands (tID, bndID) VALUES (@p0, @p1)", {ll_Team, ll_Brand})
        ' Closed so the menu click creates the Team screen again and lists the inserted team.
        If SalesTracker.ObjFrmTeam IsNot Nothing Then SalesTracker.ObjFrmTeam.Close()
        wp_Menu("Master", "Team")
        Dim lo_Team = SalesTracker.ObjFrmTeam
        Assert.Equal("Team Deleted.", wf_DeleteUsed(lo_Team, lo_Team.grdTeam, lo_Team.btnSearchAll, lo_Team.btnDelete, "rd Stocked Team"))
        ' @p0 appears twice but binds one value. The sum is 0 only when both TeamProducts and
        ' TeamBrands lost the team's rows.
        Assert.Equal(0, CInt(wf_Value("SELECT (SELECT COUNT(*) FROM TeamProducts WHERE tID = @p0) + (SELECT COUNT(*) FROM TeamBrands WHERE tID = @p0)", ll_Team)))
        wp_Menu("Master", "Brand")
        Dim lo_Brand = SalesTracker.go_objfrmBrand
        ' The brand's only use was the TeamBrands row, so with that gone its Delete succeeds.
        Assert.Equal("Brand Deleted", wf_DeleteUsed(lo_Brand, lo_Brand.grdBrand, lo_Brand.btnShowAll, lo_Brand.btnDelete, "rd Stocked Brand"))
    End Sub

    ''' <summary>A master row that another record uses is not deleted: Delete says where it is used. On a trial,
    ''' activating and deactivating users is refused.</summary>
    <Fact>
    Public Sub InUseMastersAreNotDeletedAndTrialRefusesUserActivation()
        ' Same insert helper: each call returns the new row's ID.
        Dim A As Func(Of String, Object(), Long) = Function(s, v) SalesTracker.clsDataStore.Access.FillStatement_Param(s & "; SELECT @@IDENTITY", v).Rows(0)(0)
        ' A region parameter of type 8, used by the customer inserted below.
        Dim ll_Region As Long = A("INSERT INTO usrChild (usrpID, usrcName, usrcIsActive) VALUES (8, @p0, 1)", {"rd Used Region"})
        Dim ll_Owner As Long = A("INSERT INTO Employee (empName, empLoginID, empPassword, profID, empIsActive) VALUES (@p0, @p0, @p0, 1, 1)", {"rd Used Owner"})
        Dim ll_Team As Long = A("INSERT INTO Team (tName, empID, tIsActive) VALUES (@p0, @p1, 1)", {"rd Used Team", ll_Owner})
        Dim ll_Customer As Long = A("INSERT INTO Customer (cusName, cusRegion_usrcID, tID, cusIsActive) VALUES (@p0, @p1, @p2, 1)", {"rd Used Customer", ll_Region, ll_Team})
        Dim ll_Product As Long = A("INSERT INTO Product (prodName, prodPrice, prodIsActive) VALUES (@p0, 1, 1)", {"rd Used Product"})
        Dim ll_Brand As Long = A("INSERT INTO Brand (bndName, bndIsActive) VALUES (@p0, 1)", {"rd Used Brand"})
        Dim ll_Terms As Long = A("INSERT INTO Terms (tcName, tcIsActive) VALUES (@p0, 1)", {"rd Used Terms"})
        Dim ll_Tax As Long = A("INSERT INTO Tax (taxName, taxPercentage, taxIsActive) VALUES (@p0, 1, 1)", {"rd Used Tax"})
        ' The product and brand are in use only through these team links.
        A("INSERT INTO TeamProducts (tID, prodID) VALUES (@p0, @p1)", {ll_Team, ll_Product})
        A("INSERT INTO TeamBrands (tID, bndID) VALUES (@p0, @p1)", {ll_Team, ll_Brand})
        ' The quotation uses the customer, terms, team and owner; its tax row uses the tax.
        Dim ll_Quote As Long = A("INSERT INTO QuotationHeader (cusID, tcID, tID, empID) VALUES (@p0, @p1, @p2, @p3)", {ll_Customer, ll_Terms, ll_Team, ll_Owner})
        A("INSERT INTO QuotationTax (qhID, taxID) VALUES (@p0, @p1)", {ll_Quote, ll_Tax})
        wp_Menu("Master", "Parameter")
        Dim lo_Par = SalesTracker.ObjFrmParameter
        ' Each master's Delete must refuse. The final message starts with "Could not delete" and
        ' the master's kind.
        Assert.StartsWith("Could not delete Parameter", wf_DeleteUsed(lo_Par, lo_Par.grdParameter, lo_Par.btnShowAll, lo_Par.btnDelete, "rd Used Region"))
        wp_Menu("Master", "Customer")
        Dim lo_Cus = SalesTracker.ObjFrmCustomer
        Assert.StartsWith("Could not delete Customer", wf_DeleteUsed(lo_Cus, lo_Cus.grdCustomer, lo_Cus.btnSearchAll1, lo_Cus.btnDelete, "rd Used Customer"))
        wp_Menu("Master", "Product")
        Dim lo_Prod = SalesTracker.ObjFrmProduct
        Assert.StartsWith("Could not delete Product", wf_DeleteUsed(lo_Prod, lo_Prod.grdProduct, lo_Prod.btnSearchAll, lo_Prod.btnDelete, "rd Used Product"))
        wp_Menu("Master", "Brand")
        Dim lo_Brand = SalesTracker.go_objfrmBrand
        Assert.StartsWith("Could not delete Brand", wf_DeleteUsed(lo_Brand, lo_Brand.grdBrand, lo_Brand.btnShowAll, lo_Brand.btnDelete, "rd Used Brand"))
        wp_Menu("Master", "Tax")
        Dim lo_Tax = SalesTracker.ObjFrmTax
        Assert.StartsWith("Could not delete Tax", wf_DeleteUsed(lo_Tax, lo_Tax.grdTax, lo_Tax.btnSearchAll, lo_Tax.btnMainDelete, "rd Used Tax"))
        wp_Menu("Master", "Terms")
        Dim lo_Terms = SalesTracker.go_frmMasterTerms
        Assert.StartsWith("Could not delete Terms", wf_DeleteUsed(lo_Terms, lo_Terms.grdTerms, lo_Terms.btnShowAll, lo_Terms.btnDelete, "rd Used Terms"))
        wp_Menu("Master", "Team")
        Dim lo_Team = SalesTracker.ObjFrmTeam
        Assert.StartsWith("Could not delete Team", wf_DeleteUsed(lo_Team, lo_Team.grdTeam, lo_Team.btnSearchAll, lo_Team.btnDelete, "rd Used Team"))
        wp_Menu("Master", "Employee (Users)")
        Dim lo_Emp = SalesTracker.ObjFrmEmployee
        Assert.StartsWith("Could not delete Employee", wf_DeleteUsed(lo_Emp, lo_Emp.grdEmployee, lo_Emp.btnShowAll, lo_Emp.btnDelete, "rd Used Owner"))
        ' Cleared so only the three user actions below are counted.
        BehindLicence.Messages.Clear()
        ' No licence type is set in this test, so the items meet the trial refusal. The row is
        ' clicked before each item.
        For Each lo_Item As ToolStripMenuItem In {lo_Emp.tsmiActivateUsers, lo_Emp.tsmiDeactivateUsers, lo_Emp.tsmiDeactivateUsersTransferData}
            wp_ClickRow(lo_Emp.grdEmployee, "rd Used Owner")
            lo_Item.PerformClick()
        Next
        Assert.Equal(Enumerable.Repeat("This options is not available in Trail.", 3), BehindLicence.Messages)
        ' One row is inserted per master: region, owner, team, customer, product, brand, terms and
        ' tax, which makes 8. The owner is counted only while active, so 8 shows that nothing was
        ' deleted or deactivated.
        Assert.Equal(8, CInt(wf_Value("SELECT COUNT(*) FROM (SELECT usrcName AS n FROM usrChild UNION ALL SELECT empName FROM Employee WHERE empIsActive = 1 UNION ALL SELECT tName FROM Team" &
                                      " UNION ALL SELECT cusName FROM Customer UNION ALL SELECT prodName FROM Product UNION ALL SELECT bndName FROM Brand UNION ALL SELECT tcName FROM Terms" &
                                      " UNION ALL SELECT taxName FROM Tax) x WHERE n LIKE 'rd Used %'")))
        ' Only the quotation rows are removed; the inserted masters stay in the database.
        SalesTracker.clsDataStore.Access.FillStatement_Param("DELETE FROM QuotationTax WHERE qhID = @p0; DELETE FROM QuotationHeader WHERE qhID = @p0", ll_Quote)
    End Sub

    ''' <summary>The "+" beside a lookup list opens the parameter screen on that list's type (the Priority and Lead
    ''' Stage dialogs of a lead close first, once the user says OK).</summary>
    <Fact>
    Public Sub QuickAddOpensParameterScreenOnItsType()
        ' Opens the three screens whose "+" buttons are clicked below.
        wp_Menu("Master", "Product")
        wp_Menu("Master", "Employee (Users)")
        wp_Menu("Master", "Team")
        ' The detail tabs are selected so each "+" button is shown; PerformClick skips a button
        ' that cannot be selected.
        SalesTracker.ObjFrmProduct.utcProduct.Tabs("ProductDetails").Selected = True
        SalesTracker.ObjFrmEmployee.utcEmployee.Tabs("EmployeeDetails").Selected = True
        SalesTracker.ObjFrmTeam.utcTeam.Tabs("TeamDetails").Selected = True
        ' The priority and lead stage forms are made and shown directly, so their "+" buttons are
        ' visible.
        Dim lo_Priority As New SalesTracker.frmPriority
        Dim lo_Stage As New SalesTracker.frmLeadStage
        lo_Priority.Show()
        lo_Stage.Show()
        ' The fixture answers prompts with OK, which lets the priority and stage forms close after
        ' their "+".
        BehindLicence.Answer = DialogResult.OK
        Try
            ' Each case pairs the parameter type the screen must open on with the "+" button that
            ' should open it.
            For Each lo_Case In {Tuple.Create(18, SalesTracker.ObjFrmProduct.btnAddProdType), Tuple.Create(20, SalesTracker.ObjFrmEmployee.btnAddempDesignationCombo),
                                 Tuple.Create(19, SalesTracker.ObjFrmTeam.btnAddType), Tuple.Create(3, lo_Priority.btnAddPriority), Tuple.Create(16, lo_Stage.btnAddStage)}
                ' Closed each time, so the click opens a new parameter screen whose type comes
                ' only from that button.
                If SalesTracker.ObjFrmParameter IsNot Nothing Then SalesTracker.ObjFrmParameter.Close()
                lo_Case.Item2.PerformClick()
                Assert.Equal(lo_Case.Item1, SalesTracker.ObjFrmParameter.cboParaType.SelectedValue)
            Next
        Finally
            ' Yes is the answer other tests rely on, for example for delete confirmations, so it
            ' is put back even when an assert fails.
            BehindLicence.Answer = DialogResult.Yes
        End Try
        ' Both forms must be disposed, because each closed itself once its "+" was answered.
        Assert.True(lo_Priority.IsDisposed AndAlso lo_Stage.IsDisposed)
    End Sub

End Class
