' Handles the form's toolbar and menu clicks for four list views: top-level windows in lvwin,
' services and drivers in lvsvr, registry autorun entries in lv_autorun, and processes with their
' threads and modules in lvproc. Most handlers create a fresh helper object (Clwin, Clservers,
' CLautorun, clProject or clProcess). They hand it either the target list view or a value read
' from the focused row, and let it do the work, so helper objects do not outlive a click. The only
' state carried between clicks is the ifproc flag and the proid process id. These let the thread
' and module views keep targeting the process picked in the process view. Exceptions are caught
' almost everywhere; some handlers show the message and others drop it silently.
Imports System
Imports System.Diagnostics
Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ServiceProcess
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports ExeNeaverRun

Partial Public Class valreno
    Inherits System.Windows.Forms.Form

#Region "显示所有窗口"

    ''' <summary>
    ''' Hands lvwin to a new Clwin and lets List_ActiveAllWindows fill it; the argument 3 is passed
    ''' on unchanged. Any exception it raises is shown in a message box.
    ''' </summary>
    Private Sub 显示所有窗口ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示所有窗口ToolStripMenuItem.Click

        Dim valreno_win As New Clwin
        Try
            valreno_win.listview = lvwin
            valreno_win.List_ActiveAllWindows(3)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' There is no Try here, unlike the neighbouring window handlers, so an exception from
    ''' listmainwin leaves this handler unhandled.
    ''' </summary>
    Private Sub ToolStripButton25_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton25.ButtonClick
        Debug.Print("点击窗口 主窗口列出")
        Dim valreno_win As New Clwin
        valreno_win.listview = lvwin

        valreno_win.listmainwin()
    End Sub

    ''' <summary>
    ''' Column 1 of the focused lvwin row is passed as the first argument of SetWindowPosmenu after
    ''' Val turns it into a number: "1234" gives 1234, and text with no leading digits gives 0. With
    ''' no focused row FocusedItem is Nothing, and the resulting exception ends up in the message
    ''' box. The z-order and placement handlers below follow the same pattern.
    ''' </summary>
    Private Sub ToolStripButton26_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton26.ButtonClick
        Try
            Dim valreno_win As New Clwin
            ' Passes HWND_TOPMOST, the same flag that 最高在所有窗口上面 passes, so the two controls have
            ' the same effect.
            valreno_win.SetWindowPosmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumwindpose.HWND_TOPMOST)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Passes HWND_NOTOPMOST, the z-order value that takes a window out of the topmost band.
    ''' </summary>
    Private Sub 高ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 高ToolStripMenuItem.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPosmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumwindpose.HWND_NOTOPMOST)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' HWND_TOP raises the window within its band without making it topmost.
    ''' </summary>
    Private Sub 一般ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 一般ToolStripMenuItem.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPosmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumwindpose.HWND_TOP)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' HWND_BOTTOM places the window behind the others in the z-order.
    ''' </summary>
    Private Sub 最底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最底ToolStripMenuItem.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPosmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumwindpose.HWND_BOTTOM)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub 最高在所有窗口上面ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最高在所有窗口上面ToolStripMenuItem.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPosmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumwindpose.HWND_TOPMOST)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The Handles list binds two menu items, so both send the same maximise request; 最小化 and 正常
    ''' below are wired the same way.
    ''' </summary>
    Private Sub 最大化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最大化ToolStripMenuItem.Click, ToolStripMenuItem81.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPlacementmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumplacement.SW_MAXIMIZE)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 最小化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最小化ToolStripMenuItem.Click, ToolStripMenuItem82.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPlacementmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumplacement.SW_MINIMIZE)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 正常ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 正常ToolStripMenuItem.Click, ToolStripMenuItem83.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPlacementmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumplacement.SW_NORMAL)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripSplitButton3_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton3.ButtonClick
        Try
            Dim valreno_win As New Clwin
            ' SW_MAX is a separate member of Clwin.enumplacement from the SW_MAXIMIZE passed by
            ' 最大化.
            valreno_win.SetWindowPlacementmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumplacement.SW_MAX)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 隐藏ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 隐藏ToolStripMenuItem.Click
        Try
            Dim valreno_win As New Clwin
            ' Hiding does not touch the list, so the row of a hidden window stays in lvwin and can
            ' be used to show it again.
            valreno_win.SetWindowPlacementmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumplacement.SW_HIDE)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 显示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示ToolStripMenuItem.Click
        Try
            Dim valreno_win As New Clwin
            valreno_win.SetWindowPlacementmenu(Val(lvwin.FocusedItem.SubItems(1).Text), Clwin.enumplacement.SW_SHOW)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 关闭窗口ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭窗口ToolStripMenuItem.Click, ToolStripMenuItem78.Click
        Try
            '发送消息

            Dim valreno_win As New Clwin
            ' Closing reads the row's Tag, not column 1, and the row is removed only when
            ' sendmessagetoclosewindow returns True, so a close that reports failure leaves the
            ' row in place.
            If valreno_win.sendmessagetoclosewindow(Val(lvwin.FocusedItem.Tag)) Then

                lvwin.FocusedItem.Remove()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 结束进程ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 结束进程ToolStripMenuItem.Click, ToolStripMenuItem79.Click
        Try
            '发送消息
            Dim valreno_win As New Clwin
            ' The return value of killprocess is not checked, so the row is removed whenever the
            ' call comes back without throwing.
            valreno_win.killprocess(Val(lvwin.FocusedItem.Tag))

            lvwin.FocusedItem.Remove()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "显示系统服务"

    Private Sub 系统服务ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统服务ToolStripMenuItem.Click
        ' On Error Resume Next skips any failing statement and carries on. A failure therefore
        ' leaves lvsvr with whatever had been added before it and shows no message.
        On Error Resume Next
        Dim valreno_servers As New Clservers
        valreno_servers.initprocview = lvsvr
        valreno_servers.list_ProcessServer()
    End Sub

    Private Sub 设备驱动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设备驱动ToolStripMenuItem.Click
        On Error Resume Next
        Dim valreno_servers As New Clservers
        ' Drivers fill the list through initdeviceview, while services use initprocview.
        valreno_servers.initdeviceview = lvsvr
        valreno_servers.list_DevicesServers(True)
    End Sub

    Private Sub lvsvr_ItemMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles lvsvr.ItemMouseHover

        Try
            ' Asking SubItems(4) of a row with fewer than five columns throws instead of returning
            ' Nothing. The empty Catch then leaves that row without a tooltip.
            If e.Item.SubItems(4) IsNot Nothing Then
                e.Item.ToolTipText = e.Item.SubItems(4).Text
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "显示注册表自启"
    Private Sub 显示所有ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示所有ToolStripMenuItem.Click

        Try

            ' Each list_ method adds rows to what is already there, so the view is cleared first.
            ' The order of the six calls decides the row order, and the narrower menus below run
            ' slices of this same sequence.
            lv_autorun.Items.Clear()
            Dim valreno_run As New CLautorun
            valreno_run.list_byvalueclass(lv_autorun)
            valreno_run.list_bysubclassid(lv_autorun)
            valreno_run.list_byclassid(lv_autorun)
            valreno_run.list_bykeys(lv_autorun)
            valreno_run.list_byvalue(lv_autorun)
            valreno_run.list_byav(lv_autorun, True)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub 显示系统加载模块ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示系统加载模块ToolStripMenuItem.Click

        Try

            lv_autorun.Items.Clear()
            Dim valreno_run As New CLautorun
            ' Only the first three listers of the full sequence run here.
            valreno_run.list_byvalueclass(lv_autorun)
            valreno_run.list_bysubclassid(lv_autorun)
            valreno_run.list_byclassid(lv_autorun)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub 显示系统通知ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示系统通知ToolStripMenuItem.Click
        Try
            lv_autorun.Items.Clear()
            Dim valreno_run As New CLautorun
            ' Only list_bysubclassid runs, so the view holds just those rows.
            valreno_run.list_bysubclassid(lv_autorun)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub 显示启动项ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示启动项ToolStripMenuItem.Click
        Try
            lv_autorun.Items.Clear()
            Dim valreno_run As New CLautorun

            ' Runs the last three listers of the full sequence; ToolStripSplitButton2 below runs
            ' exactly the same three calls.
            valreno_run.list_bykeys(lv_autorun)
            valreno_run.list_byvalue(lv_autorun)
            valreno_run.list_byav(lv_autorun, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton2.ButtonClick

        Try
            lv_autorun.Items.Clear()

            Dim valreno_run As New CLautorun

            valreno_run.list_bykeys(lv_autorun)
            valreno_run.list_byvalue(lv_autorun)
            valreno_run.list_byav(lv_autorun, True)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

        Dim valreno_pro As New clProject
        Try
            ' Column 1 of the focused autorun row is passed to filepage as a path; any failure,
            ' including a missing focused row, is ignored.
            valreno_pro.filepage(lv_autorun.FocusedItem.SubItems(1).Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Dim valreno_pro As New clProject

        Try
            ' formtexttoregtype turns the row's Tag into a type_reg. The key string is then the
            ' head's text, a backslash and the path: head text "H" with path "P\Q" gives "H\P\Q".
            Dim t_reg As clProject.type_reg = valreno_pro.formtexttoregtype(lv_autorun.FocusedItem.Tag)
            Dim strHxkey As String = t_reg.head.ToString + "\" + t_reg.path

            SFD.Filter = "*.reg|*.reg"
            SFD.RestoreDirectory = False
            ' The row's name is offered as the default file name, and RestoreDirectory False lets
            ' the dialog's folder change stay after it closes.
            SFD.FileName = lv_autorun.FocusedItem.Text
            ' Cancel ends the handler before regSave, so no file is written.
            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim strRegfile As String = SFD.FileName

            valreno_pro.regSave(strHxkey, strRegfile)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click

        Dim valreno_pro As New clProject

        Try
            ' Passes column 1 of the focused row, the same value filepage receives, to
            ' showfilepath.
            valreno_pro.showfilepath(lv_autorun.FocusedItem.SubItems(1).Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Dim valreno_pro As New clProject
        Dim strHxkey As String
        Dim t_reg As New clProject.type_reg

        Try
            t_reg = valreno_pro.formtexttoregtype(lv_autorun.FocusedItem.Tag)
            ' Builds the key string the same way as the export handler and hands it to
            ' showregpath.
            strHxkey = t_reg.head.ToString + "\" + t_reg.path
            valreno_pro.showregpath(strHxkey)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Dim valreno_pro As New clProject
        Try
            OFD.Filter = "*.reg|*.reg"
            ' The name is cleared so the dialog opens with no preset file, and Cancel leaves the
            ' registry untouched.
            OFD.FileName = ""
            If OFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            valreno_pro.regImports(OFD.FileName)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Dim valreno_pro As New clProject
        Dim strHxkey As String
        Dim t_reg As New clProject.type_reg
        Dim savename As String
        Try
            t_reg = valreno_pro.formtexttoregtype(lv_autorun.FocusedItem.Tag)
            strHxkey = t_reg.head.ToString + "\" + t_reg.path
            ' InputBox returns an empty string on Cancel as well as on blank input. Both cases get
            ' the same message, and nothing is saved.
            savename = InputBox("请输入要保存的名字", , lv_autorun.FocusedItem.Text)
            If savename <> "" Then
                valreno_pro.saveFavorites(savename, strHxkey)

            Else
                MsgBox("你没有输入要保存的名字")
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton23.Click
        Dim valreno_pro As New clProject
        Try
            ' The filter holds two description|pattern pairs, offering .text and .txt;
            ' savetextfile receives the whole lv_autorun view, not only the focused row.
            SFD.Filter = "*.text|*.text|*.txt|*.txt"

            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            valreno_pro.savetextfile(lv_autorun, SFD.FileName)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the tick changes, so Checked still shows the old state while
    ''' e.NewValue holds the requested one. Setting e.NewValue back to e.CurrentValue cancels the
    ''' change. Ticking a row asks valreno_backregvalue to restore its value; unticking asks for
    ''' confirmation and then deletes it.
    ''' </summary>
    Private Sub lv_autorun_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lv_autorun.ItemCheck


        Try
            ' Rows named Userinit or pointing at explorer.exe are never deleted or restored from
            ' here, and keep their tick. Both sides are lowercased, so the match ignores case.
            If lv_autorun.Items(e.Index).Text.ToLower = "userinit" Or lv_autorun.Items(e.Index).SubItems(1).Text.ToLower = "explorer.exe" Then
                e.NewValue = e.CurrentValue
                Exit Sub
            End If
            ' Checked still False means the user is ticking the row, which is the restore path.
            If lv_autorun.Items(e.Index).Checked = False Then

                Dim valreno_pro As New clProject
                ' A value that cannot be written back leaves the row unticked.
                If Not valreno_pro.valreno_backregvalue(valreno_pro.formtexttoregtype(lv_autorun.Items(e.Index).Tag)) Then e.NewValue = e.CurrentValue

            Else
                Dim valreno_pro As New clProject
                ' Cancel leaves the registry value untouched, and the row ticked.
                If MsgBox("确定要删除此项嘛", MsgBoxStyle.OkCancel) = vbCancel Then
                    e.NewValue = e.CurrentValue
                    Exit Sub
                End If
                ' The value is deleted first. The row's Tag is then passed on to
                ' valreno_saveregvalue; a value that could not be deleted keeps its tick.
                If Not valreno_pro.valreno_delregvalue(valreno_pro.formtexttoregtype(lv_autorun.Items(e.Index).Tag)) Then
                    e.NewValue = e.CurrentValue
                    Exit Sub
                End If
                ' The return value is not checked, so the tick change goes ahead once the delete
                ' has succeeded.
                valreno_pro.valreno_saveregvalue(lv_autorun.Items(e.Index).Tag)


            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The context-menu items below run the same code as toolbar buttons: 28 as ToolStripButton8,
    ''' 29 as 9, 30 as 10, 34 as 11, 33 as 13, 31 as 12 and 保存 as 23.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click

        Dim valreno_pro As New clProject

        Try
            valreno_pro.showfilepath(lv_autorun.FocusedItem.SubItems(1).Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        Dim valreno_pro As New clProject
        Dim strHxkey As String
        Dim t_reg As New clProject.type_reg

        Try
            t_reg = valreno_pro.formtexttoregtype(lv_autorun.FocusedItem.Tag)
            strHxkey = t_reg.head.ToString + "\" + t_reg.path
            valreno_pro.showregpath(strHxkey)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click

        Dim valreno_pro As New clProject
        Try
            valreno_pro.filepage(lv_autorun.FocusedItem.SubItems(1).Text)
        Catch ex As Exception
            ' Unlike ToolStripButton10, this menu item shows the exception message when filepage
            ' fails.
            MsgBox(ex.Message + vbCrLf)
        End Try
    End Sub

    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click
        Dim valreno_pro As New clProject
        Try
            OFD.Filter = "*.reg|*.reg"
            OFD.FileName = ""
            If OFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            valreno_pro.regImports(OFD.FileName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click

        Dim valreno_pro As New clProject

        Try
            Dim t_reg As clProject.type_reg = valreno_pro.formtexttoregtype(lv_autorun.FocusedItem.Tag)
            Dim strHxkey As String = t_reg.head.ToString + "\" + t_reg.path

            SFD.Filter = "*.reg|*.reg"
            SFD.RestoreDirectory = False
            SFD.FileName = lv_autorun.FocusedItem.Text
            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim strRegfile As String = SFD.FileName

            valreno_pro.regSave(strHxkey, strRegfile)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripMenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem31.Click
        Dim valreno_pro As New clProject
        Dim strHxkey As String
        Dim t_reg As New clProject.type_reg
        Dim savename As String
        Try
            t_reg = valreno_pro.formtexttoregtype(lv_autorun.FocusedItem.Tag)
            strHxkey = t_reg.head.ToString + "\" + t_reg.path
            savename = InputBox("请输入要保存的名字", , lv_autorun.FocusedItem.Text)
            If savename <> "" Then
                valreno_pro.saveFavorites(savename, strHxkey)

            Else
                MsgBox("你没有输入要保存的名字")
            End If

        Catch ex As Exception
            ' This copy of the favourites handler reports exceptions, where ToolStripButton12
            ' drops them.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim valreno_pro As New clProject
        Try
            SFD.Filter = "*.text|*.text|*.txt|*.txt"

            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            valreno_pro.savetextfile(lv_autorun, SFD.FileName)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub 打开系统编辑器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim yp As New clProject
        Try
            ' runfile_sysedit takes no arguments here, and any exception it throws is ignored.
            yp.runfile_sysedit()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "显示进程信息"

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        Dim valreno_proc As New clProcess
        Try
            ' ifproc True marks lvproc as showing the process list, so the next thread or module
            ' click reads the process id from the focused row.
            ifproc = True
            valreno_proc.pListView = lvproc
            valreno_proc.List_process()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Dim valreno_proc As New clProcess
        Try
            If ifproc Then
                ' The id is read from column 1 only while the process list is shown. After ifproc
                ' is cleared, later thread and module clicks reuse the stored proid. For example,
                ' with process 1234 focused, the thread view sets proid to 1234, and a following
                ' module click lists the modules of 1234 without reading the row again.
                proid = Val(lvproc.FocusedItem.SubItems(1).Text)
            End If
            ifproc = False
            valreno_proc.tListView = lvproc
            valreno_proc.list_thread(proid)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        Dim valreno_proc As New clProcess
        Try
            If ifproc Then
                proid = Val(lvproc.FocusedItem.SubItems(1).Text)
            End If
            ifproc = False
            ' The module lister gets lvproc through mListView, whereas the thread lister uses
            ' tListView; it reads the same shared proid.
            valreno_proc.mListView = lvproc
            valreno_proc.list_module(proid)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripMenuItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem55.Click, ToolStripMenuItem60.Click

        Try

            ' EnterDebugMode gives the current process the debug privilege, letting GetProcessById
            ' and Kill reach processes run under other accounts. The id comes from column 1 of the
            ' focused row through Val. Any failure shows one generic message.
            System.Diagnostics.Process.EnterDebugMode()
            Dim p As Process = System.Diagnostics.Process.GetProcessById(Val(lvproc.FocusedItem.SubItems(1).Text))
            p.Kill()
            System.Diagnostics.Process.LeaveDebugMode()

            ' The row is removed only after Kill has returned without an exception.
            lvproc.FocusedItem.Remove()

        Catch ex As Exception
            MsgBox("结束进程失败")
        End Try

    End Sub

    Private Sub ToolStripMenuItem56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem56.Click, ToolStripMenuItem61.Click

        Dim valreno_proc As New clProcess
        Try

            System.Diagnostics.Process.EnterDebugMode()
            ' The process id again comes from column 1 of the focused lvproc row, with the debug
            ' privilege turned on first.
            Dim currentProc As Process = System.Diagnostics.Process.GetProcessById(Val(lvproc.FocusedItem.SubItems(1).Text))

            Dim thec As ProcessThread
            For Each thec In currentProc.Threads
                ' Each thread is suspended by its own id through Thread_Suspend. The row turns
                ' Wheat as soon as any one thread reports success, so the colour means at least
                ' one thread was suspended, not all of them.
                If valreno_proc.Thread_Suspend(thec.Id) Then
                    lvproc.FocusedItem.BackColor = Color.Wheat

                End If


            Next
            System.Diagnostics.Process.LeaveDebugMode()


        Catch ex As Exception
            MsgBox("暂停进程失败")
        End Try

    End Sub


#End Region

End Class
