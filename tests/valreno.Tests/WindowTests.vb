''' <summary>
''' The main window's own settings, column sorting and the forms its menus open.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub TabSwitchChangesTheFourthMenu()
        ' UI.Run gives the test its own STA thread and disposes every form it leaves open, so no
        ' window carries over into the next test.
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   ' Tab index 3 gives the shared fourth menu the services caption and drop-down,
                   ' and index 1 swaps in the process ones, so one menu slot follows the tab.
                   f.TabControl1.SelectedIndex = 3
                   Assert.Equal("服务(&V)", f.Tempmenu.Text)
                   Assert.Same(f.menu_servers, f.Tempmenu.DropDown)
                   f.TabControl1.SelectedIndex = 1
                   Assert.Equal("进程(&P)", f.Tempmenu.Text)
                   Assert.Same(f.menu_proc, f.Tempmenu.DropDown)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpacityTakesAPercentAndIgnoresText()
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   ' The input box gets 75 and the window turns 0.75 opaque; the later "abc" must
                   ' leave that value unchanged, compared to two decimal places.
                   UI.Answer(Sub() f.设置窗体透明度ToolStripMenuItem.PerformClick(), UI.Ok("75"))
                   Assert.Equal(0.75, f.Opacity, 2)
                   UI.Answer(Sub() f.设置窗体透明度ToolStripMenuItem.PerformClick(), UI.Ok("abc"))
                   Assert.Equal(0.75, f.Opacity, 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub BannerBarAndTrayIconToggle()
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   ' Each click flips the banner panel, so two clicks bring it back.
                   f.关闭图标ToolStripMenuItem.PerformClick()
                   Assert.True(f.SplitContainer4.Panel1Collapsed)
                   f.关闭图标ToolStripMenuItem.PerformClick()
                   Assert.False(f.SplitContainer4.Panel1Collapsed)
                   f.显示隐藏图标ToolStripMenuItem.PerformClick()
                   Assert.False(f.form_notify.Visible)
                   f.显示隐藏图标ToolStripMenuItem.PerformClick()
                   Assert.True(f.form_notify.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ColumnClickSortsOneWayThenTheOther()
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.TabControl1.SelectedIndex = 2
                   ' DoEvents handles the messages the tab switch queued before rows are added.
                   Application.DoEvents()
                   For Each t As String In {"b", "c", "a"}
                       f.lvwin.Items.Add("x").SubItems.Add(t)
                   Next
                   ' The private handler is called directly with column 1, the column holding b, c
                   ' and a.
                   Dim click = Sub() f.GetType.GetMethod("lvwin_ColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.lvwin, New ColumnClickEventArgs(1)})
                   Dim order = Function() String.Join("", f.lvwin.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                   ' The first click sorts that column ascending to "abc", and the second click on
                   ' the same column reverses it to "cba".
                   click()
                   Assert.Equal("abc", order())
                   click()
                   Assert.Equal("cba", order())
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryMenuFormOpens()
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   For Each item As ToolStripMenuItem In {f.设置一键隐藏的按键ToolStripMenuItem, f.查看被阻止的程序ToolStripMenuItem, f.选择要阻止的程序ToolStripMenuItem, f.生成列表文件ToolStripMenuItem, f.生成htm网页文件ToolStripMenuItem, f.单机无网络连接ToolStripMenuItem, f.关于AToolStripMenuItem}
                       item.PerformClick()
                   Next
                   Dim titles = Application.OpenForms.Cast(Of Form).Select(Function(x) x.Text).ToList
                   For Each t As String In {"系统辅助管理器", "被禁止运行程序的列表", "阻止程序运行", "文件文件转htm文件", "服务优化", "关于"}
                       Assert.Contains(t, titles)
                   Next
                   ' Eight pins the total of open forms, the main window included, so a click that
                   ' opened an extra form or none fails here.
                   Assert.Equal(8, titles.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimedShutdownRunsShutdownAndRefusesText()
        ' The list is made outside Run so it can still be checked after the UI thread has ended.
        Dim said As New List(Of String)
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   UI.Answer(Sub() f.定时关机TToolStripMenuItem.PerformClick(), UI.Ok("60"))
                   Assert.True(UI.Logged("shutdown -s -t 60"))
                   ' After "abc" is typed, a message box follows; Read records its text, and
                   ' Answer fails if either answer went unused.
                   UI.Answer(Sub() f.定时关机TToolStripMenuItem.PerformClick(), UI.Ok("abc"), UI.Read(said))
               End Sub)
        ' Single requires exactly one message box to have been read.
        Assert.Contains("abc", said.Single())
        Assert.DoesNotContain("shutdown -s -t abc", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), "winprog.log")))
    End Sub

End Class
