''' <summary>
''' Lets the user encrypt typed text and copy the result. The encrypt button passes txtEncrypt's
''' text to ClsEncryptDecrypt.Encrypt and shows the output in txtCopy, and the copy button puts
''' txtCopy's text on the clipboard. Closing goes through wp_Close, and whenever the form closes,
''' its reference in ObjectForm.go_frmEncrypt is set to Nothing.
''' </summary>
Public Class frmEncrypt

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click

        Try

            wp_Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


    Private Sub wp_Close()
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Design toolbar
        Me.TlStrip.Renderer = New ClsToolbarRenderer

    End Sub

    Private Sub btnEncrypt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEncrypt.Click
        Try
            txtCopy.Text = ClsEncryptDecrypt.Encrypt(txtEncrypt.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click
        Try


            ' Clearing first leaves only the copied text on the clipboard; SetText raises an
            ' exception when txtCopy is empty, and the handler shows it in a message box.
            Clipboard.Clear()
            Clipboard.SetText(txtCopy.Text)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Runs after every close, whether from btnClose or the window's own close box, so the shared
    ''' reference is cleared either way.
    ''' </summary>
    Private Sub frmEncrypt_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try

            'Release object
            ObjectForm.go_frmEncrypt = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub frmEncrypt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
