Imports Microsoft.Win32

''' <summary>
''' The 启动项 tab: listing, unticking, bookmarking, saving and exporting startup entries.
''' </summary>
Public Class AutorunTests

    <Fact>
    Public Sub SplitButtonListsSeededStartupEntries()
        ' This Run value points at a path that does not exist, so the listing is expected to show
        ' 文件不存在 in the third column rather than a file description.
        Seed.Value(Registry.CurrentUser, RUNKEY, "runtool", "/opt/none/runtool.exe -quiet")
        ' A real program in a folder with a dot in its name, whose description is its assembly's name;
        ' written with backslashes, which Mono maps (MONO_IOMAP) as it does for the system folder.
        Dim dotted As String = IO.Path.Combine(Seed.Temp(), "my.tools", "app.exe")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dotted))
        ' Copying the program's own assembly gives a real file whose description columns the test
        ' can predict: both columns 2 and 3 read "valreno".
        IO.File.Copy(GetType(Global.valreno.valreno).Assembly.Location, dotted)
        ' The value turns the path's slashes into backslashes and appends " /quiet". The listing
        ' must therefore split the path from its argument, even with the dot in "my.tools" before
        ' the file name, and still find the file.
        Seed.Value(Registry.CurrentUser, RUNKEY, "dottedtool", dotted.Replace("/", "\") & " /quiet")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   ' PerformButtonClick fires the split button's main part, not its drop-down;
                   ' this is what fills lv_autorun in these tests.
                   f.ToolStripSplitButton2.PerformButtonClick()
                   Dim item = Seed.Row(f.lv_autorun, "runtool")
                   Assert.Equal("/opt/none/runtool.exe -quiet", item.SubItems(1).Text)
                   Assert.Equal("文件不存在", item.SubItems(2).Text)
                   ' The group header is the hive name, a backslash and the key path. It is
                   ' compared ignoring case, so the test holds whatever casing the listing uses
                   ' for the key path.
                   Assert.Equal("HKEY_CURRENT_USER\" & RUNKEY, item.Group.Header, ignoreCase:=True)
                   Assert.Equal({"valreno", "valreno"}, {Seed.Row(f.lv_autorun, "dottedtool").SubItems(2).Text, Seed.Row(f.lv_autorun, "dottedtool").SubItems(3).Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub ShellModulesAndAllListTheirGroups()
        Dim clsid As String = "{11111111-2222-3333-4444-555555555555}"
        ' The ShellServiceObjectDelayLoad value holds only a CLSID. The listing has to follow it
        ' to that class's InProcServer32 default value to show the DLL path.
        Seed.Value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\ShellServiceObjectDelayLoad", "shellmod", clsid)
        Seed.Value(Registry.ClassesRoot, "CLSID\" & clsid & "\InProcServer32", "", "C:\none\shellmod.dll")
        ' For an Active Setup component, the default value "ieext" becomes the row text, and
        ' stubpath's executable without " /go" becomes column 1.
        Seed.Value(Registry.LocalMachine, "SOFTWARE\Microsoft\Active Setup\Installed Components\{ie-ext}", "", "ieext")
        Seed.Value(Registry.LocalMachine, "SOFTWARE\Microsoft\Active Setup\Installed Components\{ie-ext}", "stubpath", "C:\none\ieext.exe /go")
        ' alltool sits only in Run, so it must be absent from the module view and present only
        ' once 显示所有 lists every group.
        Seed.Value(Registry.CurrentUser, RUNKEY, "alltool", "C:\none\alltool.exe")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.显示系统加载模块ToolStripMenuItem.PerformClick()
                   Assert.Equal("C:\none\shellmod.dll", Seed.Row(f.lv_autorun, "shellmod").SubItems(1).Text)
                   Assert.Equal("文件不存在", Seed.Row(f.lv_autorun, "shellmod").SubItems(2).Text)
                   Assert.Null(Seed.Row(f.lv_autorun, "alltool"))
                   ' Each view replaces the whole list, which is why shellmod is gone after
                   ' switching to notifications.
                   f.显示系统通知ToolStripMenuItem.PerformClick()
                   Assert.Equal("C:\none\ieext.exe", Seed.Row(f.lv_autorun, "ieext").SubItems(1).Text)
                   Assert.Null(Seed.Row(f.lv_autorun, "shellmod"))
                   f.显示所有ToolStripMenuItem.PerformClick()
                   Assert.NotNull(Seed.Row(f.lv_autorun, "shellmod"))
                   Assert.NotNull(Seed.Row(f.lv_autorun, "ieext"))
                   Assert.Equal("HKEY_CURRENT_USER\" & RUNKEY, Seed.Row(f.lv_autorun, "alltool").Group.Header, ignoreCase:=True)
               End Sub)
    End Sub

    <Fact>
    Public Sub UntickingDeletesTheValueKeepsABackupAndTickingRestoresIt()
        Seed.Value(Registry.CurrentUser, RUNKEY, "untick", "/opt/none/untick.exe")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.ToolStripSplitButton2.PerformButtonClick()
                   Dim item = Seed.Row(f.lv_autorun, "untick")
                   ' Unticking raises a confirmation; answering OK deletes the value from Run and
                   ' records a backup.
                   UI.Answer(Sub() item.Checked = False, UI.Ok())
                   Assert.Null(Seed.Read(Registry.CurrentUser, RUNKEY, "untick"))
                   f.查看被删除的项ToolStripMenuItem.PerformClick()
                   ' Single fails if no backup window, or more than one, is open after the menu
                   ' click.
                   Dim back = Application.OpenForms.OfType(Of Global.valreno.form_autorun_back).Single()
                   ' Last picks the newest backup row named "untick" in case the list holds
                   ' several.
                   Dim saved = back.lv_autorun_back.Items.Cast(Of ListViewItem).Last(Function(i) i.SubItems(3).Text = "untick")
                   ' Skip(1) drops the first subitem, which is the row's own text. The remaining
                   ' four are hive, key path, value name and data.
                   Assert.Equal({"HKEY_CURRENT_USER", RUNKEY, "untick", "/opt/none/untick.exe"}, saved.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))
                   ' Re-ticking writes the value back from the backup, with no prompt answered
                   ' here.
                   item.Checked = True
                   Assert.Equal("/opt/none/untick.exe", Seed.Read(Registry.CurrentUser, RUNKEY, "untick"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancellingTheUntickKeepsTheValue()
        Seed.Value(Registry.CurrentUser, RUNKEY, "keepme", "/opt/none/keepme.exe")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.ToolStripSplitButton2.PerformButtonClick()
                   ' Cancel is given to the untick prompt, so the Run value must survive
                   ' unchanged.
                   UI.Answer(Sub() Seed.Row(f.lv_autorun, "keepme").Checked = False, UI.Cancel())
                   Assert.Equal("/opt/none/keepme.exe", Seed.Read(Registry.CurrentUser, RUNKEY, "keepme"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BookmarkWritesTheFavoriteAndABlankNameIsRefused()
        Const FAV As String = "Software\Microsoft\Windows\CurrentVersion\Applets\Regedit\Favorites"
        ' No favourite was ever saved in regedit, so the Favorites key is not there yet.
        Seed.Value(Registry.CurrentUser, RUNKEY, "favtool", "/opt/none/favtool.exe")
        ' Collects the text of the message shown when the blank name is refused.
        Dim said As New List(Of String)
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.ToolStripSplitButton2.PerformButtonClick()
                   ' Row focuses favtool, and the bookmark command acts on the focused row.
                   Seed.Row(f.lv_autorun, "favtool")
                   ' The answer "mark1" becomes the favourite's value name under regedit's
                   ' Favorites key. Its data is 我的电脑\ followed by the hive and key path.
                   UI.Answer(Sub() f.ToolStripMenuItem31.PerformClick(), UI.Ok("mark1"))
                   ' A second attempt with an empty name must show exactly one message and write
                   ' no favourite.
                   UI.Answer(Sub() f.ToolStripMenuItem31.PerformClick(), UI.Ok(""), UI.Read(said))
               End Sub)
        Assert.Equal("我的电脑\HKEY_CURRENT_USER\" & RUNKEY, Seed.Read(Registry.CurrentUser, FAV, "mark1"))
        Assert.Contains("你没有输入要保存的名字", said.Single())
    End Sub

    <Fact>
    Public Sub SaveWritesTheListedRows()
        Seed.Value(Registry.CurrentUser, RUNKEY, "savetool", "/opt/none/savetool.exe")
        Dim file As String = IO.Path.Combine(Seed.Temp(), "autorun.txt")
        ' Earlier content lets the test see that saving replaces the file rather than appending to
        ' it.
        IO.File.WriteAllText(file, "an older list")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.ToolStripSplitButton2.PerformButtonClick()
                   ' Replacing the existing file is confirmed in the dialog.
                   UI.Answer(Sub() f.保存ToolStripMenuItem.PerformClick(), UI.Pick(file), UI.Ok())
               End Sub)
        ' Each saved row is the value name, ten spaces, then the command line.
        Assert.Contains("savetool" & Space(10) & "/opt/none/savetool.exe", IO.File.ReadAllText(file))
        Assert.DoesNotContain("an older list", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub ExportRunsRegeditWithTheFileAndTheKey()
        Seed.Value(Registry.CurrentUser, RUNKEY, "exporttool", "/opt/none/exporttool.exe")
        Dim file As String = IO.Path.Combine(Seed.Temp(), "export.reg")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.ToolStripSplitButton2.PerformButtonClick()
                   ' Focusing the row selects which key the export acts on.
                   Seed.Row(f.lv_autorun, "exporttool")
                   UI.Answer(Sub() f.ToolStripMenuItem33.PerformClick(), UI.Pick(file))
               End Sub)
        Assert.True(UI.Logged("regedit /E " & file & " HKEY_CURRENT_USER\" & RUNKEY))
    End Sub

End Class
