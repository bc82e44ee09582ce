Imports SalesTracker

''' <summary>Quotation, Assign, Re-Assign, Re-Open and Reminder behind the licence check, opened from the main menu.</summary>
<Collection("Program")>
Public Class QuotationTests
    ''' <summary>
    ''' The program fixture that xUnit passes to the constructor; the tests use it through its
    ''' shared members.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence
    ''' <summary>
    ''' Ticks differ for each instance, and xUnit makes one instance per test, so every test's names
    ''' are unique. Rows left by other tests or runs never match its searches.
    ''' </summary>
    Private ReadOnly ws_Tag As String = "rb" & DateTime.Now.Ticks

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        ' Each test starts with an empty message list, so its asserts see only its own messages.
        BehindLicence.Messages.Clear()
    End Sub

    ''' <summary>Clicks the main menu tool at Path (captions without "&amp;").</summary>
    Private Sub wp_Click(ByVal ParamArray Path() As String)
        Dim lo_Item As ToolStripMenuItem = BehindLicence.MenuTool(Path)
        ' MenuTool finds the item by its caption path, and PerformClick opens the screen as a menu
        ' click would.
        lo_Item.PerformClick()
    End Sub

    ''' <summary>Runs SQL with @p0… values and returns the new row's id (MAX of IdColumn in Table).</summary>
    Private Shared Function wf_Insert(ByVal Table As String, ByVal IdColumn As String, ByVal Sql As String, ByVal ParamArray Values() As Object) As Long
        clsDataStore.Access.FillStatement_Param(Sql, Values)
        ' Returns the highest id in the table, which is the row just inserted as long as nothing
        ' else inserts in between. GetSingleValue's result is converted to Long on return.
        Return clsDataStore.Access.GetSingleValue("SELECT MAX(" & IdColumn & ") FROM " & Table)
    End Function

    ''' <summary>A lead of employee EmpID (0: unassigned) and team TeamID with the columns frmNewEnquiry writes (Status 0 = open; a closed one has a booked amount).</summary>
    Private Function wf_Lead(ByVal Name As String, ByVal EmpID As Long, Optional ByVal Status As Long = 0, Optional ByVal TeamID As Long = 0) As Long
        ' @p4 fills both the booked amount and the status. An open lead (status 0) is booked at 0,
        ' and a closed one (status 1) is booked at 1. cusID is 0 and the amount is 100.
        Return wf_Insert("Enquiry", "enqID", "INSERT INTO Enquiry(enqDate,enqTime,cusID,enqName,enqContactPerson,enqAddress,enqAmount,enqBookedAmount,empID,tID,enqStatus_syscID) VALUES(@p0,@p1,0,@p2,'Ravi','Pune',100,@p4,@p3,@p5,@p4)", Today, Today, Name, EmpID, Status, TeamID)
    End Function

    ''' <summary>An active team led by OwnerID with member MemberID, its report heading "&lt;tag&gt; Heading", as frmTeam writes it.</summary>
    Private Function wf_Team(ByVal Name As String, ByVal OwnerID As Long, ByVal MemberID As Long) As Long
        ' The team is inserted first, because its id links the member row that follows.
        Dim ll_Team As Long = wf_Insert("Team", "tID", "INSERT INTO Team(tName,empID,tIsActive,tReportName) VALUES(@p0,@p1,1,@p2)", Name, OwnerID, ws_Tag & " Heading")
        wf_Insert("TeamEmployee", "teID", "INSERT INTO TeamEmployee(tID,empID) VALUES(@p0,@p1)", ll_Team, MemberID)
        Return ll_Team
    End Function

    ''' <summary>An active product at 12.50 named "&lt;tag&gt; Widget", as frmProduct writes it.</summary>
    Private Function wf_Product() As Long
        ' @p0 serves as both the name and the code. The price of 12.5 drives the amounts the
        ' quotation tests expect.
        Return wf_Insert("Product", "prodID", "INSERT INTO Product(prodName,prodCode,prodPrice,prodUnit,prodIsActive) VALUES(@p0,@p0,12.5,'Nos',1)", ws_Tag & " Widget")
    End Function

    ''' <summary>An active employee who takes leads and shows under "no team".</summary>
    Private Function wf_Employee(ByVal Name As String) As Long
        ' The login ID is the same as the name. The three 1 flags make the employee active, able
        ' to take leads and shown under no team.
        Return wf_Insert("Employee", "empID", "INSERT INTO Employee(empName,empLoginID,empPassword,profID,empIsActive,empAssignLeads,empShowNoTeam) VALUES(@p0,@p0,'x',1,1,1,1)", Name)
    End Function

    ''' <summary>The grid row whose Column shows Value.</summary>
    Private Shared Function wf_Row(ByVal Grid As DataGridView, ByVal Column As Object, ByVal Value As Object) As DataGridViewRow
        ' First throws when no row matches, so calls that ignore the result work as assertions
        ' that the row is listed. Both sides go through CStr, so a number matches its text.
        Return Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(Column).Value) = CStr(Value))
    End Function

    ''' <summary>Click, answering the modal dialog it opens with Answer (closed if Answer leaves it open).</summary>
    Private Shared Sub wp_Dialog(Of T As Form)(ByVal Click As Action, ByVal Answer As Action(Of T))
        ' An exception thrown by Answer is held here and rethrown after Click returns, because the
        ' handler runs while the dialog is shown.
        Dim lo_Error As Exception = Nothing
        BehindLicence.OnDialog = Sub(f)
            Try
                Answer(CType(f, T))
            Catch ex As Exception
                lo_Error = ex
            End Try
            ' Closing a dialog that the answer left open lets the blocked Click return.
            If f.Visible Then f.Close()
        End Sub
        Click()
        ' Removed before any rethrow, so no later dialog is answered by a stale handler.
        BehindLicence.OnDialog = Nothing
        If lo_Error IsNot Nothing Then Throw lo_Error
    End Sub

    ''' <summary>A product line through frmQuotProducts: the product picked, Qty typed, Ok.</summary>
    Private Sub wp_AddProduct(ByVal Quot As frmQuotation, ByVal Qty As String)
        ' The menu item's PerformClick is passed as the Click action, and the lambda answers
        ' frmQuotProducts.
        wp_Dialog(Of frmQuotProducts)(AddressOf Quot.tsmProductsAdd.PerformClick, Sub(p)
            BehindLicence.Pick(p.cboProduct, ws_Tag & " Widget")
            p.txtQty.Text = Qty
            p.btnOk.PerformClick()
        End Sub)
    End Sub

    ''' <summary>My › Quotation, New, the lead picked in frmQuotationShowLead, one product line of Qty.</summary>
    Private Function wf_NewForLead(ByVal Lead As Long, ByVal Qty As String) As frmQuotation
        wp_Click("My", "Quotation")
        Dim lo_Quot As frmQuotation = ObjfrmMy_Quotation
        lo_Quot.btnNew.PerformClick()
        ' A new quotation must default its creator to the logged-in employee.
        Assert.Equal(gl_EmpID, CLng(lo_Quot.cboCreatedBy.SelectedValue))
        wp_Dialog(Of frmQuotationShowLead)(AddressOf lo_Quot.btnLeadOpen.PerformClick, Sub(l)
            ' The lead's row is made current by its Lead No before OK, so the quotation takes that
            ' lead.
            l.grdLead.CurrentCell = wf_Row(l.grdLead, "Lead No", Lead).Cells(0)
            l.btnOk.PerformClick()
        End Sub)
        wp_AddProduct(lo_Quot, Qty)
        Return lo_Quot
    End Function

    <Fact>
    Public Sub QuotationForALeadWithTaxIsSavedAndListed()
        Dim ll_ProdID As Long = wf_Product()
        ' A tax of 18%, applied to the gross amount below.
        wf_Insert("Tax", "taxID", "INSERT INTO Tax(taxName,taxPercentage,taxIsActive) VALUES(@p0,18,1)", ws_Tag & " GST")
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Quote Lead", gl_EmpID)
        ' A quantity of 2 at 12.50 makes a gross of 25.00.
        Dim lo_Quot As frmQuotation = wf_NewForLead(ll_Lead, "2")
        Assert.Equal(ws_Tag & " Quote Lead", lo_Quot.txtCusName.Text)
        wp_Dialog(Of frmQuotTax)(AddressOf lo_Quot.tsmiTaxAdd.PerformClick, Sub(t)
            BehindLicence.Pick(t.cboTax, ws_Tag & " GST")
            t.btnOk.PerformClick()
        End Sub)
        ' The Tax tab is selected before rounding, as a user would reach the Round button.
        lo_Quot.utcQuotation.Tabs("Tax").Selected = True
        lo_Quot.btnRound.PerformClick()
        lo_Quot.btnSave.PerformClick()
        Assert.Equal(New String() {}, BehindLicence.Messages.Where(Function(m) Not m.StartsWith("New Quotation no.")).ToArray())
        Dim lo_Head As DataRow = clsDataStore.Access.FillStatement_Param("SELECT qhID, qhNo, qhGrossAmount, qhTaxAmount, qhRounding, qhNetAmount, empID FROM QuotationHeader WHERE enqID=@p0", ll_Lead).Rows(0)
        ' Worked through: 2 × 12.50 = 25.00, and 18% of 25.00 = 4.50, so the total is 29.50.
        ' Rounding adds -0.50, giving a net of 29.00.
        Assert.Equal({25.0, 4.5, -0.5, 29.0}, {CDbl(lo_Head("qhGrossAmount")), CDbl(lo_Head("qhTaxAmount")), CDbl(lo_Head("qhRounding")), CDbl(lo_Head("qhNetAmount"))})
        Assert.Equal(gl_EmpID, CLng(lo_Head("empID")))
        ' The quotation number must equal the last number stored in LastNo for type 1.
        Assert.Equal(CLng(lo_Head("qhNo")), CLng(clsDataStore.Access.GetSingleValue("SELECT lnoLastNumber FROM LastNo WHERE lnoType_lstID=1")))
        Assert.Equal(ll_ProdID, CLng(clsDataStore.Access.GetSingleValue("SELECT prodID FROM QuotationDetails WHERE qhID=" & lo_Head("qhID"))))
        Assert.Equal(4.5, CDbl(clsDataStore.Access.GetSingleValue("SELECT qtaxAmount FROM QuotationTax WHERE qhID=" & lo_Head("qhID"))))
        ' Throws unless the new quotation is listed in the grid.
        wf_Row(lo_Quot.grdQuotation, "qhID", lo_Head("qhID"))
        lo_Quot.Close()
    End Sub

    <Fact>
    Public Sub QuotationWithTaxIsSavedTwiceWhereTheDecimalSeparatorIsAComma()
        ' A price of 10 keeps the sums exact: 10 × 1 = 10.
        wf_Insert("Product", "prodID", "INSERT INTO Product(prodName,prodCode,prodPrice,prodUnit,prodIsActive) VALUES(@p0,@p0,10,'Nos',1)", ws_Tag & " Widget")
        wf_Insert("Tax", "taxID", "INSERT INTO Tax(taxName,taxPercentage,taxIsActive) VALUES(@p0,18,1)", ws_Tag & " VAT")
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Comma Lead", gl_EmpID)
        Dim lo_Quot As frmQuotation = Nothing
        Try
            ' Runs the whole block with a comma as the decimal separator, as the test's name says.
            BehindLicence.UnderDecimalComma(Sub()
                lo_Quot = wf_NewForLead(ll_Lead, "1")
                wp_Dialog(Of frmQuotTax)(AddressOf lo_Quot.tsmiTaxAdd.PerformClick, Sub(t)
                    BehindLicence.Pick(t.cboTax, ws_Tag & " VAT")
                    t.btnOk.PerformClick()
            End Sub)
                ' The first save creates the quotation. Clicking its row and saving again takes
                ' the path for updating a saved one.
                lo_Quot.btnSave.PerformClick()
                BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "enqID", ll_Lead))
                lo_Quot.btnSave.PerformClick()
                                            End Sub)
        Finally
            If lo_Quot IsNot Nothing Then lo_Quot.Close()
        End Try
        ' Only the second save reports "Quotation Saved.", because the first one announces the new
        ' number.
        Assert.Equal({"Quotation Saved."}, BehindLicence.Messages.Where(Function(m) Not m.StartsWith("New Quotation no.")).ToArray())
        Dim lo_Head As DataRow = clsDataStore.Access.FillStatement_Param("SELECT qhID, qhGrossAmount, qhTaxAmount, qhNetAmount FROM QuotationHeader WHERE enqID=@p0", ll_Lead).Rows(0)
        ' 18% of 10 is 1.8, so the net is 11.8. These values must be stored as numbers even though
        ' the screen shows them with commas.
        Assert.Equal({10.0, 1.8, 11.8}, {CDbl(lo_Head("qhGrossAmount")), CDbl(lo_Head("qhTaxAmount")), CDbl(lo_Head("qhNetAmount"))})
        Assert.Equal(1.8, CDbl(clsDataStore.Access.GetSingleValue("SELECT qtaxAmount FROM QuotationTax WHERE qhID=" & lo_Head("qhID"))))
    End Sub

    <Fact>
    Public Sub QuotationForALeadWhoseProductHasNoDescriptionIsSaved()
        Dim ll_ProdID As Long = wf_Product()
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Bare Lead", gl_EmpID)
        ' A lead's product as the self enquiry screen writes it: no model and no description.
        wf_Insert("EnquiryProduct", "epID", "INSERT INTO EnquiryProduct(enqID,ProdID,epQuantity,epRate,epAmount) VALUES(@p0,@p1,2,12.5,25)", ll_Lead, ll_ProdID)
        Dim lo_Quot As frmQuotation = wf_NewForLead(ll_Lead, "1")
        lo_Quot.btnSave.PerformClick()
        lo_Quot.Close()
        Assert.Equal(New String() {}, BehindLicence.Messages.Where(Function(m) Not m.StartsWith("New Quotation no.")).ToArray())
        ' Two detail lines are expected: the lead's own product line, and the one of quantity 1
        ' added in the dialog.
        Assert.Equal(2L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM QuotationDetails qd JOIN QuotationHeader qh ON qh.qhID=qd.qhID WHERE qh.enqID=" & ll_Lead)))
    End Sub

    <Fact>
    Public Sub TaxOnSelectedItemsKeepsTheCentsOfTheTaxableAmount()
        wf_Product()
        ' A 10% tax, applied only to the ticked lines.
        wf_Insert("Tax", "taxID", "INSERT INTO Tax(taxName,taxPercentage,taxIsActive) VALUES(@p0,10,1)", ws_Tag & " VAT")
        Dim lo_Quot As frmQuotation = wf_NewForLead(wf_Lead(ws_Tag & " Tax Lead", gl_EmpID), "1")
        ' A second line of quantity 2 makes 25.00, beside the first line of 12.50.
        wp_AddProduct(lo_Quot, "2")
        Dim ld_Taxable As Double
        wp_Dialog(Of frmQuotTax)(AddressOf lo_Quot.tsmiTaxAdd.PerformClick, Sub(t)
            BehindLicence.Pick(t.cboTax, ws_Tag & " VAT")
            ' The enum value is used as the list index to choose taxing on selected items.
            t.cboTaxOn.SelectedIndex = eTaxOn.SelectedItems
            ' The lines of 12.50 and 25.00 ticked, each clicked first as the user does, then 25.00 unticked.
            For Each li_Item As Integer In {0, 1, 1}
                t.chklstboxProduct.SelectedIndex = li_Item
                t.chklstboxProduct.SetItemChecked(li_Item, Not t.chklstboxProduct.GetItemChecked(li_Item))
            Next
            ld_Taxable = CDbl(t.txtTDTaxAmount.Text)
            t.btnOk.PerformClick()
        End Sub)
        ' The taxable amount is 12.50, and 10% of it makes a tax of 1.25, so the cents are kept.
        Assert.Equal({12.5, 1.25}, {ld_Taxable, CDbl(lo_Quot.txtTaxAmount.Text)})
        lo_Quot.Close()
    End Sub

    ''' <summary>Organization › Quotation, New, for "&lt;tag&gt; Buyer" of team "&lt;tag&gt; Sales" by its member "&lt;tag&gt; Seller", saved; the screen stays open.</summary>
    Private Function wf_TeamQuotation() As frmQuotation
        wf_Product()
        ' The seller is both the owner and the only member of the team.
        Dim ll_Seller As Long = wf_Employee(ws_Tag & " Seller")
        wf_Team(ws_Tag & " Sales", ll_Seller, ll_Seller)
        wp_Click("Organization", "Quotation")
        Dim lo_Quot As frmQuotation = ObjfrmOrg_Quotation
        lo_Quot.btnNew.PerformClick()
        ' Typed as a name rather than picked from the customers, so later lookups find the row by
        ' qhName.
        lo_Quot.txtCusName.Text = ws_Tag & " Buyer"
        BehindLicence.Pick(lo_Quot.cboTeam, ws_Tag & " Sales")
        BehindLicence.Pick(lo_Quot.cboCreatedBy, ws_Tag & " Seller")
        wp_AddProduct(lo_Quot, "1")
        lo_Quot.btnSave.PerformClick()
        Return lo_Quot
    End Function

    ''' <summary>The id and creator of the quotation for "&lt;tag&gt; Buyer".</summary>
    Private Function wf_TeamQuotationHead() As DataRow
        ' Looks the quotation up by the customer name typed in wf_TeamQuotation.
        Return clsDataStore.Access.FillStatement_Param("SELECT qhID, empID FROM QuotationHeader WHERE qhName=@p0", ws_Tag & " Buyer").Rows(0)
    End Function

    <Fact>
    Public Sub QuotationIsEditedCopiedAndDeleted()
        wf_Product()
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Copy Lead", gl_EmpID)
        Dim lo_Quot As frmQuotation = wf_NewForLead(ll_Lead, "1")
        lo_Quot.btnSave.PerformClick()
        ' The id is kept so the same quotation can be clicked after each reload of the grid.
        Dim ll_qhID As Long = clsDataStore.Access.GetSingleValue("SELECT qhID FROM QuotationHeader WHERE enqID=" & ll_Lead)
        BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "qhID", ll_qhID))
        ' A lead's quotation has no team (0), and its creator is the logged-in employee.
        Assert.Equal({"0", CStr(gl_EmpID)}, {CStr(lo_Quot.cboTeam.SelectedValue), CStr(lo_Quot.cboCreatedBy.SelectedValue)})
        lo_Quot.grdProducts.CurrentCell = lo_Quot.grdProducts.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        wp_Dialog(Of frmQuotProducts)(AddressOf lo_Quot.tsmProductsEdit.PerformClick, Sub(p)
            p.txtQty.Text = "3"
            p.btnOk.PerformClick()
        End Sub)
        lo_Quot.btnSave.PerformClick()
        Assert.Equal(3.0, CDbl(clsDataStore.Access.GetSingleValue("SELECT qdQty FROM QuotationDetails WHERE qhID=" & ll_qhID)))
        BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "qhID", ll_qhID))
        ' Create Copy and then Save must add a second header with a new number, carrying over the
        ' quantity of 3.
        lo_Quot.tsmiCreateCopy.PerformClick()
        lo_Quot.btnSave.PerformClick()
        Assert.Equal(2L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(DISTINCT qhNo) FROM QuotationHeader WHERE enqID=" & ll_Lead)))
        Assert.Equal(2L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM QuotationDetails qd JOIN QuotationHeader qh ON qh.qhID=qd.qhID WHERE qd.qdQty=3 AND qh.enqID=" & ll_Lead)))
        BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "qhID", ll_qhID))
        ' Deleting the original removes its header and its lines, leaving only the copy for this
        ' lead.
        lo_Quot.btnMainDelete.PerformClick()
        Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM QuotationDetails WHERE qhID=" & ll_qhID)))
        Assert.Equal(1L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM QuotationHeader WHERE enqID=" & ll_Lead)))
        ' In order: the save after the edit, the confirmation prompt, and the result of the
        ' delete.
        Assert.Equal({"Quotation Saved.", "Do you wish to delete selected Quotation ?", "Quotation Deleted."}, BehindLicence.Messages.Where(Function(m) Not m.StartsWith("New Quotation no.")).ToArray())
        lo_Quot.Close()
    End Sub

    <Fact>
    Public Sub ALinesDiscountAmountAndModelStayWhenTheSavedQuotationIsEdited()
        wf_Product()
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Discount Lead", gl_EmpID)
        Dim lo_Quot As frmQuotation = wf_NewForLead(ll_Lead, "2")
        ' "again" leaves the line held with a percentage of 0; "reopened" opens it so before the save.
        For Each ls_Step In {"discount", "again", "reopened"}
            lo_Quot.grdProducts.CurrentCell = lo_Quot.grdProducts.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
            wp_Dialog(Of frmQuotProducts)(AddressOf lo_Quot.tsmProductsEdit.PerformClick, Sub(p)
                ' The discount, the amount of 5 and a model containing an apostrophe are set only
                ' in the first step.
                If ls_Step = "discount" Then p.chkDiscount.Checked = True : p.txtDiscountAmt.Text = "5" : p.txtModel.Text = "2'6"
                p.btnOk.PerformClick()
            End Sub)
            ' Continue For skips both the save and the reload, so the "reopened" step starts on a
            ' line that was held in memory.
            If ls_Step = "again" Then Continue For
            lo_Quot.btnSave.PerformClick()
            BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "enqID", ll_Lead))
        Next
        ' 2 × 12.50 = 25.00, less the 5 discount, leaves 20.00.
        Assert.Equal(20.0, CDbl(clsDataStore.Access.GetSingleValue("SELECT qd.qdAmount FROM QuotationDetails qd JOIN QuotationHeader qh ON qh.qhID=qd.qhID WHERE qh.enqID=" & ll_Lead)))
        ' The apostrophe must survive the save and the reload unchanged.
        Assert.Equal("2'6", CStr(clsDataStore.Access.GetSingleValue("SELECT qd.qdModel FROM QuotationDetails qd JOIN QuotationHeader qh ON qh.qhID=qd.qhID WHERE qh.enqID=" & ll_Lead)))
        lo_Quot.Close()
    End Sub

    <Fact>
    Public Sub OrganizationQuotationForACustomerIsPrintedAndFound()
        wf_Product()
        Dim ll_Cus As Long = wf_Insert("Customer", "cusID", "INSERT INTO Customer(cusName,cusAddress,cusContactPerson,cusIsActive) VALUES(@p0,'Mumbai','Asha',1)", ws_Tag & " Cust")
        Dim ll_Seller As Long = wf_Employee(ws_Tag & " Seller")
        wp_Click("Organization", "Quotation")
        Dim lo_Quot As frmQuotation = ObjfrmOrg_Quotation
        lo_Quot.btnNew.PerformClick()
        wp_Dialog(Of frmQuotationCustomer)(AddressOf lo_Quot.btnAddCustomer.PerformClick, Sub(c)
            ' The customer row is selected by its id, and OK fills the quotation from it.
            c.grdCustomer.CurrentCell = wf_Row(c.grdCustomer, "cusID", ll_Cus).Cells("cusName")
            c.btnOk.PerformClick()
        End Sub)
        Assert.Equal({ws_Tag & " Cust", "Mumbai"}, {lo_Quot.txtCusName.Text, lo_Quot.txtAddress.Text})
        ' The team list offers " - NO TEAM - " as its own entry.
        BehindLicence.Pick(lo_Quot.cboTeam, " - NO TEAM - ")
        BehindLicence.Pick(lo_Quot.cboCreatedBy, ws_Tag & " Seller")
        wp_AddProduct(lo_Quot, "4")
        lo_Quot.btnSave.PerformClick()
        Dim lo_Head As DataRow = clsDataStore.Access.FillStatement_Param("SELECT qhID, empID, qhNetAmount FROM QuotationHeader WHERE cusID=@p0", ll_Cus).Rows(0)
        ' 4 × 12.50 = 50, and no tax is added, so the net is 50.
        Assert.Equal({ll_Seller, 50L}, {CLng(lo_Head("empID")), CLng(lo_Head("qhNetAmount"))})
        BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "qhID", lo_Head("qhID")))
        Dim lo_Report As frmReport = Nothing
        ' The report window is captured and closed from inside the answer, and its settings are
        ' read afterwards.
        wp_Dialog(Of frmReport)(AddressOf lo_Quot.tsmiPlainPaper.PerformClick, Sub(r)
            lo_Report = r
            r.Close()
        End Sub)
        ' The plain-paper print uses this report and filters it to the quotation's id.
        Assert.Equal({"ST_Ent_Quote_SQL.rpt", "{QuotationHeader.qhID}=" & lo_Head("qhID")}, {lo_Report.ReportName, lo_Report.SelectionFormula})
        lo_Quot.btnShowSearch.PerformClick()
        lo_Quot.txtSCustomerName.Text = ws_Tag
        lo_Quot.btnSerach.PerformClick()
        ' A search by the tag must list just this one quotation.
        Assert.Equal({CStr(lo_Head("qhID"))}, lo_Quot.grdQuotation.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("qhID").Value)).ToArray())
        lo_Quot.tsmiNextMonth.PerformClick()
        ' The next month holds no quotation of today's, so the grid is empty.
        Assert.Equal(0, lo_Quot.grdQuotation.Rows.Count)
        lo_Quot.tsmiCurMonth.PerformClick()
        ' Going back to the current month lists the quotation again.
        wf_Row(lo_Quot.grdQuotation, "qhID", lo_Head("qhID"))
        lo_Quot.Close()
    End Sub

    <Fact>
    Public Sub QuotationCustomerPickerListsAndFindsCustomersInThePremiumEdition()
        Dim ll_Cus As Long = wf_Insert("Customer", "cusID", "INSERT INTO Customer(cusName,cusAddress,cusContactPerson,cusIsActive) VALUES(@p0,'Nagpur','Meera',1)", ws_Tag & " Premium Cust")
        ' A second tagged customer, which the search below must leave out.
        wf_Insert("Customer", "cusID", "INSERT INTO Customer(cusName,cusIsActive) VALUES(@p0,1)", ws_Tag & " Other Cust")
        wp_Click("My", "Quotation")
        Dim lo_Quot As frmQuotation = ObjfrmMy_Quotation
        lo_Quot.btnNew.PerformClick()
        Dim ls_Listed() As String = Nothing, ls_Found() As String = Nothing
        ' The picker reads the edition as it loads; the quotation screen is the Enterprise one.
        lg_Edition = enumEdition.Premium
        Try
            ' The second argument picks the dialog's OK button.
            BehindLicence.AnswerDialog(Of frmQuotationCustomer)(Sub(c)
                ls_Listed = c.grdCustomer.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("cusID").Value)).ToArray()
                c.btnShowSearch.PerformClick()
                c.txtSearchCustomer.Text = ws_Tag & " Premium"
                c.btnCustomerSearch.PerformClick()
                ls_Found = c.grdCustomer.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("cusID").Value)).ToArray()
            End Sub, Function(c) c.btnOk)
            lo_Quot.btnAddCustomer.PerformClick()
        Finally
            BehindLicence.OnDialog = Nothing
            ' lg_Edition is global, so it is set back to Enterprise even if the dialog throws.
            lg_Edition = enumEdition.Enterprise
            lo_Quot.Close()
        End Try
        Assert.Equal(New String() {}, BehindLicence.Messages.ToArray())
        Assert.Contains(CStr(ll_Cus), ls_Listed)
        ' Searching for "<tag> Premium" must find only the first customer.
        Assert.Equal({CStr(ll_Cus)}, ls_Found)
    End Sub

    <Fact>
    Public Sub OrganizationQuotationOfATeamIsOpenedAgainAndSaved()
        ' Creates the team's quotation and closes the screen, so the test can open it fresh.
        wf_TeamQuotation().Close()
        wp_Click("Organization", "Quotation")
        Dim lo_Quot As frmQuotation = ObjfrmOrg_Quotation
        Dim lo_Head As DataRow = wf_TeamQuotationHead()
        BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "qhID", lo_Head("qhID")))
        ' Clicking the row must bring back the team by name and the creator by id.
        Assert.Equal({ws_Tag & " Sales", CStr(lo_Head("empID"))}, {lo_Quot.cboTeam.Text, CStr(lo_Quot.cboCreatedBy.SelectedValue)})
        BehindLicence.Messages.Clear()
        lo_Quot.btnSave.PerformClick()
        Assert.Equal({"Quotation Saved."}, BehindLicence.Messages.ToArray())
        lo_Quot.Close()
    End Sub

    <Fact>
    Public Sub NewQuotationAfterALeadsQuotationCanTakeATeam()
        wf_Product()
        Dim lo_Quot As frmQuotation = wf_NewForLead(wf_Lead(ws_Tag & " Locking Lead", gl_EmpID), "1")
        ' While a lead is picked, the team is fixed, so the team box is disabled.
        Assert.False(lo_Quot.cboTeam.Enabled)
        lo_Quot.btnSave.PerformClick()
        ' After the save, the screen is ready for a new quotation that can take a team.
        Assert.True(lo_Quot.cboTeam.Enabled)
        lo_Quot.Close()
    End Sub

    <Fact>
    Public Sub QuotationOfATeamPrintsTheTeamHeadingOnPlainPaper()
        Dim lo_Quot As frmQuotation = wf_TeamQuotation()
        ' Clicking the row makes it the quotation to print.
        BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "qhID", wf_TeamQuotationHead()("qhID")))
        Dim lo_Report As frmReport = Nothing
        wp_Dialog(Of frmReport)(AddressOf lo_Quot.tsmiPlainPaper.PerformClick, Sub(r) lo_Report = r)
        ' The report takes its heading from the team's tReportName.
        Assert.Equal(ws_Tag & " Heading", lo_Report.pRtName)
        lo_Quot.Close()
    End Sub

    <Fact>
    Public Sub ReAssignMovesTheLeadAndWritesItsHistory()
        Dim ll_To As Long = wf_Employee(ws_Tag & " To")
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Moving Lead", gl_EmpID)
        wp_Click("My", "Utility", "Re-Assign")
        Dim lo_Form As frmReAssignEnquiry = go_frmReAssign_My
        ' The Select cell's value is set directly, without an edit, before saving.
        wf_Row(lo_Form.grdEnquiry, "EnqID", ll_Lead).Cells("Select").Value = True
        wp_Dialog(Of frmAssignDetails)(AddressOf lo_Form.btnSave.PerformClick, Sub(a)
            BehindLicence.Pick(a.cboTeam, " - NO TEAM - ")
            BehindLicence.Pick(a.cboEmployee, ws_Tag & " To")
            a.txtReason.Text = "On leave"
            a.btnSave.PerformClick()
        End Sub)
        ' The message is compared character for character, including the two spaces before the
        ' name.
        Assert.Equal({"Lead has been Reassigned To  " & ws_Tag & " To"}, BehindLicence.Messages.ToArray())
        Assert.Equal(ll_To, CLng(clsDataStore.Access.GetSingleValue("SELECT empID FROM Enquiry WHERE enqID=" & ll_Lead)))
        Dim lo_History As DataRow = clsDataStore.Access.FillStatement_Param("SELECT empID_From, empID_To, erhReason FROM EnquiryReassignHistory WHERE enqID=@p0", ll_Lead).Rows(0)
        ' The history records the lead's owner before and after the move.
        Assert.Equal({gl_EmpID, ll_To}, {CLng(lo_History("empID_From")), CLng(lo_History("empID_To"))})
        Assert.Equal("On leave", lo_History("erhReason"))
        ' A lead that has been moved is no longer listed under My.
        Assert.DoesNotContain(lo_Form.grdEnquiry.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("EnqID").Value) = CStr(ll_Lead))
        lo_Form.Close()
    End Sub

    <Fact>
    Public Sub AssignHandsTheTickedUnassignedLeadsToATeamMember()
        Dim ll_Taker As Long = wf_Employee(ws_Tag & " Taker")
        Dim ll_Team As Long = wf_Team(ws_Tag & " Desk", gl_EmpID, ll_Taker)
        ' An unassigned lead of the team; only this one should be listed for the team.
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Free Lead", 0, 0, ll_Team)
        ' An unassigned lead with no team, which Organization › Assign lists instead.
        Dim ll_Loose As Long = wf_Lead(ws_Tag & " Loose Lead", 0)
        ' A lead of the team that already has an owner, so it is not listed for assigning.
        wf_Lead(ws_Tag & " Held Lead", gl_EmpID, 0, ll_Team)
        wp_Click("Team Manager", "Assign")
        Dim lo_Form As frmAssgin = ObjFrmAssign_Team
        wp_Dialog(Of frmSetTitleTeam)(AddressOf lo_Form.tsptitle.PerformClick, Sub(t)
            BehindLicence.Pick(t.cboTeam, ws_Tag & " Desk")
            BehindLicence.Pick(t.cboEmployee, " - ALL - ")
            t.btnOk.PerformClick()
        End Sub)
        ' With the team and " - ALL - " chosen, only the team's unassigned lead is listed.
        Assert.Equal({CStr(ll_Lead)}, lo_Form.grdEnquiry.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("enqID").Value)).ToArray())
        wf_Row(lo_Form.grdEnquiry, "enqID", ll_Lead).Cells("Select").Value = True
        wp_Dialog(Of frmAssignDetails)(AddressOf lo_Form.btnSave.PerformClick, Sub(a)
            BehindLicence.Pick(a.cboTeam, ws_Tag & " Desk")
            BehindLicence.Pick(a.cboEmployee, ws_Tag & " Taker")
            a.btnSave.PerformClick()
        End Sub)
        Assert.Equal({"Lead has been Assigned To  " & ws_Tag & " Taker"}, BehindLicence.Messages.ToArray())
        Assert.Equal(ll_Taker, CLng(clsDataStore.Access.GetSingleValue("SELECT empID FROM Enquiry WHERE enqID=" & ll_Lead)))
        Dim lo_History As DataRow = clsDataStore.Access.FillStatement_Param("SELECT empID_From, empID_To, tID_From, tID_To FROM EnquiryReassignHistory WHERE enqID=@p0", ll_Lead).Rows(0)
        ' From 0 (unassigned) to the taker, with the team the same before and after.
        Assert.Equal({0L, ll_Taker, ll_Team, ll_Team}, lo_History.ItemArray.Select(Function(v) CLng(v)).ToArray())
        Assert.Equal(0, lo_Form.grdEnquiry.Rows.Count)
        lo_Form.Close()
        wp_Click("Organization", "Assign")
        Dim lo_Org As frmAssgin = ObjFrmAssign_Org
        ' Throws unless Organization › Assign lists the lead that has no team.
        wf_Row(lo_Org.grdEnquiry, "enqID", ll_Loose)
        lo_Org.Close()
    End Sub

    ''' <summary>A tick as the user makes it with the mouse on the Select box: the cell's edit stays open until the grid moves on or loses the focus.</summary>
    Private Shared Sub wp_Tick(ByVal Grid As DataGridView, ByVal Row As DataGridViewRow)
        ' The Select cell is made current and opened for editing, as a mouse click on it would do.
        Grid.CurrentCell = Row.Cells("Select")
        Grid.BeginEdit(False)
        Dim lo_Cell As IDataGridViewEditingCell = CType(Grid.CurrentCell, IDataGridViewEditingCell)
        lo_Cell.EditingCellFormattedValue = True
        lo_Cell.EditingCellValueChanged = True
        ' The new value is only pending in the edit and is not yet in the cell. Moving the current
        ' cell to the next row commits the first tick, but the second is still pending when Save
        ' is clicked.
        Grid.NotifyCurrentCellDirty(True)
    End Sub

    <Fact>
    Public Sub AssignHandsBothLeadsTickedWithTheMouseOverWithOneNotice()
        Using lo_Messaging As New MessagingHost
            Dim ll_Taker As Long = wf_Employee(ws_Tag & " Mouse Taker")
            ' The taker's mobile and e-mail are where the single notice must arrive.
            clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empMobileNo='919100000031', empEmail='taker31@rf.example' WHERE empID=@p0", ll_Taker)
            wf_Team(ws_Tag & " Mouse Desk", gl_EmpID, ll_Taker)
            ' Two unassigned leads to tick and a third left alone.
            Dim ll_Leads() As Long = {wf_Lead(ws_Tag & " Tick One", 0), wf_Lead(ws_Tag & " Tick Two", 0), wf_Lead(ws_Tag & " Left Alone", 0)}
            ' Rows 7 and 9 are written directly and switched on, pointing at this host's gateway
            ' and mail ports.
            clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1=@p0, sscText2='rf', sscText3=@p1, sscText4='RFSEND', sscYesNo1=1 WHERE sscID=7", _
                "http://127.0.0.1:" & lo_Messaging.Ports(1) & "/send?user=@un@&password=@pwd@&sender=@sID@&to=@mno@&text=@msg@", ClsEncryptDecrypt.Encrypt("rf"))
            clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1='Rf Sales', sscText2='sales@rf.example', sscText3='127.0.0.1', sscText4='', sscNumber1=@p0, sscYesNo1=1, sscYesNo2=0 WHERE sscID=9", lo_Messaging.Ports(0))
            wp_Click("Organization", "Assign")
            Dim lo_Form As frmAssgin = ObjFrmAssign_Org
            Try
                wp_Tick(lo_Form.grdEnquiry, wf_Row(lo_Form.grdEnquiry, "enqID", ll_Leads(0)))
                wp_Tick(lo_Form.grdEnquiry, wf_Row(lo_Form.grdEnquiry, "enqID", ll_Leads(1)))
                wp_Dialog(Of frmAssignDetails)(AddressOf lo_Form.btnSave.PerformClick, Sub(a)
                    BehindLicence.Pick(a.cboTeam, ws_Tag & " Mouse Desk")
                    BehindLicence.Pick(a.cboEmployee, ws_Tag & " Mouse Taker")
                    a.chkEmployeeMail.Checked = True
                    a.chkEmployeeSMS.Checked = True
                    a.btnSave.PerformClick()
                End Sub)
                Assert.Equal({"Lead has been Assigned To  " & ws_Tag & " Mouse Taker"}, BehindLicence.Messages.ToArray())
                ' Both ticked leads belong to the taker, and the third is still unassigned.
                Assert.Equal({ll_Taker, ll_Taker, 0L}, ll_Leads.Select(Function(l) CLng(clsDataStore.Access.GetSingleValue("SELECT empID FROM Enquiry WHERE enqID=" & l))).ToArray())
                ' Only the untouched lead of the three remains in the grid.
                Assert.Equal({CStr(ll_Leads(2))}, lo_Form.grdEnquiry.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("enqID").Value)).Where(Function(v) ll_Leads.Contains(CLng(v))).ToArray())
            Finally
                lo_Form.Close()
                ' Both rows are switched off again, whatever the outcome.
                clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo1=0 WHERE sscID IN (7, 9)")
            End Try
            Dim ls_Sms() As String = IO.File.ReadAllLines(IO.Path.Combine(lo_Messaging.Folder, "sms.log"))
            ' Two leads given in one save produce a single SMS that counts them.
            Assert.Single(ls_Sms)
            Assert.Contains("to=919100000031&text=2 Leads have been Assigned to you.", ls_Sms(0))
            Dim ls_Mails() As String = IO.Directory.GetFiles(IO.Path.Combine(lo_Messaging.Folder, "mail")).Select(Function(f) IO.File.ReadAllText(f)).ToArray()
            Assert.Single(ls_Mails)
            Assert.Contains("2 Leads Assigned to you.", ls_Mails(0))
        End Using
    End Sub

    <Fact>
    Public Sub MyQuotationsOfATitleTeamAreSavedOneAfterAnother()
        wf_Product()
        ' A team owned by the logged-in employee with no members, so it appears with "(Owner)".
        Dim ll_Team As Long = wf_Insert("Team", "tID", "INSERT INTO Team(tName,empID,tIsActive) VALUES(@p0,@p1,1)", ws_Tag & " North", gl_EmpID)
        wp_Click("My", "Quotation")
        Dim lo_Quot As frmQuotation = ObjfrmMy_Quotation
        Try
            wp_Dialog(Of frmSetTitleMy)(AddressOf lo_Quot.tsptitle.PerformClick, Sub(t)
                ' Choosing this title presets the team for each new quotation.
                BehindLicence.Pick(t.cboMyTeam, ws_Tag & " North (Owner)")
                t.btnOk.PerformClick()
            End Sub)
            For Each ls_Buyer In {" North Buyer A", " North Buyer B"}
                ' The buyer is put first in both arrays, so a failure shows which pass it was. The
                ' team must stay preset and disabled for the second quotation too.
                Assert.Equal({ls_Buyer, CStr(ll_Team), "False"}, {ls_Buyer, CStr(lo_Quot.cboTeam.SelectedValue), CStr(lo_Quot.cboTeam.Enabled)})
                lo_Quot.txtCusName.Text = ws_Tag & ls_Buyer
                wp_AddProduct(lo_Quot, "1")
                lo_Quot.btnSave.PerformClick()
                ' No error may be flagged on the team box after the save.
                Assert.Equal("", lo_Quot.errProvider.GetError(lo_Quot.cboTeam))
                Assert.Equal(ll_Team, CLng(clsDataStore.Access.FillStatement_Param("SELECT tID FROM QuotationHeader WHERE qhName=@p0", ws_Tag & ls_Buyer).Rows(0)(0)))
            Next
        Finally
            lo_Quot.Close()
        End Try
    End Sub

    ''' <summary>The quotation list's captions and hidden key column, as wp_AddTableStyles sets them.</summary>
    Private Shared Sub wp_CheckListLayout(ByVal Quot As frmQuotation, ByVal After As String)
        ' The columns are keyed by lower-cased name. ToDictionary throws if two names clash.
        Dim lo_Columns = Quot.grdQuotation.Columns.Cast(Of DataGridViewColumn)().ToDictionary(Function(c) c.Name.ToLower())
        Assert.False(lo_Columns("qhid").Visible, After)
        ' After comes first, so a failed comparison names the step at which the layout changed.
        Assert.Equal({After, "Quotation No.", "Lead No", "Net Amount", "Team", "Created By"}, {After, lo_Columns("qhno").HeaderText, lo_Columns("enqid").HeaderText, lo_Columns("qhnetamount").HeaderText, lo_Columns("tname").HeaderText, lo_Columns("created by").HeaderText})
    End Sub

    <Fact>
    Public Sub QuotationListKeepsItsLayoutAfterSaveAndDelete()
        ' A team quotation that is saved and left open, so its list can be checked after the save.
        Dim lo_Quot As frmQuotation = wf_TeamQuotation()
        Try
            wp_CheckListLayout(lo_Quot, "Organization Save")
            BehindLicence.ClickRow(lo_Quot.grdQuotation, wf_Row(lo_Quot.grdQuotation, "qhID", wf_TeamQuotationHead()("qhID")))
            lo_Quot.btnMainDelete.PerformClick()
            wp_CheckListLayout(lo_Quot, "Organization Delete")
        Finally
            lo_Quot.Close()
        End Try
        ' A lead's quotation from My, to check the list after a save there too.
        lo_Quot = wf_NewForLead(wf_Lead(ws_Tag & " Layout Lead", gl_EmpID), "1")
        Try
            lo_Quot.btnSave.PerformClick()
            wp_CheckListLayout(lo_Quot, "My Save")
        Finally
            lo_Quot.Close()
        End Try
        ' Only the delete produced messages, because each save here announced a new number and is
        ' filtered out.
        Assert.Equal({"Do you wish to delete selected Quotation ?", "Quotation Deleted."}, BehindLicence.Messages.Where(Function(m) Not m.StartsWith("New Quotation no.")).ToArray())
    End Sub

    <Fact>
    Public Sub ReOpenOpensAClosedLead()
        ' Status 1 closes the lead, and wf_Lead gives it a booked amount of 1.
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Closed Lead", gl_EmpID, 1)
        wp_Click("My", "Utility", "Re-Open")
        Dim lo_Form As frmReOpenEnquiry = go_frmReOpen_My
        lo_Form.btnSave.PerformClick()
        ' Saving with no row clicked asks for a lead.
        Assert.Equal({"Please select lead to be re-open."}, BehindLicence.Messages.ToArray())
        ' Column 0 holds the lead number.
        BehindLicence.ClickRow(lo_Form.grdEnquiry, wf_Row(lo_Form.grdEnquiry, 0, ll_Lead))
        lo_Form.btnSave.PerformClick()
        Assert.Equal("Lead re-opened.", BehindLicence.Messages.Last())
        Dim lo_Lead As DataRow = clsDataStore.Access.FillStatement_Param("SELECT enqStatus_syscID, enqBookedAmount, empID FROM Enquiry WHERE enqID=@p0", ll_Lead).Rows(0)
        ' The re-open puts the status and the booked amount back to 0 and keeps the owner.
        Assert.Equal({0L, 0L, gl_EmpID}, {CLng(lo_Lead(0)), CLng(lo_Lead(1)), CLng(lo_Lead(2))})
        Assert.DoesNotContain(lo_Form.grdEnquiry.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(0).Value) = CStr(ll_Lead))
        lo_Form.Close()
    End Sub

    <Fact>
    Public Sub ReOpenFindsMyClosedLeadByItsNumberAndKeepsTheListLayout()
        Dim ll_Lead As Long = wf_Lead(ws_Tag & " Numbered Lead", gl_EmpID, 1)
        wp_Click("My", "Utility", "Re-Open")
        Dim lo_Form As frmReOpenEnquiry = go_frmReOpen_My
        lo_Form.txtEnquiryNo.Text = CStr(ll_Lead)
        ' Enter raised through the protected OnKeyPress, as in MessagingTests, loads the lead by
        ' its number.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lo_Form.txtEnquiryNo, {New KeyPressEventArgs(ChrW(Keys.Enter))})
        Assert.Equal(New String() {}, BehindLicence.Messages.ToArray())
        ' Only the numbered lead is listed.
        Assert.Equal({CStr(ll_Lead)}, lo_Form.grdEnquiry.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        BehindLicence.ClickRow(lo_Form.grdEnquiry, lo_Form.grdEnquiry.Rows(0))
        lo_Form.btnSave.PerformClick()
        Assert.Equal({"Lead re-opened."}, BehindLicence.Messages.ToArray())
        ' The list read again after the re-open keeps its captions and hidden columns.
        Assert.Equal({"Lead No", "False", "False"}, {lo_Form.grdEnquiry.Columns(0).HeaderText, CStr(lo_Form.grdEnquiry.Columns(2).Visible), CStr(lo_Form.grdEnquiry.Columns(14).Visible)})
        lo_Form.Close()
    End Sub

    <Fact>
    Public Sub ReminderListsTheDueFollowUpsAndSnoozesOrDismissesThem()
        Dim ll_Due As Long = wf_Lead(ws_Tag & " Due", gl_EmpID)
        Dim ll_Late As Long = wf_Lead(ws_Tag & " Late", gl_EmpID)
        Dim ll_Later As Long = wf_Lead(ws_Tag & " Later", gl_EmpID)
        ' Due a minute ago, due two days ago, and due tomorrow. Only the first two should be
        ' listed.
        For Each lo_Remind In {Tuple.Create(ll_Due, Now.AddMinutes(-1)), Tuple.Create(ll_Late, Now.AddDays(-2)), Tuple.Create(ll_Later, Now.AddDays(1))}
            ' The same time is written as both the reminder and the next follow-up, formatted as
            ' "yyyy-MM-dd HH:mm".
            clsDataStore.Access.FillStatement_Param("UPDATE Enquiry SET enqIsReminderNeeded=1, enqRemindOn=@p0, enqNextFupDate=@p0, enqNextFupRemarks='Call back' WHERE enqID=@p1", Format(lo_Remind.Item2, "yyyy-MM-dd HH:mm"), lo_Remind.Item1)
        Next
        ' Follow Up open behind Leads: the reminder's Go To brings it back filling the main window.
        wp_Click("My", "Follow Up")
        wp_Click("My", "Leads")
        ' The reminder is opened last, over Leads and Follow Up.
        wp_Click("My", "Reminder")
        Dim lo_Form As frmReminder = ObjFrmReminder
        Assert.True(lo_Form.Visible)
        Dim lo_Shown = lo_Form.grdReminder.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CLng(r.Cells("enqID").Value)).ToList()
        Assert.Contains(ll_Due, lo_Shown)
        Assert.Contains(ll_Late, lo_Shown)
        Assert.DoesNotContain(ll_Later, lo_Shown)
        BehindLicence.ClickRow(lo_Form.grdReminder, wf_Row(lo_Form.grdReminder, "enqID", ll_Due))
        lo_Form.tsmFollowup.PerformClick()
        ' The window's size is included in the failure message.
        Assert.True(BehindLicence.Fills(ObjFrmFollowUp_My), ObjFrmFollowUp_My.Size.ToString())
        ObjFrmFollowUp_My.Close()
        ' Both screens are closed, so the reminder is opened again from the menu.
        ObjFrmNewEnquiry_My.Close()
        wp_Click("My", "Reminder")
        lo_Form = ObjFrmReminder
        BehindLicence.ClickRow(lo_Form.grdReminder, wf_Row(lo_Form.grdReminder, "enqID", ll_Due))
        lo_Form.tsmDonotRemind.PerformClick()
        ' Do not remind clears the lead's reminder flag.
        Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT enqIsReminderNeeded FROM Enquiry WHERE enqID=" & ll_Due)))
        BehindLicence.ClickRow(lo_Form.grdReminder, wf_Row(lo_Form.grdReminder, "enqID", ll_Late))
        lo_Form.tsmTomorrow.PerformClick()
        ' Snoozing until tomorrow sets the reminder to 08:00 on the next day.
        Assert.Equal(Today.AddDays(1).AddHours(8), CDate(clsDataStore.Access.GetSingleValue("SELECT enqRemindOn FROM Enquiry WHERE enqID=" & ll_Late)))
        Assert.Equal(New String() {}, BehindLicence.Messages.ToArray())
        lo_Form.Close()
    End Sub

    <Fact>
    Public Sub ReminderTakesOffTheListTheLeadItSnoozesOrDismisses()
        Dim ll_Leads() As Long = {wf_Lead(ws_Tag & " First Due", gl_EmpID), wf_Lead(ws_Tag & " Second Due", gl_EmpID), wf_Lead(ws_Tag & " Third Due", gl_EmpID)}
        clsDataStore.Access.FillStatement_Param("UPDATE Enquiry SET enqIsReminderNeeded=1, enqRemindOn=@p0, enqNextFupDate=@p0, enqNextFupRemarks='Call back' WHERE enqID IN (@p1, @p2, @p3)", Format(Now.AddMinutes(-1), "yyyy-MM-dd HH:mm"), ll_Leads(0), ll_Leads(1), ll_Leads(2))
        wp_Click("My", "Reminder")
        Dim lo_Form As frmReminder = ObjFrmReminder
        ' Reads the listed ids of these three leads, sorted, so the comparisons ignore other rows
        ' and the display order.
        Dim lf_Shown As Func(Of Long()) = Function() lo_Form.grdReminder.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CLng(r.Cells("enqID").Value)).Where(Function(l) ll_Leads.Contains(l)).OrderBy(Function(l) l).ToArray()
        ' The first lead clicked, the arrow key moving on to the second, then Do not remind.
        BehindLicence.ClickRow(lo_Form.grdReminder, wf_Row(lo_Form.grdReminder, "enqID", ll_Leads(0)))
        lo_Form.grdReminder.CurrentCell = wf_Row(lo_Form.grdReminder, "enqID", ll_Leads(1)).Cells(0)
        lo_Form.tsmDonotRemind.PerformClick()
        ' The lead that was clicked is the one dismissed, even though the current cell has moved
        ' to the second.
        Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT enqIsReminderNeeded FROM Enquiry WHERE enqID=" & ll_Leads(0))))
        Assert.Equal({ll_Leads(1), ll_Leads(2)}, lf_Shown())
        ' Sorted newest first by a click on the Lead No header, the third lead snoozed.
        lo_Form.grdReminder.Sort(lo_Form.grdReminder.Columns("enqID"), ComponentModel.ListSortDirection.Descending)
        BehindLicence.ClickRow(lo_Form.grdReminder, wf_Row(lo_Form.grdReminder, "enqID", ll_Leads(2)))
        lo_Form.tsm30Min.PerformClick()
        ' The snoozed third lead leaves the list, so only the second remains.
        Assert.Equal({ll_Leads(1)}, lf_Shown())
        Assert.Equal(New String() {}, BehindLicence.Messages.ToArray())
        lo_Form.Close()
    End Sub
End Class
