''' <summary>
''' The 进程 tab on a child process of the test's own.
''' </summary>
Public Class ProcessTests

    ''' <summary>
    ''' Starts "sleep 60" without the shell, so the child is a direct process whose Id the tests can
    ''' look up. Each caller kills it in Finally if it is still running.
    ''' </summary>
    Private Function Child() As Process
        Return Process.Start(New ProcessStartInfo("sleep", "60") With {.UseShellExecute = False})
    End Function

    <Fact>
    Public Sub ProcessesThreadsAndModulesOfAChild()
        Dim p As Process = Child()
        Try
            UI.Run(Sub()
                       Dim f = Seed.Main()
                       f.进程ToolStripMenuItem.PerformClick()
                       ' The row is matched on the PID column; Single fails unless exactly one row
                       ' has the child's Id.
                       Dim row = f.lvproc.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = p.Id.ToString)
                       Assert.Equal("sleep", row.Text)
                       ' The focused row is what the thread, module, priority and end commands act
                       ' on.
                       row.Focused = True
                       f.线程ToolStripMenuItem.PerformClick()
                       Assert.Equal("线程ID", f.lvproc.Columns(0).Text)
                       ' Mono gives no thread start address, so no row; the modules that follow are still the
                       ' child's, whose ID the thread view kept.
                       f.模块ToolStripMenuItem.PerformClick()
                       Assert.Equal("模块名称", f.lvproc.Columns(0).Text)
                       ' In the module view, column 4 holds the module's path; the child's
                       ' executable path ends in "sleep".
                       Assert.Contains(f.lvproc.Items.Cast(Of ListViewItem), Function(i) i.SubItems(4).Text.EndsWith("sleep"))
                   End Sub)
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub PriorityChangeAndEndProcessOnAChild()
        Dim p As Process = Child()
        Try
            UI.Run(Sub()
                       Dim f = Seed.Main()
                       ' This fills lvproc, since the child's row is looked up right after.
                       f.ToolStripButton15.PerformClick()
                       Dim row = f.lvproc.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = p.Id.ToString)
                       row.Focused = True
                       f.底于标准ToolStripMenuItem.PerformClick()
                       ' Column 4 is updated in place with the ProcessPriorityClass name.
                       Assert.Equal("BelowNormal", row.SubItems(4).Text)
                       ' Refresh discards the Process object's cached values, so PriorityClass is
                       ' read anew.
                       p.Refresh()
                       Assert.Equal(ProcessPriorityClass.BelowNormal, p.PriorityClass)
                       f.ToolStripMenuItem55.PerformClick()
                       ' Ending the process must make the child exit within five seconds and
                       ' remove its row from the list.
                       Assert.True(p.WaitForExit(5000))
                       Assert.DoesNotContain(row, f.lvproc.Items.Cast(Of ListViewItem))
                   End Sub)
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub SaveWritesTheProcessRows()
        Dim file As String = IO.Path.Combine(Seed.Temp(), "proc.txt")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.进程ToolStripMenuItem.PerformClick()
                   UI.Answer(Sub() f.ToolStripButton22.PerformClick(), UI.Pick(file))
               End Sub)
        ' The test process's own Id followed by ten spaces, the separator the save uses between
        ' columns.
        Assert.Contains(Process.GetCurrentProcess.Id & Space(10), IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub UnregisterModuleRunsRegsvr32AfterTheConfirmation()
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.ToolStripButton15.PerformClick()
                   f.lvproc.Items(0).Focused = True
                   ' This replaces the rows with the first process's modules, so the first row is
                   ' taken and focused again afterwards. Its column 4 then holds a module path.
                   f.ToolStripButton17.PerformClick()
                   Dim row = f.lvproc.Items(0)
                   row.Focused = True
                   UI.Answer(Sub() f.注销模块ToolStripMenuItem.PerformClick(), UI.Ok())
                   ' Answering OK must start regsvr32 with /u and that module path.
                   Assert.True(UI.Logged("regsvr32 /u " & row.SubItems(4).Text))
               End Sub)
    End Sub

End Class
