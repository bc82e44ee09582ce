''' <summary>
''' About box: product name and version (declared as ObjectForm.ObjFrmAboutAs).
''' </summary>
Public Class frmAboutUs

    Private Sub frmAboutUs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

End Class
