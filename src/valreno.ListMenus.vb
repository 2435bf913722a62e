' Context-menu and toolbar handlers for the main form that act on the focused row of the process
' list (lvproc), the service list (lvsvr) and the window list (lvwin). Most handlers read one
' column of the focused row, pass it to a helper class (clProcess, clProject, Clservers, neaverrun
' or cltool), and rewrite that row's cells only when the action reports success or the service
' reaches the new status. lvproc is reused for the process, thread and module views, so a column
' index means different things depending on which view was last filled. The shared fields ifproc
' and proid carry the chosen process from the process view into the thread and module views. Most
' errors, including a missing focused row, are swallowed by empty Catch blocks.
Imports System.Diagnostics
Imports System.ServiceProcess
Imports System.IO


Partial Public Class valreno
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resumes every thread of the process whose ID is in column 1 of the focused row, calling
    ''' Thread_Resume once per thread ID and ignoring each result.
    ''' </summary>
    Private Sub ToolStripMenuItem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem57.Click, ToolStripMenuItem62.Click
        ''process resume
        Dim pcs As New clProcess
        Try
            ' Debug mode gives this program the debug privilege, so it can open threads that
            ' belong to other users' processes; LeaveDebugMode takes it away again after the loop.
            Process.EnterDebugMode()
            ' Val reads the leading number of the cell, so "1234" gives 1234 while text that does
            ' not start with a digit gives 0.
            Dim pc As Process = Process.GetProcessById(Val(lvproc.FocusedItem.SubItems(1).Text))
            For Each pcth As ProcessThread In pc.Threads
                pcs.Thread_Resume(pcth.Id)
            Next
            Process.LeaveDebugMode()
        Catch ex As Exception
            MsgBox("重起进程失败,不可预料的原因")
        End Try

    End Sub
    ''' <summary>
    ''' Column 5 holds the executable path in the process view; showfilepath is given that text, and
    ''' any failure, such as no focused row, is silently ignored.
    ''' </summary>
    Private Sub ToolStripMenuItem58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem58.Click, ToolStripMenuItem70.Click
        ''进程打开文件所在位置
        Dim xproject As New clProject

        Try
            xproject.showfilepath(lvproc.FocusedItem.SubItems(5).Text)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Blocks a program by name: the first-column text plus ".exe" (a row showing "notepad" gives
    ''' "notepad.exe") is handed to addstopexerun, then the running process is killed and its row
    ''' removed.
    ''' </summary>
    Private Sub ToolStripMenuItem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem59.Click, ToolStripMenuItem71.Click
        ''禁止进程
        Dim nr As New ExeNeaverRun.neaverrun
        Try
            Process.EnterDebugMode()
            ' The program is added to the block list before it is killed, so the block stays
            ' recorded even if Kill throws; the error is then shown.
            nr.addstopexerun(lvproc.FocusedItem.Text & ".exe")
            ' The PID text is passed straight to GetProcessById and converted implicitly, so a
            ' non-numeric cell throws and ends in the message box.
            Dim ppro As Process = Process.GetProcessById(lvproc.FocusedItem.SubItems(1).Text)
            ppro.Kill()
            ' The row is removed only after Kill returns, so a process that could not be killed
            ' keeps its row.
            lvproc.FocusedItem.Remove()
            ' The row that takes the focus, if any, is selected.
            If lvproc.FocusedItem IsNot Nothing Then lvproc.Items.Item(lvproc.FocusedItem.Index).Selected = True
            Process.LeaveDebugMode()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
      
        
    End Sub

    Private Sub 挂起线程ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 挂起线程ToolStripMenuItem.Click, ToolStripMenuItem72.Click
        ''线程挂起
        Dim pcs As New clProcess
        Try
            ' Uses the row text as a thread ID, so this only acts on the intended thread while
            ' lvproc shows the thread view.
            ' Light gray marks a suspended thread row, and resuming sets it back to white; a thread
            ' that could not be suspended or resumed keeps its colour.
            If pcs.Thread_Suspend(Val(lvproc.FocusedItem.Text)) Then lvproc.FocusedItem.BackColor = Color.LightGray
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reads the thread ID from the first column, as in the suspend handler, and turns the row
    ''' white only when Thread_Resume reports success.
    ''' </summary>
    Private Sub 恢复线程ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 恢复线程ToolStripMenuItem.Click, ToolStripMenuItem73.Click
        ''线程恢复
        Dim pcs As New clProcess
        Try
            If pcs.Thread_Resume(Val(lvproc.FocusedItem.Text)) Then lvproc.FocusedItem.BackColor = Color.White
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Fills lvproc with processes through pListView and sets ifproc, which tells the thread and
    ''' module handlers that column 1 of a row now holds a PID.
    ''' </summary>
    Private Sub 进程ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 进程ToolStripMenuItem.Click
        Dim pcs As New clProcess
        Try
            ifproc = True
            pcs.pListView = lvproc
            pcs.List_process()
        Catch ex As Exception

        End Try
      
    End Sub
    ''' <summary>
    ''' Shows the threads of a process. When lvproc still holds the process view, the PID comes from
    ''' column 1 of the focused row into proid; otherwise the proid saved earlier is reused, so
    ''' switching between thread and module views stays on the same process.
    ''' </summary>
    Private Sub 线程ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 线程ToolStripMenuItem.Click
        Dim pcs As New clProcess
        Try
            If ifproc Then
                proid = Val(lvproc.FocusedItem.SubItems(1).Text)
            End If
            ' Cleared before listing, so a later thread or module click does not read a PID from a
            ' thread or module row, whose column 1 holds something else.
            ifproc = False
            pcs.tListView = lvproc
            pcs.list_thread(proid)
        Catch ex As Exception

        End Try
     
    End Sub
    ''' <summary>
    ''' Same process selection as the thread view, but lists the modules of proid through mListView.
    ''' </summary>
    Private Sub 模块ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 模块ToolStripMenuItem.Click
        Dim pcs As New clProcess
        Try
            If ifproc Then
                proid = Val(lvproc.FocusedItem.SubItems(1).Text)
            End If
            ifproc = False
            pcs.mListView = lvproc
            pcs.list_module(proid)
        Catch ex As Exception


        End Try

    End Sub


    Private Sub lv_autorun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the form that shows deleted startup items.
    ''' </summary>
    Private Sub 查看被删除的项ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看被删除的项ToolStripMenuItem.Click
        form_autorun_back.Show()
    End Sub

    ''' <summary>
    ''' Writes the current contents of lvproc, whatever view it shows, to a text file chosen by the
    ''' user.
    ''' </summary>
    Private Sub ToolStripButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton22.Click
        ''select save path 
        Dim xproject As New clProject
        Try
            ' The filter holds two description|pattern pairs, giving two file-type choices in the
            ' dialog.
            SFD.Filter = "*.text|*.text|*.txt|*.txt"
            ' Cancel leaves without writing anything.
            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            ''save txt file
            xproject.savetextfile(lvproc, SFD.FileName)
        Catch ex As Exception

        End Try
      
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripButton22_Click, reached from the menu instead of the toolbar.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem1.Click
        ''select save path 
        Dim xproject As New clProject
        Try
            SFD.Filter = "*.text|*.text|*.txt|*.txt"
            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            ''save txt file
            xproject.savetextfile(lvproc, SFD.FileName)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' In the module view, column 4 holds the module's file path, which is handed to
    ''' module_unregedit.
    ''' </summary>
    Private Sub 注销模块ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注销模块ToolStripMenuItem.Click, ToolStripMenuItem74.Click
        Dim xproject As New clProject
        Try
            Dim dllpath As String = lvproc.FocusedItem.SubItems(4).Text
            xproject.module_unregedit(dllpath)
        Catch ex As Exception

        End Try
      
    End Sub

    ''' <summary>
    ''' Registers a DLL the user picks; nothing happens if the dialog is cancelled.
    ''' </summary>
    Private Sub 注册模块ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注册模块ToolStripMenuItem.Click, ToolStripMenuItem75.Click
        Dim xproject As New clProject

        Try
            OFD.Filter = "*.dll|*.dll"
            If OFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            Dim dllpath As String = OFD.FileName
            xproject.module_regedit(dllpath)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the form that lists the programs blocked from running.
    ''' </summary>
    Private Sub 查看被阻止的程序ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看被阻止的程序ToolStripMenuItem.Click
        Try
            form_process_backrun.Show()
        Catch ex As Exception

        End Try
      
    End Sub


    ''' <summary>
    ''' Pauses the service whose display name is the focused row's text, then waits for the status
    ''' to become Paused before showing it in column 2.
    ''' </summary>
    Private Sub 暂停ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 暂停ToolStripMenuItem.Click, ToolStripMenuItem18.Click
        Dim fxsrv As New ServiceController
        ''get new servers status
        Try
            fxsrv.DisplayName = lvsvr.FocusedItem.Text
            ' A service that is not running is not paused; its current status is written to column
            ' 2 instead, so the row catches up with any change made elsewhere.
            If fxsrv.Status <> ServiceControllerStatus.Running Then
                lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
                Return
            End If
            ''pause 
            fxsrv.Pause()
            ' Polls the status until it reaches the target. DoEvents keeps the form responsive
            ' while it waits, and after 30 seconds a failure message appears and column 2 keeps
            ' its old text.
            fxsrv.Refresh()
            Dim st As Date = Now()
            While fxsrv.Status <> ServiceControllerStatus.Paused
                fxsrv.Refresh()
                If (Now - st).TotalSeconds >= 30 Then
                    MsgBox("更改失败")
                    Return
                End If
                My.Application.DoEvents()
            End While

            lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
        Catch ex As Exception
            ' Shows the inner exception's message when there is one, otherwise the exception's own
            ' message.
            MsgBox(If(ex.InnerException, ex).Message)
        End Try

    End Sub

    ''' <summary>
    ''' Resumes a paused service and waits up to 30 seconds for Running, in the same way as the
    ''' pause handler.
    ''' </summary>
    Private Sub 恢复ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 恢复ToolStripMenuItem.Click, ToolStripMenuItem19.Click
        Dim fxsrv As New ServiceController
        ''get new servers status
        Try
            fxsrv.DisplayName = lvsvr.FocusedItem.Text
            ' Only a paused service is resumed; any other state only refreshes column 2.
            If fxsrv.Status <> ServiceControllerStatus.Paused Then
                lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
                Return
            End If
            ''Continue
            fxsrv.Continue()
            fxsrv.Refresh()
            Dim st As Date = Now()
            While fxsrv.Status <> ServiceControllerStatus.Running
                fxsrv.Refresh()
                If (Now - st).TotalSeconds >= 30 Then
                    MsgBox("更改失败")
                    Return
                End If
                My.Application.DoEvents()
            End While

            lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
        Catch ex As Exception
            MsgBox(If(ex.InnerException, ex).Message)
        End Try

    End Sub

    ''' <summary>
    ''' Stops a service and waits up to 30 seconds for Stopped.
    ''' </summary>
    Private Sub 停止ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止ToolStripMenuItem.Click, ToolStripMenuItem20.Click
        Dim fxsrv As New ServiceController
        ''get new servers status
        Try
            fxsrv.DisplayName = lvsvr.FocusedItem.Text
            ' Only a running service is stopped here, so a paused service just has its status
            ' shown and stays paused.
            If fxsrv.Status <> ServiceControllerStatus.Running Then
                lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
                Return
            End If
            ''stop
            fxsrv.Stop()
            fxsrv.Refresh()
            Dim st As Date = Now()
            While fxsrv.Status <> ServiceControllerStatus.Stopped
                fxsrv.Refresh()
                If (Now - st).TotalSeconds >= 30 Then
                    MsgBox("更改失败")
                    Return
                End If
                My.Application.DoEvents()
            End While

            lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
        Catch ex As Exception
            MsgBox(If(ex.InnerException, ex).Message)
        End Try

    End Sub

    ''' <summary>
    ''' Starts a stopped service and waits up to 30 seconds for Running.
    ''' </summary>
    Private Sub 启动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 启动ToolStripMenuItem.Click, ToolStripMenuItem44.Click
        Dim fxsrv As New ServiceController
        ''get new servers status
        Try

            fxsrv.DisplayName = lvsvr.FocusedItem.Text
            ' Any state other than Stopped, including StartPending, only refreshes column 2.
            If fxsrv.Status <> ServiceControllerStatus.Stopped Then
                lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
                Return
            End If
            ''start
            fxsrv.Start()
            fxsrv.Refresh()
            Dim st As Date = Now()
            While fxsrv.Status <> ServiceControllerStatus.Running
                fxsrv.Refresh()
                If (Now - st).TotalSeconds >= 30 Then
                    MsgBox("更改失败")
                    Return
                End If
                My.Application.DoEvents()
            End While

            lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
        Catch ex As Exception
            MsgBox(If(ex.InnerException, ex).Message)
            ' Shows the status the service reached even when starting it threw an exception, when
            ' there is a row and a status to show.
            Try
                lvsvr.FocusedItem.SubItems(2).Text = fxsrv.Status.ToString
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Sets the focused service's start type to the smbyhand mode and writes the matching label
    ''' into column 1.
    ''' </summary>
    Private Sub 手动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 手动ToolStripMenuItem.Click

        Dim xsvr As New Clservers
        Try
            ' When lvsvr has four columns, the confirmation warns that a hardware service is being
            ' changed; Cancel stops the change.
            If lvsvr.Columns.Count = 4 Then
                ''kick the hardware
                If MsgBox("你所更改是硬件服务,你的任务更改都可能造成不可预料的问题(包括系统崩溃)" & vbNewLine & "确定要更改吗?", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Return
                End If
            End If
            xsvr.setSvrAuto(lvsvr.FocusedItem.Text, Clservers.sm.smbyhand)
            ' Column 1 is updated whenever setSvrAuto returns without throwing, because its result
            ' is not checked.
            lvsvr.FocusedItem.SubItems(1).Text = "手动"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the manual handler, but with the smfalse mode and the disabled label.
    ''' </summary>
    Private Sub 禁用ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 禁用ToolStripMenuItem.Click
        Dim xsvr As New Clservers
        Try
            If lvsvr.Columns.Count = 4 Then
                ''kick the hardware
                If MsgBox("你所更改是硬件服务,你的任务更改都可能造成不可预料的问题(包括系统崩溃)" & vbNewLine & "确定要更改吗?", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Return
                End If
            End If
            xsvr.setSvrAuto(lvsvr.FocusedItem.Text, Clservers.sm.smfalse)
            lvsvr.FocusedItem.SubItems(1).Text = "禁用"
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Same steps as the manual handler, but with the smauto mode and the automatic label.
    ''' </summary>
    Private Sub 自动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        Dim xsvr As New Clservers
        Try
            If lvsvr.Columns.Count = 4 Then
                ''kick the hardware
                If MsgBox("你所更改是硬件服务,你的任务更改都可能造成不可预料的问题(包括系统崩溃)" & vbNewLine & "确定要更改吗?", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Return
                End If
            End If
            xsvr.setSvrAuto(lvsvr.FocusedItem.Text, Clservers.sm.smauto)
            lvsvr.FocusedItem.SubItems(1).Text = "自动"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the manual handler, but with the smsys mode and the system label.
    ''' </summary>
    Private Sub 系统ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统ToolStripMenuItem.Click
        Dim xsvr As New Clservers
        Try
            If lvsvr.Columns.Count = 4 Then
                ''kick the hardware
                If MsgBox("你所更改是硬件服务,你的任务更改都可能造成不可预料的问题(包括系统崩溃)" & vbNewLine & "确定要更改吗?", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Return
                End If
            End If
            xsvr.setSvrAuto(lvsvr.FocusedItem.Text, Clservers.sm.smsys)
            lvsvr.FocusedItem.SubItems(1).Text = "系统"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the priority of the process whose PID is in column 1. Only when set_proc_pri returns
    ''' True does column 4 show the enum name, here "RealTime".
    ''' </summary>
    Private Sub 实时最高ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 实时最高ToolStripMenuItem.Click, ToolStripMenuItem64.Click
        Dim xprocess As New clProcess
        Try
            If xprocess.set_proc_pri(Val(lvproc.FocusedItem.SubItems(1).Text), ProcessPriorityClass.RealTime) Then
                lvproc.FocusedItem.SubItems(4).Text = ProcessPriorityClass.RealTime.ToString
            End If
        Catch ex As Exception

        End Try
      
    End Sub

    ''' <summary>
    ''' Same as the real-time handler with High; column 4 becomes "High" on success.
    ''' </summary>
    Private Sub 高于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 高于ToolStripMenuItem.Click, ToolStripMenuItem65.Click
        Dim xprocess As New clProcess
        Try
            If xprocess.set_proc_pri(Val(lvproc.FocusedItem.SubItems(1).Text), ProcessPriorityClass.High) Then
                lvproc.FocusedItem.SubItems(4).Text = ProcessPriorityClass.High.ToString
            End If
        Catch ex As Exception

        End Try
      
    End Sub

    ''' <summary>
    ''' Same pattern with AboveNormal.
    ''' </summary>
    Private Sub 高于标准ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 高于标准ToolStripMenuItem.Click, ToolStripMenuItem66.Click
        Dim xprocess As New clProcess
        Try
            If xprocess.set_proc_pri(Val(lvproc.FocusedItem.SubItems(1).Text), ProcessPriorityClass.AboveNormal) Then
                lvproc.FocusedItem.SubItems(4).Text = ProcessPriorityClass.AboveNormal.ToString
            End If
        Catch ex As Exception

        End Try
     
    End Sub

    ''' <summary>
    ''' Same pattern with Normal.
    ''' </summary>
    Private Sub 标准ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 标准ToolStripMenuItem.Click, ToolStripMenuItem67.Click
        Dim xprocess As New clProcess
        Try
            If xprocess.set_proc_pri(Val(lvproc.FocusedItem.SubItems(1).Text), ProcessPriorityClass.Normal) Then
                lvproc.FocusedItem.SubItems(4).Text = ProcessPriorityClass.Normal.ToString
            End If
        Catch ex As Exception

        End Try
      
    End Sub

    ''' <summary>
    ''' Same pattern with BelowNormal.
    ''' </summary>
    Private Sub 底于标准ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 底于标准ToolStripMenuItem.Click, ToolStripMenuItem68.Click
        Dim xprocess As New clProcess
        Try
            If xprocess.set_proc_pri(Val(lvproc.FocusedItem.SubItems(1).Text), ProcessPriorityClass.BelowNormal) Then
                lvproc.FocusedItem.SubItems(4).Text = ProcessPriorityClass.BelowNormal.ToString
            End If
        Catch ex As Exception

        End Try
     
    End Sub

    ''' <summary>
    ''' Same pattern with Idle, the lowest class.
    ''' </summary>
    Private Sub 底ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 底ToolStripMenuItem.Click, ToolStripMenuItem69.Click
        Dim xprocess As New clProcess
        Try
            If xprocess.set_proc_pri(Val(lvproc.FocusedItem.SubItems(1).Text), ProcessPriorityClass.Idle) Then
                lvproc.FocusedItem.SubItems(4).Text = ProcessPriorityClass.Idle.ToString
            End If
        Catch ex As Exception

        End Try
 
    End Sub

    ''' <summary>
    ''' In the window list, column 3 holds the file path that is shown.
    ''' </summary>
    Private Sub 浏览文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 浏览文件ToolStripMenuItem.Click, ToolStripMenuItem77.Click
        Dim xproject As New clProject

        Try
            xproject.showfilepath(lvwin.FocusedItem.SubItems(3).Text)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Each click creates a new form listing the services that the focused service depends on.
    ''' </summary>
    Private Sub 此服务依赖的服务ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 此服务依赖的服务ToolStripMenuItem.Click, ToolStripMenuItem84.Click
        Dim xfserver As New form_server_parent
        Try
            xfserver.list_svrparentitem(lvsvr.FocusedItem.Text)
            xfserver.Show()
        Catch ex As Exception

        End Try
       
    End Sub

    ''' <summary>
    ''' Each click creates a new form listing the services that depend on the focused service.
    ''' </summary>
    Private Sub 依赖此服务的服务ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 依赖此服务的服务ToolStripMenuItem.Click, ToolStripMenuItem85.Click
        Dim xfserver As New form_server_parent
        Try
            xfserver.list_svrchilditem(lvsvr.FocusedItem.Text)
            xfserver.Show()
        Catch ex As Exception

        End Try
 
    End Sub

    ''' <summary>
    ''' The Static flag keeps its value between clicks, so clicks alternate between cllistsort's
    ''' default order and the order given by passing False. The flag is shared by all columns, so
    ''' clicking a new column continues the alternation rather than restarting it.
    ''' </summary>
    Private Sub lvproc_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvproc.ColumnClick
        Static aorder As Boolean
        Try
            If aorder Then
                lvproc.ListViewItemSorter = New cllistsort(e.Column, False)
            Else
                lvproc.ListViewItemSorter = New cllistsort(e.Column)
            End If
            aorder = Not aorder
        Catch ex As Exception

        End Try
      
    End Sub

    ''' <summary>
    ''' Same alternating sort for lvwin, with its own Static flag.
    ''' </summary>
    Private Sub lvwin_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwin.ColumnClick
        Static aorder As Boolean
        Try
            If aorder Then
                lvwin.ListViewItemSorter = New cllistsort(e.Column, False)
            Else
                lvwin.ListViewItemSorter = New cllistsort(e.Column)
            End If
            aorder = Not aorder
        Catch ex As Exception

        End Try
      
    End Sub



    ''' <summary>
    ''' Same alternating sort for lvsvr, with its own Static flag.
    ''' </summary>
    Private Sub lvsvr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvsvr.ColumnClick
        Static aorder As Boolean
        Try
            If aorder Then
                lvsvr.ListViewItemSorter = New cllistsort(e.Column, False)
            Else
                lvsvr.ListViewItemSorter = New cllistsort(e.Column)
            End If
            aorder = Not aorder
        Catch ex As Exception

        End Try
     
    End Sub

    ''' <summary>
    ''' Opens the form for picking program files to block.
    ''' </summary>
    Private Sub 选择要阻止的程序ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选择要阻止的程序ToolStripMenuItem.Click
        form_process_byfile.Show()
    End Sub

    Private Sub 根治U盘病毒ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each click flips whether the form stays above other windows.
    ''' </summary>
    Private Sub 保持在最前端FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保持在最前端FToolStripMenuItem.Click
        Try
            If Me.TopMost Then
                Me.TopMost = False
            Else
                Me.TopMost = True
            End If
        Catch ex As Exception

        End Try
       
    End Sub

    ''' <summary>
    ''' Compresses a folder with WinRAR. It looks first for winrar.exe under Program Files and asks
    ''' for an executable only when that file is missing. Cancelling either the file or the folder
    ''' dialog ends the handler before filetorar is called.
    ''' </summary>
    Private Sub 批量压缩文件夹ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 批量压缩文件夹ToolStripMenuItem.Click
        Dim fpath As String
        Dim dirpath As String
        Dim pxtool As New cltool

        Try
            fpath = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\WinRAR\winrar.exe"
            If IO.File.Exists(fpath) = False Then
                OFD.Filter = "*.exe|*.exe"
                If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Return
                End If
                fpath = OFD.FileName
            End If
            If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            dirpath = FBD.SelectedPath
            pxtool.filetorar(dirpath, fpath)
        Catch ex As Exception

        End Try


    End Sub
End Class
