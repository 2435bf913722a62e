Imports System.Text

''' <summary>
''' The tools menu: text files to .htm pages, the help contents file and batch archiving.
''' </summary>
Public Class ToolTests

    <Fact>
    Public Sub RunWritesPagesForTheListedExtensionOnly()
        Dim dir As String = Seed.Temp()
        IO.File.WriteAllText(IO.Path.Combine(dir, "one.txt"), "first <line>" & vbCrLf & "second")
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "sub"))
        IO.File.WriteAllText(IO.Path.Combine(dir, "sub", "two.txt"), "two")
        IO.File.WriteAllText(IO.Path.Combine(dir, "three.dat"), "three")
        UI.Run(Sub()
                   Dim f As New Global.valreno.form_tool_chmhtm
                   f.Show()
                   f.FBD.SelectedPath = dir
                   UI.Answer(Sub() f.ToolStripButton1.PerformClick(), UI.Ok())
                   UI.Answer(Sub() f.标题ToolStripMenuItem.PerformClick(), UI.Ok("书名"))
                   UI.Answer(Sub() f.开始处ToolStripMenuItem.PerformClick(), UI.Ok("<div>head</div>"))
                   UI.Answer(Sub() f.插入网页ToolStripMenuItem.PerformClick(), UI.Ok("top.htm"))
                   f.ComboBox.Text = ".txt"
                   f.ToolStripButton5.PerformClick()
                   f.ToolStripButton3.PerformClick()
                   Assert.Equal(2, f.Lv.Items.Count)
                   Assert.All(f.Lv.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal("已完成", i.SubItems(1).Text))
               End Sub)
        Dim page As String = IO.File.ReadAllText(IO.Path.Combine(dir, "one.htm"), Encoding.Default)
        Assert.Contains("<title>书名</title>", page)
        Assert.True(page.IndexOf("<div>head</div>") < page.IndexOf("first &lt;line&gt;<br>"))
        Assert.Contains("<iframe src=""top.htm"" height=""20%"" width=""100%""", page)
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "sub", "two.htm")))
        Assert.False(IO.File.Exists(IO.Path.Combine(dir, "three.htm")))
    End Sub

    <Fact>
    Public Sub RunOnAMissingFolderMarksNothingDone()
        UI.Run(Sub()
                   Dim f As New Global.valreno.form_tool_chmhtm
                   f.Show()
                   f.FBD.SelectedPath = IO.Path.Combine(Seed.Temp(), "gone")
                   UI.Answer(Sub() f.ToolStripButton1.PerformClick(), UI.Ok())
                   f.ComboBox.Text = ".txt"
                   f.ToolStripButton5.PerformClick()
                   f.ToolStripButton3.PerformClick()
                   Assert.Empty(f.Lv.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContentsFileListsTheTreesPagesInOrder()
        Dim dir As String = Seed.Temp()
        For Each p As String In {"book/ch2/b.htm", "book/ch1/z.htm", "book/ch1/a.htm", "empty/none/x.txt"}
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.Combine(dir, p)))
            IO.File.WriteAllText(IO.Path.Combine(dir, p), "")
        Next
        UI.Run(Sub()
                   Dim f As New Global.valreno.form_tool_chmhhc
                   f.Show()
                   f.FBD.SelectedPath = dir
                   UI.Answer(Sub() f.ToolStripButton1.PerformClick(), UI.Ok())
                   UI.Answer(Sub() f.ToolStripButton3.PerformClick(), UI.Ok())
                   f.ToolStripButton2.PerformClick()
               End Sub)
        Dim hhc As String = IO.File.ReadAllText(IO.Path.Combine(dir, IO.Path.GetFileName(dir) & ".hhc"), Encoding.Default)
        Dim order = {"""book""", """ch1""", "value=""a""", "value=""book/ch1/a.htm""", "value=""z""", """ch2""", "value=""b"""}.Select(Function(s) hhc.IndexOf(s)).ToList
        Assert.DoesNotContain(-1, order)
        Assert.Equal(order.OrderBy(Function(i) i), order)
        Assert.DoesNotContain("empty", hhc)
    End Sub

    <Fact>
    Public Sub ArchivingRunsThePickedArchiverOncePerSubfolder()
        Dim dir As String = Seed.Temp()
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "alpha"))
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "beta"))
        Dim archiver As String = Environment.GetEnvironmentVariable("PATH").Split(":"c).First() & "/winrar.exe"
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.FBD.SelectedPath = dir
                   UI.Answer(Sub() f.批量压缩文件夹ToolStripMenuItem.PerformClick(), UI.Pick(archiver), UI.Ok())
               End Sub)
        Assert.True(UI.Logged("winrar.exe a -r -ep1 " & dir & "/alpha.rar " & dir & "/alpha/*"))
        Assert.True(UI.Logged("winrar.exe a -r -ep1 " & dir & "/beta.rar " & dir & "/beta/*"))
    End Sub

End Class
