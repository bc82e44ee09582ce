''' <summary>
''' Shows a prepared SMS for one recipient, lets the user add a note, and then sends the message or
''' copies it to the clipboard. The caller sets SMSName, SMSMobile, SMSMessage, p_CallingFrm and
''' pCanSendSMS before the form loads. Load fills the display fields and reads the control-panel
''' enable flag that matches the caller, "Employee" or "Customer". Every send goes through wp_SMS,
''' which checks pCanSendSMS and that flag before handing off to the employee or customer sender.
''' Closing the form clears the shared ObjectForm.objfrmSMS reference.
''' </summary>
Public Class frmSMS
    Private ws_SmsName As String
    Private ws_SmsMobile As String
    ''' <summary>
    ''' Starts as the caller's text; a successful send path overwrites it with the final text,
    ''' including any note.
    ''' </summary>
    Private ws_SmsMessage As String
    ''' <summary>
    ''' Only the flag that matches p_CallingFrm is read in Load, so the other one stays False.
    ''' </summary>
    Private wb_cp_Employee_SMS As Boolean
    Private wb_cp_Customer_SMS As Boolean
    ''' <summary>
    ''' Select Case compares this with the exact strings "Employee" and "Customer"; any other value
    ''' makes wp_SMS send nothing.
    ''' </summary>
    Private ws_Callingfrm As String
    ''' <summary>
    ''' When False, wp_SMS refuses to send and asks for a mobile number, whatever the control-panel
    ''' flags say.
    ''' </summary>
    Private wb_CanSendSMS As Boolean

    Public Property p_CallingFrm() As String
        Set(ByVal value As String)
            ws_Callingfrm = value
        End Set
        Get
            Return ws_Callingfrm
        End Get
    End Property
    Public Property SMSName() As String
        Set(ByVal value As String)
            ws_SmsName = value
        End Set
        Get
            Return ws_SmsName
        End Get
    End Property
    Public Property SMSMobile() As String
        Set(ByVal value As String)
            ws_SmsMobile = value
        End Set
        Get
            Return ws_SmsMobile
        End Get
    End Property

    Public Property SMSMessage() As String
        Set(ByVal value As String)
            ws_SmsMessage = value
        End Set
        Get
            Return ws_SmsMessage
        End Get
    End Property
    Public Property pCanSendSMS() As Boolean
        Set(ByVal value As Boolean)
            wb_CanSendSMS = value
        End Set
        Get
            Return wb_CanSendSMS
        End Get
    End Property
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        TlStripSMS.Renderer = New ClsToolbarRenderer
    End Sub
#Region " Form Events "
    Private Sub frmSMS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Clears the shared reference so other code no longer points at this closing instance.
            ObjectForm.objfrmSMS = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub frmSMS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form only after the user confirms with Yes.
            Select Case e.KeyValue
                Case Keys.Escape
                    Dim result As Long = 0
                    result = MsgBox("Close Screen ?", vbYesNo)
                    Select Case result
                        Case vbYes
                            Me.Close()
                    End Select
            End Select

            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.S
                        ' Ctrl+S and Ctrl+O mirror the toolbar buttons and do nothing while the
                        ' matching button is disabled or hidden, so a shortcut cannot do more than
                        ' the toolbar allows.
                        If (tsbSendSMS.Enabled And tsbSendSMS.Visible) = True Then
                            wp_SMS()
                        End If
                    Case Keys.Control Or Keys.O
                        If (tsbCopy.Enabled And tsbCopy.Visible) = True Then
                            wp_Copy()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmSMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            'SMS
            txtSMSTo.Text = SMSName & " (" & SMSMobile & ")"
            txtSMSMessage.Text = SMSMessage

            ' Load only caches the flag here; wp_SMS relies on it later instead of querying again.
            Select Case p_CallingFrm
                Case "Employee"
                    wp_Get_CP_EmployeeSMS()
                Case "Customer"
                    wp_Get_CP_CustomerSMS()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
#Region " SMS "
    Private Sub tsbSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSendSMS.Click
        Try
            wp_SMS()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_SMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Checked first, so a missing number is reported before any configuration problem;
            ' Exit Try jumps past the Catch, so the cursor is still restored.
            If pCanSendSMS = False Then
                Dim s_msg As String = ""
                s_msg = "SMS Cannot be Sent." & vbCrLf & "Please set the Mobile No."
                MsgBox(s_msg, MsgBoxStyle.Critical, "SalesTracker")
                Exit Try
            End If

            Select Case p_CallingFrm
                Case "Employee"
                    If wb_cp_Employee_SMS = False Then
                        MsgBox("Employee SMS is not configured in Control Panel." & vbCrLf & _
                                           "Contact your Administrator or Galbetia for more details.", MsgBoxStyle.Critical, "SalesTracker")
                        Exit Try
                    End If
                Case "Customer"
                    If wb_cp_Customer_SMS = False Then
                        MsgBox("Customer SMS is not configured in Control Panel." & vbCrLf & _
                                           "Contact your Administrator or Galbetia for more details.", MsgBoxStyle.Critical, "SalesTracker")
                        Exit Try
                    End If
            End Select

            ' Reached only when no check above ran Exit Try, so the checks and the dispatch stay
            ' in step for the same p_CallingFrm.
            Select Case p_CallingFrm
                Case "Employee"
                    wp_Send_EmployeeSMS()
                Case "Customer"
                    wp_Send_CustomerSMS()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Get_CP_EmployeeSMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' If the lookup throws, the flag keeps its default False, and any later send is
            ' refused as not configured.
            Dim clsCP_SMS As New clsApp.Utility.SMS.Employee
            wb_cp_Employee_SMS = clsCP_SMS.IsEnable
            clsCP_SMS = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Get_CP_CustomerSMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim clsCP_SMS As New clsApp.Utility.SMS.Customer
            wb_cp_Customer_SMS = clsCP_SMS.IsEnable
            clsCP_SMS = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Send_EmployeeSMS()
        Me.Cursor = Cursors.WaitCursor
        Dim clsSMS As New clsApp.Utility.SMS.Employee
        Try
            ' The note goes after a blank line: message "Due" with note "Call" becomes "Due", two
            ' line breaks, then "Note: Call". The result is stored back so SMSMessage returns the
            ' text that was sent.
            If txtNote.Text <> "" Then
                ws_SmsMessage = txtSMSMessage.Text & vbCrLf & vbCrLf & "Note: " & txtNote.Text
            Else
                ws_SmsMessage = txtSMSMessage.Text
            End If
            ' If SendSMS throws, the success message and Close are skipped and the form stays open
            ' with its text, so the user can try again.
            clsSMS.SendSMS(ws_SmsMobile, ws_SmsMessage)
            MsgBox("SMS sent successfully", MsgBoxStyle.Information, "SalesTracker")
            Me.Close()

            clsSMS = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Send_CustomerSMS()
        Me.Cursor = Cursors.WaitCursor
        Dim clsSMS As New clsApp.Utility.SMS.Customer
        Try
            ' Builds the message the same way as the employee path; only the sending class
            ' differs.
            If txtNote.Text <> "" Then
                ws_SmsMessage = txtSMSMessage.Text & vbCrLf & vbCrLf & "Note: " & txtNote.Text
            Else
                ws_SmsMessage = txtSMSMessage.Text
            End If
            ' A failure here also keeps the form open, because the Catch shows the error and skips
            ' Close.
            clsSMS.SendSMS(ws_SmsMobile, ws_SmsMessage)
            MsgBox("SMS sent successfully", MsgBoxStyle.Information, "SalesTracker")
            Me.Close()

            clsSMS = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSmsClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Copy "
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Try
            wp_Copy()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Copy()
        Me.Cursor = Cursors.WaitCursor
        Dim s_CopyMsg As String = ""
        Try
            If txtNote.Text = "" Then
                s_CopyMsg = txtSMSMessage.Text
            Else
                ' The copied text puts a single line break before the note, unlike the sent text,
                ' which uses a blank line.
                s_CopyMsg = txtSMSMessage.Text & vbCrLf & "Note: " & txtNote.Text
            End If
            ' Clipboard.SetText throws on an empty string, so if both boxes are empty the Catch
            ' shows that error instead of copying.
            Clipboard.Clear()
            Clipboard.SetText(s_CopyMsg)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
