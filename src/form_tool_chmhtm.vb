' A form that collects settings for a batch run and then passes each matching file, with those
' settings, to cltool.mhtm. The settings are a folder, a list of extensions, an encoding, a title,
' code for the page head and tail, and pages for the head and tail. Each setting is kept in a
' field and shown as a keyed row in the list. The run walks every file under the folder and its
' subfolders. Files whose extension is listed in the combo box get a status row, marked by the
' Boolean that mhtm returns.
Imports ExeNeaverRun.ClassLibrary
Imports System.IO
Imports System.Text

Public Class form_tool_chmhtm
    ''' <summary>
    ''' Called once at load: the default entry comes first, then every display name in the order
    ''' that Encoding.GetEncodings returns them.
    ''' </summary>
    Public Sub list_encoding()
        Try
            With encb.Items
                .Add("默认")
                Dim ee As EncodingInfo
                For Each ee In Encoding.GetEncodings
                    .Add(ee.DisplayName)
                Next
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the extension list from sample files rather than typed text; picking a.txt, b.txt and
    ''' c.htm adds ".txt" and ".htm" once each through addext.
    ''' </summary>
    Public Sub list_Extension()
        Try
            OFD.Filter = "*.*|*.*"
            OFD.Multiselect = True
            OFD.FileName = ""
            If OFD.ShowDialog() = DialogResult.Cancel Then
                Return
            End If
            Dim strname As String
            For Each strname In OFD.FileNames
                Call addext(Path.GetExtension(strname))
            Next
        Catch ex As Exception

        End Try
    End Sub
    Public Sub addext(ByVal ext As String)
        Try
            ' A duplicate extension, in any letter case, is skipped, so each one appears once in the list;
            ' the same check as the add button's.
            If ComboBox.FindStringExact(ext) <> -1 Then Return

            ' Unlike the add button, this appends in call order, not sorted order: after a.txt
            ' then c.htm, strext is ".txt.htm" while the combo box shows ".htm" first.
            ComboBox.Items.Add(ext)
            strext += ext
            ' Rows are looked up by key, so the first call creates the row and later calls only
            ' rewrite its text, keeping one row per setting.
            If Lv.Items("strext") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("strext", "扩展名", 0)
                lvi.SubItems.Add(strext)
            Else
                Lv.Items("strext").SubItems(1).Text = strext
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps a name shown in encb back to an encoding and always returns one; the default entry and
    ''' any unmatched name give Encoding.Default.
    ''' </summary>
    Public Function getencoding(ByVal dn As String) As Encoding
        Try
            If dn = "默认" Then
                Return Encoding.Default
            End If
            Dim ae As EncodingInfo
            For Each ae In Encoding.GetEncodings
                ' The first display name that matches wins, and the encoding is then fetched by
                ' its Name.
                If dn = ae.DisplayName Then
                    Return Encoding.GetEncoding(ae.Name)
                End If
            Next
            Return Encoding.Default
        Catch ex As Exception
            ' If a lookup throws, the default encoding is used, so cen is never left unset.
            Return Encoding.Default
        End Try
    End Function
    ''' <summary>
    ''' These settings persist between runs; each is set only by its own menu handler and passed to
    ''' mhtm in this order together with cen.
    ''' </summary>
    Dim cfc As String = ""
    Dim cbc As String = ""
    Dim fwad As String = ""
    Dim bwad As String = ""
    Dim pn As String = "" '文件夹目录
    Dim title As String = ""
    Dim cen As Encoding = Encoding.Default
    ''' <summary>
    ''' True while the list has the settings columns. The first setting after load or after a run
    ''' calls initlv, which clears every row, so earlier setting rows vanish from view even though
    ''' the fields keep their values.
    ''' </summary>
    Dim lvsettings As Boolean = False
    Dim strext As String = "" '扩展名列表的字符串
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' Cancel keeps the previous folder and leaves the list unchanged.
            If FBD.ShowDialog() = DialogResult.Cancel Then
                Return
            End If
            If lvsettings = False Then
                Call initlv()
                lvsettings = True
            End If
            ' The run searches this folder and all its subfolders.
            pn = FBD.SelectedPath
            If Lv.Items("name") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("name", "文件路径", 0)
                lvi.SubItems.Add(pn)
            Else
                Lv.Items("name").SubItems(1).Text = pn
            End If
        Catch ex As Exception

        End Try
    End Sub

    '添加扩展名
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            ' Rebuilt from all items. ComboBox is Sorted, so the shown string is in alphabetical
            ' order, not the order of entry. An empty box, or an extension already listed in any
            ' letter case, adds nothing.
            strext = ""
            If ComboBox.Text <> "" AndAlso ComboBox.FindStringExact(ComboBox.Text) = -1 Then ComboBox.Items.Add(ComboBox.Text)
            For Each s As String In ComboBox.Items
                strext += s
            Next
            If Lv.Items("strext") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("strext", "扩展名", 0)
                lvi.SubItems.Add(strext)
            Else
                Lv.Items("strext").SubItems(1).Text = strext
            End If
            ComboBox.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    '删除扩展名
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            strext = ""
            ' Remove compares exactly, so text that differs from the listed item in letter case,
            ' or is not listed at all, removes nothing; the string and its row are rebuilt either
            ' way.
            ComboBox.Items.Remove(ComboBox.Text)
            For Each s As String In ComboBox.Items
                strext += s
            Next
            If Lv.Items("strext") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("strext", "扩展名", 0)
                lvi.SubItems.Add(strext)
            Else
                Lv.Items("strext").SubItems(1).Text = strext
            End If
            ComboBox.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each of the five text settings follows the same steps: switch the list to settings view if
    ''' needed, ask for a value, keep the old value on empty input, then store it and show it under
    ''' its own key.
    ''' </summary>
    Private Sub 开始处ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 开始处ToolStripMenuItem.Click
        Try
            If lvsettings = False Then
                Call initlv()
                lvsettings = True
            End If
            Dim code As String = InputBox("请输入要在页首处添加的代码：")
            ' Empty input, which is also what Cancel gives, leaves the code and its row as they were.
            If code = "" Then
                Return
            End If
            cfc = code
            If Lv.Items("cfc") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("cfc", "页首代码", 0)
                lvi.SubItems.Add(cfc)
            Else
                Lv.Items("cfc").SubItems(1).Text = cfc
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub 结尾处ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 结尾处ToolStripMenuItem.Click
        Try
            If lvsettings = False Then
                Call initlv()
                lvsettings = True
            End If
            Dim code As String = InputBox("请输入要在页尾处添加的代码:")
            If code = "" Then
                Return
            End If
            cbc = code
            If Lv.Items("cbc") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("cbc", "页尾代码", 0)
                lvi.SubItems.Add(cbc)
            Else
                Lv.Items("cbc").SubItems(1).Text = cbc
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub 插入网页ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 插入网页ToolStripMenuItem.Click
        Try
            If lvsettings = False Then
                Call initlv()
                lvsettings = True
            End If
            ' The prompt states the frame size; the text is stored exactly as typed.
            Dim page As String = InputBox("请输入要在首页处显示的网页:" + vbCrLf _
            + "(注:网页显示的高度为20%,宽度为100%,frame 框架)")
            If page = "" Then
                Return
            End If
            fwad = page
            If Lv.Items("fwad") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("fwad", "页首网页", 0)
                lvi.SubItems.Add(fwad)
            Else
                Lv.Items("fwad").SubItems(1).Text = fwad
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub 插入网页在ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 插入网页在ToolStripMenuItem.Click
        Try
            If lvsettings = False Then
                Call initlv()
                lvsettings = True
            End If
            Dim page As String = InputBox("请输入要在首尾处显示的网页:" + vbCrLf _
            + "(注:网页显示的高度为15%,宽度为100%,frame 框架)")
            If page = "" Then
                Return
            End If
            bwad = page
            If Lv.Items("bwad") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("bwad", "页尾网页", 0)
                lvi.SubItems.Add(bwad)
            Else
                Lv.Items("bwad").SubItems(1).Text = bwad
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub form_tool_chmhtm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call list_encoding()
    End Sub

    '执行
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' One tool instance serves every file in the run.
        Dim tl As New cltool
        Try
            ' This replaces the settings rows with result rows. The settings stay in the fields,
            ' so running again uses the same values, and the next setting switches the list back.
            ' The tool bar waits until the run ends.
            lvsettings = False
            ToolStrip1.Enabled = False
            Lv.Columns.Clear()
            Lv.Columns.Add("文件路径", 500)
            Lv.Columns.Add("状态", 120)
            Lv.Items.Clear()
            ' With no folder chosen, pn is empty, GetFiles throws, the message box shows the error
            ' and no file is processed.
            For Each s As String In Directory.GetFiles(pn, "*.*", SearchOption.AllDirectories)
                For Each t As String In ComboBox.Items
                    ' Path.GetExtension keeps the leading dot, so "C:\a\b.txt" gives ".txt". An
                    ' extension typed by hand must include the dot to match; letter case is ignored.
                    If String.Equals(t, Path.GetExtension(s), StringComparison.OrdinalIgnoreCase) Then
                        Dim lvi As ListViewItem = Lv.Items.Add(s)
                        lvi.SubItems.Add("正在行中")
                        ' The returned Boolean sets the status text, check mark and colour. An
                        ' exception from mhtm leaves this loop for the outer Catch, so the
                        ' remaining files are skipped.
                        If Not tl.mhtm(s, cen, cfc, cbc, fwad, bwad, title) Then
                            lvi.SubItems(1).Text = "失败"
                            lvi.Checked = False
                            lvi.BackColor = Color.WhiteSmoke
                        Else
                            lvi.SubItems(1).Text = "已完成"
                            lvi.Checked = True
                            lvi.BackColor = Color.AliceBlue
                        End If
                        ' Lets the list repaint after each file.
                        My.Application.DoEvents()
                        Lv.EnsureVisible(lvi.Index)
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs after success or error alike, so the tool bar is never left disabled.
            ToolStrip1.Enabled = True
        End Try
    End Sub
    Private Sub encb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles encb.TextChanged
        Try
            ' Runs on every text change, so text typed into encb that matches no encoding name
            ' sets cen to the default encoding.
            cen = getencoding(encb.Text)
        Catch ex As Exception

        End Try

    End Sub
    '获取扩展名
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            ' The extension list and its string are cleared first, so they hold only the newly
            ' picked extensions; if the dialog is cancelled, both stay empty.
            ComboBox.Items.Clear()
            strext = ""
            Call list_Extension()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 标题ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 标题ToolStripMenuItem.Click
        Try
            If lvsettings = False Then
                Call initlv()
                lvsettings = True
            End If
            ' The title is taken as typed and stored in title for the next run.
            Dim text As String = InputBox("请输入要设置的标题:" + vbCrLf)
            If text = "" Then
                Return
            End If
            title = text
            If Lv.Items("title") Is Nothing Then
                Dim lvi As ListViewItem = Lv.Items.Add("title", "标题", 0)
                lvi.SubItems.Add(title)
            Else
                Lv.Items("title").SubItems(1).Text = title
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the list to name and content columns. Clearing the rows also removes result rows left
    ''' over from a run.
    ''' </summary>
    Public Sub initlv()
        Try
            Lv.Columns.Clear()
            Lv.Columns.Add("项目名称", 80)
            Lv.Columns.Add("内容", 350)
            Lv.Items.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Lv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv.SelectedIndexChanged

    End Sub
End Class
