''' <summary>
''' 关于: the program's name and its version.
''' </summary>
Public Class form_about

    Private Sub form_about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lb_version.Text = "版本 " & My.Application.Info.Version.ToString
    End Sub

    Private Sub bt_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ok.Click
        Me.Close()
    End Sub
End Class
