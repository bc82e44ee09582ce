' Moves the SMS form from its intro tab to the enquiry details tab when Next is clicked, first
' checking the wb_SMSenabled flag and letting the user stop there.
Partial Public Class frmSendSMS
    Inherits System.Windows.Forms.Form

    Private Sub btnSMSNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSNext.Click

        Dim message_response As Long

        Dim lStrPmID As String = String.Empty
        Dim lStrCustomer As Object = String.Empty
        Dim lStrItemNo As Object = String.Empty
        Dim lStrPrice As Object = String.Empty

        Me.Cursor = Cursors.WaitCursor

        Try

            ' When SMS is off, answering No exits the Try before any tab change, so the intro tab
            ' stays shown; answering Yes goes on with the message box disabled.
            If wb_SMSenabled = False Then
                message_response = MsgBox("SMS Not Configured " & vbNewLine & "Contact System Admin or Galbetia.com" & vbNewLine & "Do you wish to continue ?" & vbNewLine & vbNewLine, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "SalesTracker")
                If message_response = vbNo Then
                    Exit Try
                End If
                'Disables the controls
                txtSMSContain.Enabled = False
                txtSMSContain.Enabled = False
            End If

            ' The enquiry page is added before the intro page is removed, so after this the intro
            ' tab can no longer be reached.
            tabcontrolSms.TabPages.Insert(1, tabpageEnqiryDetails)
            tabcontrolSms.TabPages.Remove(tabpageIntro)

            lblTitle.Text = "Enquiry Details"
            Me.BackColor = Color.White
            lblTitle.BackColor = Color.White


        Catch ex As Exception
            ' Any failure while switching pages is shown to the user instead of being rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' Sitting after the Try, this restores the cursor on every path, including a No answer and
        ' caught errors.
        Me.Cursor = Cursors.Arrow


    End Sub

    Private Sub tabpageIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabpageIntro.Click
    End Sub

    Private Sub tabpageSMS_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabpageSMS.Enter

    End Sub

    Private Sub tabpageProductDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabpageProductDetails.Click

    End Sub


End Class
