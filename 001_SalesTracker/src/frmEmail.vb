' Shows an email prepared by a calling form and sends it through the Employee or Customer mail
' helper that the calling form names. The caller fills MailID, EmailName, Subject, Message,
' p_CallingFrm and pCanSendMail before the form loads. Load copies these into the text boxes and
' reads whether that mail type is enabled. Sending, from the toolbar or Ctrl+S, checks both flags
' before it sends. The text the user edits is appended to any note and sent, and a successful send
' closes the form.
Imports SalesTracker.clsApp.Utility.Mail
Public Class frmEmail
    Dim ws_EmailID As String
    Dim ws_EmailName As String
    Dim ws_EmailSubject As String
    Dim ws_EmailMsg As String
    ''' <summary>
    ''' Set only by the matching lookup during Load. They stay False when p_CallingFrm matches
    ''' neither case or when the lookup throws, and then wp_Mail refuses to send.
    ''' </summary>
    Dim wb_cp_Employee_Email As Boolean
    Dim wb_cp_Customer_Email As Boolean
    ''' <summary>
    ''' Only "Employee" and "Customer" are acted on. Any other value loads the text but makes
    ''' sending do nothing, with no message.
    ''' </summary>
    Dim ws_Callingfrm As String
    ''' <summary>
    ''' Set by the caller, for example when the recipient has no address. wp_Mail checks it before
    ''' the control panel flags.
    ''' </summary>
    Dim wb_CanSendMail As Boolean
    Property p_CallingFrm() As String
        Get
            Return ws_Callingfrm
        End Get
        Set(ByVal value As String)
            ws_Callingfrm = value
        End Set
    End Property
    Property MailID() As String
        Get
            Return ws_EmailID
        End Get
        Set(ByVal value As String)
            ws_EmailID = value
        End Set
    End Property
    Property EmailName() As String
        Get
            Return ws_EmailName
        End Get
        Set(ByVal value As String)
            ws_EmailName = value
        End Set
    End Property
    Property Subject() As String
        Get
            Return ws_EmailSubject
        End Get
        Set(ByVal value As String)
            ws_EmailSubject = value
        End Set
    End Property

    Property Message() As String
        Get
            Return ws_EmailMsg
        End Get
        Set(ByVal value As String)
            ws_EmailMsg = value
        End Set
    End Property
    Property pCanSendMail() As Boolean
        Get
            Return wb_CanSendMail
        End Get
        Set(ByVal value As Boolean)
            wb_CanSendMail = value
        End Set
    End Property
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.TlStripEmail.Renderer = New ClsToolbarRenderer
    End Sub
    ''' <summary>
    ''' Reads the subject and body from the text boxes rather than from the properties, so the
    ''' user's edits are what gets sent. For example, a body of "Hi" and a note of "Call me" gives
    ''' "Hi", a blank line, then "Note: Call me". Exceptions are caught here, so wp_Mail's own Catch
    ''' never sees a send failure, and the form stays open for another try.
    ''' </summary>
    Private Sub wp_Send_EmployeeEmail()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim Setmail As New Employee
            Me.ws_EmailSubject = txtMailSubject.Text
            If txtNote.Text <> "" Then
                Me.ws_EmailMsg = txtMailMsg.Text & vbNewLine & vbNewLine & "Note: " & txtNote.Text
            Else
                Me.ws_EmailMsg = txtMailMsg.Text
            End If
            Setmail.SendMail(Me.ws_EmailID, Me.ws_EmailSubject, Me.ws_EmailMsg)
            MsgBox("Email sent successfully", MsgBoxStyle.Information, "SalesTracker")
            ' Closing before releasing the helper means FormClosing runs while this method is
            ' still executing.
            Me.Close()
            Setmail = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the shared ObjectForm reference so that it no longer points at this closing form.
    ''' </summary>
    Private Sub frmEmail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        Try
            ObjectForm.objfrmEmail = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim ll_Resp As Long
        Try
            ' Escape asks for confirmation first. Only a Yes closes the form.
            If e.KeyValue = Windows.Forms.Keys.Escape Then
                ll_Resp = MsgBox("Close Screen ?", MsgBoxStyle.YesNo)
                If ll_Resp = vbYes Then
                    Me.Close()
                End If
            End If
            If e.Control = True Then
                ' KeyData must equal the combination exactly, so Ctrl+Shift+S or Ctrl+Alt+O do not
                ' match.
                Select Case e.KeyData
                    Case Keys.Control Or Keys.S
                        ' Follows the toolbar button's state, so a hidden or disabled Send button
                        ' also blocks the shortcut.
                        If tsbMailMe.Enabled = True And tsbMailMe.Visible = True Then
                            wp_Mail()
                        End If
                    Case Keys.Control Or Keys.O
                        If tsbCopy.Enabled = True And tsbCopy.Visible = True Then
                            wp_Copy()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Shows the recipient as Name (address). With no values set this becomes " ()".
            txtMailTo.Text = EmailName & " (" & MailID & ")"
            txtMailSubject.Text = Subject
            txtMailMsg.Text = Message
            ' The enabled flag is read once here. A control panel change made while the form is
            ' open is not seen until it is reopened.
            Select Case p_CallingFrm
                Case "Employee"
                    wp_Get_CP_EmployeeEmail()
                Case "Customer"
                    wp_Get_CP_CustomerEmail()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbmailClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbmailClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbMailMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMailMe.Click
        Try
            wp_Mail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The checks run in a fixed order: the caller's pCanSendMail first, then the control panel
    ''' flag for the calling form's mail type. Any failed check shows a message and leaves the form
    ''' open. Exit Try skips the send but still resets the cursor after the block.
    ''' </summary>
    Private Sub wp_Mail()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Msg As String
        Try
            If Me.pCanSendMail = False Then
                ls_Msg = ""
                ls_Msg = "Email Cannot be Sent." & vbNewLine & "Please set the Email Id."
                MsgBox(ls_Msg, MsgBoxStyle.Critical, "SalesTracker")
                Exit Try
            End If
            Select Case p_CallingFrm
                Case "Employee"
                    If wb_cp_Employee_Email = False Then
                        MsgBox("Employee Email is not configured in Control Panel." & vbNewLine & "Contact your Administrator or Galbetia for more details.", MsgBoxStyle.Critical, "SalesTracker")
                        Exit Try
                    End If
                Case "Customer"
                    If wb_cp_Customer_Email = False Then
                        MsgBox("Customer Email is not configured in Control Panel." & vbNewLine & "Contact your Administrator or Galbetia for more details.", MsgBoxStyle.Critical, "SalesTracker")
                        Exit Try
                    End If
            End Select
            Select Case p_CallingFrm
                Case "Employee"
                    wp_Send_EmployeeEmail()
                Case "Customer"
                    wp_Send_CustomerEmail()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Uses the same message building as the employee path but calls the Customer helper's
    ''' five-argument SendMail. Unlike the employee path, this method does not change the cursor and
    ''' relies on wp_Mail to restore it.
    ''' </summary>
    Private Sub wp_Send_CustomerEmail()
        Try

            Dim Setmail As New Customer
            Me.ws_EmailSubject = txtMailSubject.Text
            If txtNote.Text <> "" Then
                Me.ws_EmailMsg = txtMailMsg.Text & vbNewLine & vbNewLine & "Note: " & txtNote.Text
            Else
                Me.ws_EmailMsg = txtMailMsg.Text
            End If
            Setmail.SendMail(Me.ws_EmailID, Me.ws_EmailSubject, Me.ws_EmailMsg, False, "")
            MsgBox("Email sent successfully", MsgBoxStyle.Information, "SalesTracker")
            Me.Close()
            Setmail = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Copy()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds the copied text with a single newline before "Note:", where a send puts a blank line
    ''' there. So "Hi" plus the note "Call me" copies as two lines.
    ''' </summary>
    Private Sub wp_Copy()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_CopyText As String = ""
        Try
            If txtNote.Text = "" Then
                ls_CopyText = txtMailMsg.Text
            Else
                ls_CopyText = txtMailMsg.Text & vbNewLine & "Note: " & txtNote.Text
            End If
            ' Clearing first means that if SetText throws, the clipboard is left empty rather than
            ' holding older content.
            Clipboard.Clear()
            Clipboard.SetText(ls_CopyText)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Stores the Employee helper's IsEnable result. If constructing the helper or reading the
    ''' property throws, the flag stays False and sending is blocked.
    ''' </summary>
    Private Sub wp_Get_CP_EmployeeEmail()
        Me.Cursor = Cursors.WaitCursor
        Try

            Dim ObjApp As New Employee
            wb_cp_Employee_Email = ObjApp.IsEnable
            ObjApp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The same as the employee lookup but for the Customer helper. Only the flag matching
    ''' p_CallingFrm is ever filled in.
    ''' </summary>
    Private Sub wp_Get_CP_CustomerEmail()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ObjApp As New Customer
            wb_cp_Customer_Email = ObjApp.IsEnable
            ObjApp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
