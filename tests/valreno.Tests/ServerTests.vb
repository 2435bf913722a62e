Imports System.Data.SqlClient

''' <summary>
''' 获取 of form_process_byfile against the database server stand-in (stubs/sqlserver).
''' </summary>
Public Class ServerTests

    ' A failed connection leaves its pool refusing for a while; each test starts from none.
    Private Function Fetch() As Global.valreno.form_process_byfile
        ' Clearing every pool first means a refusal left by an earlier failed test cannot affect
        ' this fetch.
        SqlConnection.ClearAllPools()
        Dim f As New Global.valreno.form_process_byfile
        f.Show()
        ' ToolStripButton6 is the 获取 button, which queries the server and fills lv and the status
        ' label.
        f.ToolStripButton6.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub FetchListsTheCountsTheServerComputed()
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        ' Runs the stub server under mono from a path relative to the test output folder, passing
        ' the program's config file as its argument. Output is redirected so the test can read it.
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(here, "../../../../stubs/sqlserver/bin/Debug/sqlserver.exe") & """ """ & IO.Path.Combine(here, "valreno.exe.config") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' ReadLine blocks until the stub prints its first line, so fetching starts only once
            ' it reports listening.
            Assert.StartsWith("listening", server.StandardOutput.ReadLine())
            UI.Run(Sub()
                       Dim f = Fetch()
                       Assert.Equal("完成", f.ToolStripStatusLabel1.Text)
                       ' Rows come in descending count order. Each shows the name, then 已经被:N计算机禁用
                       ' in column 1.
                       Assert.Equal({"notepad.exe 已经被:3计算机禁用", "game.exe 已经被:2计算机禁用", "mine.exe 已经被:1计算机禁用"}, f.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text))
                   End Sub)
        Finally
            ' Kill and wait, so no server is left running for the stopped-server test.
            server.Kill()
            server.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub FetchWithTheServerStoppedSaysSoAndListsNothing()
        UI.Run(Sub()
                   Dim f = Fetch()
                   ' With no server, the status shows the failure text and the list stays empty.
                   Assert.Equal("服务器连接失败", f.ToolStripStatusLabel1.Text)
                   Assert.Empty(f.lv.Items)
               End Sub)
    End Sub

End Class
