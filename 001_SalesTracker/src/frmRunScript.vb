Public Class frmRunScript
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Try
            Me.wp_Close()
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

        ' This call is required by the designer.
        InitializeComponent()
        ' Swaps in ClsToolbarRenderer so TlStrip is drawn by that custom renderer.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnRunScript_Click(sender As System.Object, e As System.EventArgs) Handles btnRunScript.Click


        Try

            Dim wp_get_script As String = ""
            Dim wv_dt As DataTable
            wv_dt = New DataTable
            Dim wv_string As String = ""

            If txtRunScript.Text = "" Then
                MsgBox("Please Enter Script.", MsgBoxStyle.Critical, "SalesTracker")
                Exit Sub
            End If

            ' The button stays disabled after this point, whether the run succeeds or fails, and
            ' only btnNew turns it back on.
            btnRunScript.Enabled = False

            ' The box holds the script in encrypted form, so it is decrypted first, and that
            ' decrypted text is what gets run; only the lower-cased copy below is used to pick the
            ' path.
            wp_get_script = ClsEncryptDecrypt.Decrypt(txtRunScript.Text)
            wv_string = wp_get_script.ToLower

            ' Any script containing "select" anywhere, in any case, goes to the query path and
            ' fills the Data tab grid; every other script is run as an update with no rows shown.
            If wv_string.Contains("select") Then
                wv_dt = clsDataStore.Access.FillStatement(wp_get_script)
                Me.grdCustomerContact.DataSource = wv_dt
                utcRunScript.Tabs.Item("Data").Selected = True
            Else

                clsDataStore.Access.UpdateStatement(wp_get_script)

                MsgBox("Script Successful", MsgBoxStyle.Information, "SalesTracker")


            End If


        Catch ex As Exception

            ' The error number decides which message is shown: 13 is reported as a damaged
            ' encrypted script, 5 as a faulty SQL script, and anything else shows the exception
            ' text.
            Dim WP_ErrNum As Integer = Err.Number

            If WP_ErrNum = 13 Then
                MsgBox("Error in Encrypted Script." & vbCrLf & "Please copy script and re-run it.", MsgBoxStyle.Critical, "SalesTracker")
            ElseIf WP_ErrNum = 5 Then
                MsgBox("Error in SQL Script." & vbCrLf & "Kindly Contact Galbetia Tech to regenerate the script.", MsgBoxStyle.Critical, "SalesTracker")
            Else
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End If


        End Try

    End Sub

    Private Sub frmRunScript_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            ' Clears the shared ObjectForm reference to this form once it has closed.
            ObjectForm.go_frmRunScript = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtRunScript_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtRunScript.TextChanged

    End Sub

    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        Try
            ' Resets the form for another script by clearing the text, turning Run back on and
            ' unbinding the grid.
            txtRunScript.Text = ""
            btnRunScript.Enabled = True
            Me.grdCustomerContact.DataSource = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub frmRunScript_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub
End Class
