' Handles the main window's context-menu and toolbar clicks, with each handler acting on its own
' through the form's shared controls. These include the file dialogs SFD and OFD, the list views
' lvsvr, lvproc and lvwin, and other forms it shows. Many handlers create a fresh clProject or
' clShutdown per click and make one call. Most Try blocks swallow exceptions so a failed action
' leaves the window as it was; only three report errors through MsgBox. Two toggles keep their
' state in Static locals, so it persists across clicks while the form lives.
Option Strict On
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.IO
Partial Public Class valreno
    Inherits System.Windows.Forms.Form


#Region "   右    击   菜   单   事   件"
#Region "RightClick"


    ''' <summary>
    ''' Writes each checked service row's trimmed text to a user-chosen file through the classic VB
    ''' file-number API, one row per line.
    ''' </summary>
    Private Sub 保存选中项ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 保存选中项ToolStripMenuItem.Click
        Dim m As ListViewItem
        Dim iFile As Integer
        Dim filepathname As String

        Try
            SFD.Filter = "*.text|*.text|*.txt|*.txt"
            SFD.FileName = ""
            ' Cancel leaves before a file number is taken, so nothing needs closing on that path.
            If SFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            filepathname = SFD.FileName
            ' FreeFile returns an unused file number, and that number must be released by
            ' FileClose on both the success and the failure path.
            iFile = FreeFile()
            ' Output mode replaces what the chosen file held, as the save dialog asked; a file that
            ' does not exist is created.
            FileOpen(iFile, filepathname, OpenMode.Output)
            ' Only checked rows of the service list are written; with none checked the file is
            ' left empty.
            For Each m In lvsvr.CheckedItems
                Print(iFile, m.Text.Trim)
                ' Print adds no line ending of its own, so this explicit vbNewLine is what puts
                ' each row on its own line.
                Print(iFile, vbNewLine)
            Next
            FileClose(iFile)
        Catch ex As Exception
            FileClose(iFile)
            MsgBox("保存失败")
        End Try

    End Sub

    Private Sub 单机无网络连接ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单机无网络连接ToolStripMenuItem.Click
        form_servers_byfile.Show()
    End Sub

    ''' <summary>
    ''' Does the same kind of save as the handler above but passes the whole lvsvr list to
    ''' clProject.savetextfile. FileName is not reset here, so the dialog reopens with the last
    ''' chosen name. Errors are dropped silently.
    ''' </summary>
    Private Sub ToolStripButton24_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton24.ButtonClick
        Dim xproject As New clProject
        Try
            SFD.Filter = "*.text|*.text|*.txt|*.txt"
            If SFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            xproject.savetextfile(lvsvr, SFD.FileName)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub 生成列表文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 生成列表文件ToolStripMenuItem.Click
        form_tool_chmhtm.Show()
    End Sub

    Private Sub 生成htm网页文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 生成htm网页文件ToolStripMenuItem.Click
        form_tool_chmhhc.Show()
    End Sub

    Private Sub 浏览文件ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 浏览文件ToolStripMenuItem1.Click
        Dim xproject As New clProject
        Try
            ' Column 4 of the focused process row is used as the file path. With no focused row,
            ' FocusedItem is Nothing and the resulting exception is swallowed.
            xproject.showfilepath(lvproc.FocusedItem.SubItems(4).Text)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub 文件属性ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文件属性ToolStripMenuItem.Click
        Dim xproject As New clProject
        Try
            xproject.filepage(lvproc.FocusedItem.SubItems(4).Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Asks the user for an executable and registers it with neaverrun only after OK is pressed in
    ''' the confirmation box.
    ''' </summary>
    Private Sub 从文件优化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 从文件优化ToolStripMenuItem.Click
        Dim exepath As String
        Dim exename As String
        Dim nr As New ExeNeaverRun.neaverrun
        Try
            OFD.FileName = ""
            OFD.Filter = "*.exe|*.exe"
            If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            exepath = OFD.FileName
            ' Only the bare name is passed on, so C:\tools\app.exe becomes app.exe.
            exename = Path.GetFileName(exepath)
            If MsgBox("确实要阻止此程序(" & exename & ")的运行吗?", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
            nr.addstopexerun(exename)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the power-off flag of simshutdown; the two handlers below pass the reboot and force
    ''' flags to the same method.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Dim xshutdown As New clShutdown
        Try
            xshutdown.simshutdown(clShutdown.EnumExitwindowsFlags.EWX_POWEROFF)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Dim xshutdown As New clShutdown
        Try
            xshutdown.simshutdown(clShutdown.EnumExitwindowsFlags.EWX_REBOOT)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Dim xshutdown As New clShutdown
        Try
            xshutdown.simshutdown(clShutdown.EnumExitwindowsFlags.EWX_FORCE)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Uses TurboShutdown with an NtShutdownSystem value rather than the ExitWindows flags above,
    ''' and the next handler passes RESTART the same way.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Dim xshutdown As New clShutdown

        Try
            xshutdown.TurboShutdown(clShutdown.EnumNtShutdownSystem.POWEROFF)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Dim xshutdown As New clShutdown

        Try
            xshutdown.TurboShutdown(clShutdown.EnumNtShutdownSystem.RESTART)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 定时关机TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 定时关机TToolStripMenuItem.Click
        Dim I As Integer
        Try
            ' CInt rounds numeric text, so 90.6 becomes 91 and the command is "shutdown -s -t 91".
            ' Text that is not a number makes CInt throw, and that message is shown.
            I = CInt(InputBox("系统将在你所输入时间后关机,单位为秒" & vbCrLf & "3600 为一小时,1800 为半小时."))
            Shell("shutdown -s -t " & I)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub 设置一键隐藏的按键ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置一键隐藏的按键ToolStripMenuItem.Click
        Try
            form_hidewindow.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub 一键隐藏ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 一键隐藏ToolStripMenuItem.Click
        Try

            ' Val reads the leading number from column 1 of the focused window row, and text with
            ' no leading digits yields 0. hwnd is set before Show so the form has it when it
            ' opens.
            form_hidewindow.hwnd = CInt(Val(lvwin.FocusedItem.SubItems(1).Text))
            form_hidewindow.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 打开系统编辑器ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开系统编辑器ToolStripMenuItem1.Click
        Dim xproject As New clProject
        Try
            xproject.runfile_sysedit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 打开系统配置程序ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开系统配置程序ToolStripMenuItem1.Click
        Dim xproject As New clProject
        Try
            xproject.runfile_msconfig()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Try
            OFD.Filter = "*.exe|*.exe"
            OFD.FileName = ""
            If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' Shell's default style starts the chosen program minimized with focus, unlike the
            ' maximized Explorer below.
            Shell(OFD.FileName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 资源管理器EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 资源管理器EToolStripMenuItem.Click
        Try
            Shell("explorer.exe", AppWinStyle.MaximizedFocus)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub 设置窗体透明度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置窗体透明度ToolStripMenuItem.Click
        Dim o As Double
        Try
            ' An input of 80 gives Opacity 0.8, because the value is divided by 100. The Opacity
            ' setter clamps results outside 0 to 1, and non-numeric input makes CDbl throw, which
            ' is swallowed.
            o = CDbl(InputBox(" 设置透明度,0~100之间"))
            Me.Opacity = o / 100
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' End stops the process at once and does not raise FormClosing, so form_notify is not disposed
    ''' by the handler further down.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        End

    End Sub

    Private Sub 关闭图标ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭图标ToolStripMenuItem.Click
        ' The Static flag survives between clicks, so the first click collapses Panel1 and the
        ' next restores it.
        Static bl As Boolean = False
        Try
            If bl = False Then Me.SplitContainer4.Panel1Collapsed = True : bl = True Else Me.SplitContainer4.Panel1Collapsed = False : bl = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 关于AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于AToolStripMenuItem.Click
        form_about.Show()

    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Dim xproject As New clProject

        Try
            ' The *.* filter lets any file be chosen, and the chosen path goes to file_delete.
            OFD.Filter = "*.*|*.*"
            If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            xproject.file_delete(OFD.FileName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 显示隐藏图标ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示隐藏图标ToolStripMenuItem.Click
        ' The flag starts False, so the first click sets form_notify.Visible to False. After that,
        ' each click flips the visibility.
        Static bl As Boolean
        form_notify.Visible = bl
        bl = Not bl

    End Sub

    Private Sub 显示ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示ToolStripMenuItem4.Click
        Me.Show()
    End Sub

    Private Sub 隐藏ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 隐藏ToolStripMenuItem1.Click
        Me.Hide()
    End Sub
#End Region

    Private Sub valreno_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' form_notify is disposed with the main window on a normal close.
        form_notify.Dispose()
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Process.Start receives a bare host name and leaves it to the shell to open it with the
        ' default handler.
        System.Diagnostics.Process.Start("www.vendor-site.example")

    End Sub

#End Region


#Region "listview"
    Private Sub lvproc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvproc.SelectedIndexChanged


    End Sub

#End Region
    Private Sub valreno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


End Class
