Imports Microsoft.Win32

''' <summary>
''' Blocking programs from running, through the forms and menus that call ExeNeaverRun.neaverrun.
''' </summary>
Public Class BlockTests

    <Fact>
    Public Sub ListFileBlocksTheCheckedNamesAndDeleteLiftsOne()
        Dim list As String = IO.Path.Combine(Seed.Temp(), "block.txt")
        ' There are three name|label lines. Only the .exe names are expected in the list, with the
        ' text after the bar in column 1, so readme.txt is dropped.
        IO.File.WriteAllText(list, "blocka.exe|文本编辑器" & vbCrLf & "blockb.exe|画图" & vbCrLf & "readme.txt|说明" & vbCrLf)
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.选择要阻止的程序ToolStripMenuItem.PerformClick()
                   Dim byfile = Application.OpenForms.OfType(Of Global.valreno.form_process_byfile).Single()
                   UI.Answer(Sub() byfile.ToolStripButton5.PerformClick(), UI.Pick(list))
                   Assert.Equal({"blocka.exe", "blockb.exe"}, byfile.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Assert.Equal("文本编辑器", byfile.lv.Items(0).SubItems(1).Text)
                   ' After these two clicks both names must appear in the blocked list opened
                   ' next.
                   byfile.ToolStripButton4.PerformClick()
                   byfile.ToolStripButton2.PerformClick()
                   f.查看被阻止的程序ToolStripMenuItem.PerformClick()
                   Dim back = Application.OpenForms.OfType(Of Global.valreno.form_process_backrun).Single()
                   Dim names = Function() back.lv_process_back.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList
                   Assert.Contains("blocka.exe", names())
                   Assert.Contains("blockb.exe", names())
                   ' Focusing blocka.exe aims the delete button at that row alone.
                   Seed.Row(back.lv_process_back, "blocka.exe")
                   back.ToolStripButton1.PerformClick()
                   Assert.DoesNotContain("blocka.exe", names())
                   Assert.Contains("blockb.exe", names())
                   ' Saving over an existing file, once the dialog's replace question is confirmed.
                   Dim saved As String = IO.Path.Combine(Seed.Temp(), "blocked.txt")
                   IO.File.WriteAllText(saved, "an older list")
                   UI.Answer(Sub() back.ToolStripButton3.PerformClick(), UI.Pick(saved), UI.Ok())
                   ' The saved file holds one line per remaining name, each ending in a bar with
                   ' nothing after it.
                   Assert.Equal(names().Select(Function(n) n & "|"), IO.File.ReadAllLines(saved))
               End Sub)
        ' Lifting the block must remove blocka.exe's key under Image File Execution Options, not
        ' just its row.
        Assert.Null(Registry.LocalMachine.OpenSubKey(IFEO & "\blocka.exe"))
    End Sub

    <Fact>
    Public Sub OwnBlocksStayOutOfTheStartupListWhileForeignDebuggersShow()
        Dim nr As New ExeNeaverRun.neaverrun
        ' This block is added through neaverrun directly, while hijacked.exe's debugger value is
        ' written by hand. Only the foreign entry should reach the startup list.
        nr.addstopexerun("ownblock.exe")
        Seed.Value(Registry.LocalMachine, IFEO & "\hijacked.exe", "debugger", "/opt/none/evil.exe")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.显示启动项ToolStripMenuItem.PerformClick()
                   Assert.Equal("/opt/none/evil.exe", Seed.Row(f.lv_autorun, "hijacked.exe").SubItems(1).Text)
                   Assert.Null(Seed.Row(f.lv_autorun, "ownblock.exe"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAFileBlocksItsNameAfterTheConfirmation()
        Dim exe As String = IO.Path.Combine(Seed.Temp(), "chosen.exe")
        ' An empty file is enough, since only its name is blocked.
        IO.File.WriteAllText(exe, "")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   UI.Answer(Sub() f.从文件优化ToolStripMenuItem.PerformClick(), UI.Pick(exe), UI.Ok())
               End Sub)
        ' Checked through a fresh neaverrun's getstopexe, independently of the window.
        Assert.Contains("chosen.exe", New ExeNeaverRun.neaverrun().getstopexe().Cast(Of String))
    End Sub

End Class
