''' <summary>
''' 此服务依赖的服务 / 依赖此服务的服务: the services one service depends on, or that depend on it,
''' as Windows keeps them in each service's DependOnService value.
''' </summary>
Public Class form_server_parent

    Public Sub list_svrparentitem(ByVal displayname As String)
        Dim svr As New Clservers
        Me.Text = "此服务依赖的服务 - " & displayname
        lv.Items.Clear()
        For Each s As String In svr.dependon(svr.findservice(displayname))
            lv.Items.Add(svr.displayof(s)).SubItems.Add(s)
        Next
    End Sub

    Public Sub list_svrchilditem(ByVal displayname As String)
        Dim svr As New Clservers
        Dim name As String = svr.findservice(displayname)
        Me.Text = "依赖此服务的服务 - " & displayname
        lv.Items.Clear()
        For Each s As String In svr.servicenames()
            For Each d As String In svr.dependon(s)
                If String.Compare(d, name, True) = 0 Then lv.Items.Add(svr.displayof(s)).SubItems.Add(s)
            Next
        Next
    End Sub
End Class
