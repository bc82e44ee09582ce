' Shows a prepared WhatsApp message to one employee or customer and lets the user add a note, copy
' the text to the clipboard or send it. The caller sets the name, mobile, message, calling-form
' and can-send properties before showing the form, and Load copies them into the text boxes.
' Sending is gated by pCanSendSMS and routed by p_CallingFrm to a send routine that builds the
' final text from the edited boxes. Closing clears the shared go_frmWhatsApp reference.
Imports SalesTracker.clsApp.Utility

Public Class frmWhatsApp
    Private ws_WhatsAppName As String
    Private ws_WhatsAppMobile As String
    Private ws_WhatsAppMessage As String
    Private wb_Employee_WhatsApp As Boolean
    Private wb_Customer_WhatsApp As Boolean
    ''' <summary>
    ''' Holds "Employee" or "Customer" to pick the send routine; any other value makes sending do
    ''' nothing, with no message shown.
    ''' </summary>
    Private ws_Callingfrm As String
    ''' <summary>
    ''' Unless set to True by the caller, every send attempt shows the "set the Mobile No." error
    ''' instead of sending.
    ''' </summary>
    Private wb_CanSendWhatsApp As Boolean

#Region "Properties..."
    ''' <summary>
    ''' Must be set before the send toolbar button or Ctrl+S is used, because wp_WhatsApp matches on
    ''' its exact, case-sensitive text.
    ''' </summary>
    Public Property p_CallingFrm() As String
        Get
            Return ws_Callingfrm
        End Get
        Set(ByVal value As String)
            ws_Callingfrm = value
        End Set
    End Property

    Public Property WhatsAppName() As String
        Get
            Return ws_WhatsAppName
        End Get
        Set(ByVal value As String)
            ws_WhatsAppName = value
        End Set
    End Property
    ''' <summary>
    ''' This stored number is the one actually sent to; the "To" box is display-only, so editing it
    ''' does not change the recipient.
    ''' </summary>
    Public Property WhatsAppMobile() As String
        Get
            Return ws_WhatsAppMobile
        End Get
        Set(ByVal value As String)
            ws_WhatsAppMobile = value
        End Set
    End Property

    Public Property WhatsAppMessage() As String
        Get
            Return ws_WhatsAppMessage
        End Get
        Set(ByVal value As String)
            ws_WhatsAppMessage = value
        End Set
    End Property
#End Region
    Public Property pCanSendSMS() As Boolean
        Get
            Return wb_CanSendWhatsApp
        End Get
        Set(ByVal value As Boolean)
            wb_CanSendWhatsApp = value
        End Set
    End Property
    ''' <summary>
    ''' Runs on every close path, including Esc, the close button and a successful send.
    ''' </summary>
    Private Sub frmWhatsApp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Clears the shared reference so later code does not reuse a closed form.
            go_frmWhatsApp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'captures short cut keys. Example: Esc, Ctrl key barr
    Private Sub frmWhatsApp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim i_Msg As Int64
        Try
            ' Esc always asks for confirmation, so a draft message is not lost by accident.
            If e.KeyValue = Keys.Escape Then
                i_Msg = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If i_Msg = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control = True Then
                Select Case e.KeyData
                    ' KeyData must equal Ctrl+S exactly, so Ctrl+Shift+S does not match; the
                    ' button check keeps the shortcut in line with the toolbar state.
                    Case Keys.Control Or Keys.S
                        If tsbSendWhatsApp.Enabled = True And tsbSendWhatsApp.Visible = True Then
                            wp_WhatsApp()
                        End If
                        Exit Select
                    Case Keys.Control Or Keys.O
                        If tsbCopy.Enabled = True And tsbCopy.Visible = True Then
                            wp_Copy()
                        End If
                        Exit Select
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

    Private Sub frmWhatsApp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try


            ' With name "Ann" and mobile "12345" the box reads "Ann (12345)".
            txtWhatsAppTo.Text = WhatsAppName & " (" & WhatsAppMobile & ")"
            txtWhatsAppMessage.Text = WhatsAppMessage


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbWhatsAppClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbWhatsAppClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The custom renderer is set after InitializeComponent because the toolbar does not exist
    ''' before that call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TlStripWhatsApp.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Try
            wp_Copy()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Copy()
        Me.Cursor = Cursors.WaitCursor
        Dim s_Text As String = ""
        Try
            ' Copied text joins the note with a single line break, e.g. "Order ready" and note
            ' "Call first" give "Order ready", newline, "Note: Call first".
            If txtNote.Text = "" Then
                s_Text = txtWhatsAppMessage.Text
            Else
                s_Text = txtWhatsAppMessage.Text & vbNewLine & "Note: " & txtNote.Text
            End If
            ' Clearing first means the clipboard holds only this text afterwards.
            Clipboard.Clear()
            Clipboard.SetText(s_Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub tsbSendWhatsApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSendWhatsApp.Click
        Try
            wp_WhatsApp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_WhatsApp()
        Me.Cursor = Cursors.WaitCursor
        Dim s_Msg As String
        Try
            ' The flag is checked before the calling form, so a missing mobile is reported even
            ' when p_CallingFrm is unset.
            If pCanSendSMS = False Then
                s_Msg = ""
                s_Msg = "WhatsApp Message Cannot be Sent." & vbNewLine & "Please set the Mobile No."
                MsgBox(s_Msg, MsgBoxStyle.Critical, "SalesTracker")
            Else
                Select Case p_CallingFrm
                    Case "Employee"
                        wp_Send_EmployeeWhatsApp()
                    Case "Customer"
                        wp_Send_CustomerWhatsApp()
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sends the edited message text, not the original WhatsAppMessage value, to the stored mobile
    ''' number.
    ''' </summary>
    Private Sub wp_Send_EmployeeWhatsApp()
        Me.Cursor = Cursors.WaitCursor
        Dim oWhatsApp As New WhatsApp
        Try
            If txtNote.Text <> "" Then
                ' Unlike the copy, a blank line separates the note: "Order ready" and note "Call
                ' first" become "Order ready", blank line, "Note: Call first". The field is
                ' overwritten even if the send then fails.
                ws_WhatsAppMessage = txtWhatsAppMessage.Text & vbNewLine & vbNewLine & "Note: " & txtNote.Text
            Else
                ws_WhatsAppMessage = txtWhatsAppMessage.Text
            End If
            oWhatsApp.SendWhatsApp(ws_WhatsAppMobile, ws_WhatsAppMessage)
            ' Closing comes after the send, so if SendWhatsApp throws, the form stays open with
            ' the error shown and the user can retry.
            Me.Close()
            oWhatsApp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the employee routine; both are kept in step so either calling form sends
    ''' identical text.
    ''' </summary>
    Private Sub wp_Send_CustomerWhatsApp()
        Me.Cursor = Cursors.WaitCursor
        Dim oWhatsApp As New WhatsApp
        Try
            If txtNote.Text <> "" Then
                ws_WhatsAppMessage = txtWhatsAppMessage.Text & vbNewLine & vbNewLine & "Note: " & txtNote.Text
            Else
                ws_WhatsAppMessage = txtWhatsAppMessage.Text
            End If
            oWhatsApp.SendWhatsApp(ws_WhatsAppMobile, ws_WhatsAppMessage)
            Me.Close()
            oWhatsApp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
