''' <summary>My.Resources and the screens whose designers read their own .resx.</summary>
<Collection("Program")>
Public Class ResourceTests

    ''' <summary>
    ''' The shared app from the "Program" collection; the second test logs in through it before any
    ''' screen is built.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    <Fact>
    Public Sub EveryProgramImageAndIconLoads()
        ' Every static property of the generated resource class is read, public and non-public
        ' alike, and only Bitmap and Icon properties are checked, so string resources are skipped;
        ' the property name becomes the failure message.
        For Each lo_Property In GetType(Global.SalesTracker.My.Resources.Resources).GetProperties(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            If lo_Property.PropertyType Is GetType(Drawing.Bitmap) OrElse lo_Property.PropertyType Is GetType(Drawing.Icon) Then
                Assert.True(lo_Property.GetValue(Nothing) IsNot Nothing, lo_Property.Name)
            End If
        Next
    End Sub

    <Fact>
    Public Sub ScreensThatReadTheirResourcesOpen()
        ' Messages is cleared after login and terms, so the final Assert.Empty sees only messages
        ' raised while these screens load.
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        BehindLicence.Messages.Clear()
        Dim lo_Customer As New SalesTracker.frmCustomer, lo_Enquiry As New SalesTracker.frmNewEnquiry, lo_Product As New SalesTracker.frmProduct
        Dim lo_Quotation As New SalesTracker.frmQuotation, lo_Email As New SalesTracker.frmEmail, lo_SMS As New SalesTracker.frmSMS
        Dim lo_WhatsApp As New SalesTracker.frmWhatsApp, lo_Search As New SalesTracker.frmUSearch, lo_Reverse As New SalesTracker.frmReverseCalculation
        ' Constructing each form runs its designer, which loads these images from the form's own
        ' .resx; a Nothing here means that image did not load.
        Dim lo_Images() As Drawing.Image = {lo_Customer.btnAddTeam.BackgroundImage, lo_Enquiry.btnAddSource.BackgroundImage, lo_Product.btnAddProdType.BackgroundImage,
            lo_Quotation.btnAddQuotTypeCombo.BackgroundImage, lo_Email.tsbmailClose.Image, lo_SMS.tsbSmsClose.Image, lo_WhatsApp.tsbWhatsAppClose.Image,
            lo_Search.tsbClose.Image, lo_Reverse.tsbClose.Image}
        Assert.DoesNotContain(Nothing, lo_Images)
        lo_Enquiry.CallingFrm = "My"
        Dim lo_Forms() As Form = {lo_Customer, lo_Enquiry, lo_Product, lo_Quotation, lo_Email, lo_SMS, lo_WhatsApp, lo_Search, lo_Reverse,
            New SalesTracker.frmAdhEmployee, New SalesTracker.frmForceLogin, New SalesTracker.frmWizard}
        For Each lo_Form As Form In lo_Forms
            ' Each of the twelve forms is shown, checked and closed in turn, so no screen stays
            ' open.
            lo_Form.Show()
            Assert.True(lo_Form.Visible, lo_Form.Name)
            lo_Form.Close()
        Next
        Assert.Empty(BehindLicence.Messages)
    End Sub

End Class
