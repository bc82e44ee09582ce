''' <summary>Lists keep their captions and hidden columns when their data is bound again (Refresh, Search, Show All).</summary>
<Collection("Program")>
Public Class ListLayoutTests

    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    ''' <summary>Closes the screen if it is open, then opens it with the menu tool at Path.</summary>
    Private Function wf_Open(Of T As Form)(ByVal Screen As Func(Of T), ByVal ParamArray Path() As String) As T
        If SalesTracker.ow_Main Is Nothing OrElse Not SalesTracker.ow_Main.Visible Then
            wo_App.Login("admin", "admin")
            wo_App.AgreeToTerms()
        End If
        If Screen() IsNot Nothing Then Screen().Close()
        Dim lo_Items As ToolStripItemCollection = SalesTracker.ow_Main.MainMenuStrip.Items
        Dim lo_Item As ToolStripMenuItem = Nothing
        For Each ls_Caption As String In Path
            lo_Item = lo_Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = ls_Caption)
            lo_Items = lo_Item.DropDownItems
        Next
        BehindLicence.Messages.Clear()
        lo_Item.PerformClick()
        Return Screen()
    End Function

    ''' <summary>Clicks each button (opening the search panel first) and checks the grid still hides Hidden and shows Column as Caption.</summary>
    Private Shared Sub wp_Check(ByVal Screen As Form, ByVal Grid As DataGridView, ByVal Hidden As String, ByVal Column As String, ByVal Caption As String, ByVal ParamArray Buttons() As Button)
        For Each lo_Button As Button In Buttons
            If Not lo_Button.Visible Then CType(Screen.GetType().GetProperty("btnShowSearch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Screen), ToolStripItem).PerformClick()
            lo_Button.PerformClick()
            Assert.False(Grid.Columns(Hidden).Visible, Screen.Name & " " & lo_Button.Name)
            Assert.Equal(Caption, Grid.Columns(Column).HeaderText)
        Next
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub LeadsKeepLayoutAfterRefresh()
        Dim lo_Leads = wf_Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        Try
            lo_Leads.btnRefreshLead.PerformClick()
            Assert.False(lo_Leads.grdNewEnquiry.Columns("cusID").Visible)
            Assert.Equal("Lead No.", lo_Leads.grdNewEnquiry.Columns("enqID").HeaderText)
            Assert.Empty(BehindLicence.Messages)
        Finally
            lo_Leads.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MasterListsKeepLayoutAfterSearchAndShowAll()
        Dim lo_Forms As New List(Of Form)
        Try
            Dim lo_Emp = wf_Open(Function() SalesTracker.ObjFrmEmployee, "Master", "Employee (Users)")
            lo_Forms.Add(lo_Emp)
            wp_Check(lo_Emp, lo_Emp.grdEmployee, "empID", "empName", "Name", lo_Emp.btnSearch, lo_Emp.btnShowAll)
            Dim lo_Cus = wf_Open(Function() SalesTracker.ObjFrmCustomer, "Master", "Customer")
            lo_Forms.Add(lo_Cus)
            wp_Check(lo_Cus, lo_Cus.grdCustomer, "cusID", "cusName", "Name", lo_Cus.btnSearch1, lo_Cus.btnSearchAll1)
            Dim lo_Prod = wf_Open(Function() SalesTracker.ObjFrmProduct, "Master", "Product")
            lo_Forms.Add(lo_Prod)
            wp_Check(lo_Prod, lo_Prod.grdProduct, "prodID", "prodName", "Name", lo_Prod.btnSearch, lo_Prod.btnSearchAll)
            Dim lo_Team = wf_Open(Function() SalesTracker.ObjFrmTeam, "Master", "Team")
            lo_Forms.Add(lo_Team)
            wp_Check(lo_Team, lo_Team.grdTeam, "tID", "tName", "Team Name", lo_Team.btnSearch, lo_Team.btnSearchAll)
        Finally
            lo_Forms.ForEach(Sub(f) f.Close())
        End Try
    End Sub

End Class
