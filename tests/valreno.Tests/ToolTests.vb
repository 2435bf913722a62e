Imports System.Text

''' <summary>
''' The tools menu: text files to .htm pages, the help contents file and batch archiving.
''' </summary>
Public Class ToolTests

    <Fact>
    Public Sub RunWritesPagesForTheListedExtensionOnly()
        Dim dir As String = Seed.Temp()
        ' The angle brackets and CRLF check that text is HTML-escaped and that line breaks become
        ' <br>.
        IO.File.WriteAllText(IO.Path.Combine(dir, "one.txt"), "first <line>" & vbCrLf & "second")
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "sub"))
        IO.File.WriteAllText(IO.Path.Combine(dir, "sub", "two.txt"), "two")
        IO.File.WriteAllText(IO.Path.Combine(dir, "three.dat"), "three")
        IO.File.WriteAllText(IO.Path.Combine(dir, "four"), "four")
        ' two.txt in "sub" checks that subfolders are searched. three.dat and "four" must be
        ' skipped, and five.TXT must match ".txt" ignoring case.
        IO.File.WriteAllText(IO.Path.Combine(dir, "five.TXT"), "five")
        UI.Run(Sub()
                   Dim f As New Global.valreno.form_tool_chmhtm
                   f.Show()
                   ' SelectedPath is set before the folder button, so answering OK to the dialog
                   ' keeps this folder.
                   f.FBD.SelectedPath = dir
                   UI.Answer(Sub() f.ToolStripButton1.PerformClick(), UI.Ok())
                   ' Each setting is given, then its prompt is opened again and cancelled.
                   For Each setting In {Tuple.Create(f.标题ToolStripMenuItem, "书名"), Tuple.Create(f.开始处ToolStripMenuItem, "<div>head</div>"), Tuple.Create(f.结尾处ToolStripMenuItem, "<div>foot</div>"), Tuple.Create(f.插入网页ToolStripMenuItem, "top.htm"), Tuple.Create(f.插入网页在ToolStripMenuItem, "bottom.htm")}
                       UI.Answer(Sub() setting.Item1.PerformClick(), UI.Ok(setting.Item2))
                       ' The cancelled second prompt must leave the value given just before, since
                       ' the page still carries every setting.
                       UI.Answer(Sub() setting.Item1.PerformClick(), UI.Cancel())
                   Next
                   ' The same extension twice, and an empty box, add nothing.
                   For Each ext As String In {".txt", ".txt", ""}
                       f.ComboBox.Text = ext
                       f.ToolStripButton5.PerformClick()
                   Next
                   f.ToolStripButton3.PerformClick()
                   ' Three pages are made (one, two, five), and each row is marked 已完成.
                   Assert.Equal(3, f.Lv.Items.Count)
                   Assert.All(f.Lv.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal("已完成", i.SubItems(1).Text))
               End Sub)
        Dim page As String = IO.File.ReadAllText(IO.Path.Combine(dir, "one.htm"), Encoding.Default)
        Assert.Contains("<title>书名</title>", page)
        ' Head text comes before the converted body, and the body before the foot text.
        Assert.True(page.IndexOf("<div>head</div>") < page.IndexOf("first &lt;line&gt;<br>"))
        ' The top page is inserted as an iframe 20% high, the bottom page as one 15% high.
        Assert.Contains("<iframe src=""top.htm"" height=""20%"" width=""100%""", page)
        Assert.True(page.IndexOf("first &lt;line&gt;<br>") < page.IndexOf("<div>foot</div>"))
        Assert.Contains("<iframe src=""bottom.htm"" height=""15%"" width=""100%""", page)
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "sub", "two.htm")))
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "five.htm")))
        Assert.False(IO.File.Exists(IO.Path.Combine(dir, "three.htm")))
        Assert.False(IO.File.Exists(IO.Path.Combine(dir, "four.htm")))
    End Sub

    <Fact>
    Public Sub RunOnAMissingFolderMarksNothingDone()
        UI.Run(Sub()
                   Dim f As New Global.valreno.form_tool_chmhtm
                   f.Show()
                   ' The folder is never created, so running over it must add no rows.
                   f.FBD.SelectedPath = IO.Path.Combine(Seed.Temp(), "gone")
                   UI.Answer(Sub() f.ToolStripButton1.PerformClick(), UI.Ok())
                   f.ComboBox.Text = ".txt"
                   f.ToolStripButton5.PerformClick()
                   UI.Answer(Sub() f.ToolStripButton3.PerformClick(), UI.Ok())
                   Assert.Empty(f.Lv.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContentsFileListsTheTreesPagesInOrder()
        Dim dir As String = Seed.Temp()
        ' Files are created out of order (ch2 before ch1, z before a), so any order in the output
        ' comes from the tool. "empty" holds only a .txt file and must not appear.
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
        ' The contents file is named after the chosen folder and written inside it.
        Dim hhc As String = IO.File.ReadAllText(IO.Path.Combine(dir, IO.Path.GetFileName(dir) & ".hhc"), Encoding.Default)
        ' Each marker must be found, and the markers must appear in ascending position: book, ch1,
        ' a with its path, z, then ch2 and b.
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
        ' One call per subfolder: "a -r -ep1", an archive named after the folder beside it, then
        ' the folder's contents as a wildcard.
        Assert.True(UI.Logged("winrar.exe a -r -ep1 " & dir & "/alpha.rar " & dir & "/alpha/*"))
        Assert.True(UI.Logged("winrar.exe a -r -ep1 " & dir & "/beta.rar " & dir & "/beta/*"))
    End Sub

End Class
