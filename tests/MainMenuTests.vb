''' <summary>The main menu behind the licence check: a sample of each menu's tools, clicked as the user would.</summary>
<Collection("Program")>
Public Class MainMenuTests

    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    ''' <summary>Clicks the menu tool at Path (captions without "&amp;"); it must be shown and enabled.</summary>
    Private Sub wp_Click(ByVal Path() As String)
        ' The walk starts at the top-level items of the main window's menu strip; each step
        ' descends into the found item's drop-down.
        Dim lo_Items As ToolStripItemCollection = SalesTracker.ow_Main.MainMenuStrip.Items
        Dim lo_Item As ToolStripMenuItem = Nothing
        For Each ls_Caption As String In Path
            ' Captions are compared without "&", because menu texts carry mnemonic markers. First
            ' throws when no item has the caption, which fails the test.
            lo_Item = lo_Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = ls_Caption)
            ' Available is used rather than Visible: Visible reads false for drop-down items whose
            ' menu is not open, while Available gives the item's own setting.
            Assert.True(lo_Item.Available, ls_Caption)
            lo_Items = lo_Item.DropDownItems
        Next
        ' Only the last item of the path must be enabled.
        Assert.True(lo_Item.Enabled, String.Join(" > ", Path))
        lo_Item.PerformClick()
    End Sub

    ''' <summary>The tool opens its screen inside the main window; a second click keeps that one screen.</summary>
    Private Function wf_Opens(ByVal Screen As Func(Of Form), ByVal ParamArray Path() As String) As Form
        wp_Click(Path)
        ' Screen reads the global the program keeps for this form, so it returns whatever instance
        ' the click left there.
        Dim lo_Form As Form = Screen()
        Assert.True(lo_Form IsNot Nothing AndAlso lo_Form.Visible, String.Join(" > ", Path))
        ' The screen must open as an MDI child of the main window.
        Assert.Same(SalesTracker.ow_Main, lo_Form.MdiParent)
        wp_Click(Path)
        ' A second click must keep the same instance rather than open another copy.
        Assert.Same(lo_Form, Screen())
        Return lo_Form
    End Function

    <Fact>
    Public Sub EachMenuOpensItsScreensInTheirScope()
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        ' The same form class serves several menus. CallingFrm or CallingMenu tells which scope
        ' this copy was opened for; frmNewEnquiry, for example, appears under both "My" and
        ' "Organization".
        Assert.Equal("My", CType(wf_Opens(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads"), SalesTracker.frmNewEnquiry).CallingFrm)
        Assert.Equal("My", CType(wf_Opens(Function() SalesTracker.ObjFrmFollowUp_My, "My", "Follow Up"), SalesTracker.frmFollowUp).CallingFrm)
        Assert.Equal(SalesTracker.frmQuotation.CallingMenuList.My, CType(wf_Opens(Function() SalesTracker.ObjfrmMy_Quotation, "My", "Quotation"), SalesTracker.frmQuotation).CallingMenu)
        Assert.Equal("My", CType(wf_Opens(Function() SalesTracker.go_frmReAssign_My, "My", "Utility", "Re-Assign"), SalesTracker.frmReAssignEnquiry).CallingFrm)
        Assert.Equal("Coordinator", CType(wf_Opens(Function() SalesTracker.ObjFrmEnquiryStatus_Coordinator, "Coordinator", "Closure"), SalesTracker.frmEnquiryStatus).CallingFrm)
        Assert.Equal("Team", CType(wf_Opens(Function() SalesTracker.ObjFrmFollowUp_Team, "Team Manager", "Follow Up"), SalesTracker.frmFollowUp).CallingFrm)
        wf_Opens(Function() SalesTracker.go_frmDash_Team, "Team Manager", "Reports", "Dashboard")
        Assert.Equal("Adhoc", CType(wf_Opens(Function() SalesTracker.ObjFrmEnquiryHistory_Adhoc, "Adhoc", "Reports", "Lead History"), SalesTracker.frmEnquiryHistory).CallingFrm)
        Assert.Equal("Organization", CType(wf_Opens(Function() SalesTracker.ObjFrmNewEnquiry_Org, "Organization", "Leads"), SalesTracker.frmNewEnquiry).CallingFrm)
        Assert.Equal("Organization", CType(wf_Opens(Function() SalesTracker.objfrmMyMIS_Org, "Organization", "Reports", "MIS"), SalesTracker.frmMyMIS).CallingFrm)
        Assert.Equal("Organization", CType(wf_Opens(Function() SalesTracker.ObjFrmUploadEnquiry_Org, "Organization", "Upload", "Leads"), SalesTracker.frmUploadEnquiry).CallingFrm)
        wf_Opens(Function() SalesTracker.go_USearch, "Organization", "Utility", "Universal Search")
        wf_Opens(Function() SalesTracker.go_objfrmBrand, "Master", "Brand")
        wf_Opens(Function() SalesTracker.go_frmMasterTerms, "Master", "Terms")
        wf_Opens(Function() SalesTracker.ObjFrmCpNew, "Admin", "Settings", "Control Panel")
        ' MdiChildren returns an array taken once, so closing children inside the loop does not
        ' disturb it.
        For Each lo_Form As Form In SalesTracker.ow_Main.MdiChildren
            lo_Form.Close()
        Next
    End Sub

End Class
