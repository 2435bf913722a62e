''' <summary>
''' 查看被删除的项: the startup values deleted by unticking them, as kept under HKCU\valreno\back.
''' </summary>
Public Class form_autorun_back

    Private Sub form_autorun_back_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim pro As New clProject
        ' list_bybackReg sets its own columns: time, root, key, name and data.
        pro.list_bybackReg(lv_autorun_back)
    End Sub
End Class
