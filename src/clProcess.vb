' Fills three WinForms ListViews with the running processes, the threads of one process and the
' modules of one process, and also suspends or resumes a thread by id and sets a process's
' priority class. Each ListView is attached through a property whose setter rebuilds its column
' headers, so the property must be set before the matching listing method runs; otherwise that
' method shows a message box and returns. The listing methods enable debug mode, clear old rows
' and drop the sorter before adding rows. Thread suspend and resume go through kernel32: open the
' thread, make the call, then close the handle.
Option Explicit On
Option Strict On
Imports System.Runtime.InteropServices
Public Class clProcess
    ''' <summary>
    ''' Backing fields for pListView, mListView and tListView; each stays Nothing until its property
    ''' is assigned, and the listing methods test for that.
    ''' </summary>
    Dim plvproc As ListView = Nothing
    Dim plvmodule As ListView = Nothing
    Dim plvthread As ListView = Nothing
#Region "线程Api函数"
    Const READ_CONTROL As Integer = 131072 '&H20000
    Const STANDARD_RIGHTS_ALL As Integer = 2031616 ' &H1F0000
    Const STANDARD_RIGHTS_EXECUTE As Integer = 131072 '&H20000
    Const STANDARD_RIGHTS_READ As Integer = 131072 '&H20000
    Const STANDARD_RIGHTS_REQUIRED As Integer = 983040 '&HF0000
    Const STANDARD_RIGHTS_WRITE As Integer = 131072 '&H20000

    Const SYNCHRONIZE As Integer = 1048576 '&H100000

    Const THREAD_TERMINATE As Integer = 1 ' &H1
    Const THREAD_SUSPEND_RESUME As Integer = 2 '&H2
    Const THREAD_GET_CONTEXT As Integer = 8 '&H8
    Const THREAD_SET_CONTEXT As Integer = 16 '&H10
    Const THREAD_SET_INFORMATION As Integer = 32 '&H20
    Const THREAD_QUERY_INFORMATION As Integer = 64 '&H40
    Const THREAD_SET_THREAD_TOKEN As Integer = 128 '&H80
    Const THREAD_IMPERSONATE As Integer = 256 '&H100
    Const THREAD_DIRECT_IMPERSONATION As Integer = 512 '&H200

    ''' <summary>
    ''' Equals STANDARD_RIGHTS_REQUIRED or SYNCHRONIZE or all ten thread-specific bits: 983040 +
    ''' 1048576 + 1023 = 2032639.
    ''' </summary>
    Const THREAD_ALL_ACCESS As Integer = 2032639

    Const THREAD_BASE_PRIORITY_LOWRT As Integer = 15 'value that gets a thread to LowRealtime-1 priority
    Const THREAD_BASE_PRIORITY_MAX As Integer = 2 ' maximum thread base priority boost
    Const THREAD_BASE_PRIORITY_MIN As Integer = -2 'minimum thread base priority boost
    Const THREAD_BASE_PRIORITY_IDLE As Integer = -15 'value that gets a thread to idle
#End Region

    ''' <summary>
    ''' OpenThread returns 0 on failure; SuspendThread and ResumeThread return the previous suspend
    ''' count, or -1 (all bits set) on failure.
    ''' </summary>
    Private Declare Function OpenThread Lib "kernel32.dll" (ByVal dwDesiredAccess As Int32, ByVal bInheritHandle As Boolean, ByVal dwThreadId As Int32) As Int32
    Private Declare Function SuspendThread Lib "kernel32.dll" (ByVal hThread As Int32) As Int32
    Private Declare Function ResumeThread Lib "kernel32.dll" (ByVal hThread As Int32) As Int32
    Private Declare Function CloseHandle Lib "kernel32.dll" (ByVal hObject As Int32) As Boolean

    ''' <summary>
    ''' Six columns, in the order List_process adds values: the name as item text, then id, start
    ''' time, memory, priority and path.
    ''' </summary>
    Private Sub initplvproc()
        With plvproc.Columns
            .Clear()
            .Add("进程名称", 100)
            .Add("进程ID", 60, HorizontalAlignment.Right)
            .Add("启动时间", 70, HorizontalAlignment.Right)
            .Add("内存使用", 60, HorizontalAlignment.Right)
            .Add("进程优先级", 60)
            .Add("路径", 300)
        End With

    End Sub
   

    ''' <summary>
    ''' Column order must match the sub-items added in list_module.
    ''' </summary>
    Private Sub initplvmodule()
        plvmodule.Items.Clear()
        plvmodule.Groups.Clear()
        With plvmodule.Columns
            .Clear()
            .Add("模块名称", 100)
            .Add("加载时内存使用", 60, HorizontalAlignment.Right)
            .Add("地址", 60, HorizontalAlignment.Right)
            .Add("描述", 100)
            .Add("路径", 300)
        End With
    End Sub
    ''' <summary>
    ''' Eight columns matching list_thread: the id as item text, then address, start time, priority
    ''' and the three processor times, then wait reason.
    ''' </summary>
    Private Sub initplvthread()
        plvthread.Groups.Clear()
        plvthread.Items.Clear()
        With plvthread.Columns
            .Clear()
            .Add("线程ID", 100, HorizontalAlignment.Left)
            .Add("线程地址", 60, HorizontalAlignment.Right)
            .Add("启动时间", 60, HorizontalAlignment.Right)
            .Add("优先级", 60)
            .Add("内核时间", 60, HorizontalAlignment.Right)
            .Add("应用程序时间", 60, HorizontalAlignment.Right)
            .Add("总时间", 60, HorizontalAlignment.Right)
            .Add("线程等待原因", 100)
        End With
    End Sub
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Assigning a ListView here also clears and rebuilds its columns, so any earlier headers on
    ''' that control are replaced.
    ''' </summary>
    Property pListView() As ListView
        Get
            Return plvproc
        End Get
        Set(ByVal value As ListView)
            plvproc = value
            initplvproc()
        End Set
    End Property
    Property tListView() As ListView
        Get
            Return plvthread
        End Get
        Set(ByVal value As ListView)
            plvthread = value
            initplvthread()
        End Set
    End Property
    Property mListView() As ListView
        Get
            Return plvmodule
        End Get
        Set(ByVal value As ListView)
            plvmodule = value
            initplvmodule()
        End Set
    End Property

    '遍历模块
    Public Sub list_module(ByVal proid As Long)
        If plvmodule Is Nothing Then
            MsgBox("请初始化mlistview属性")
            Exit Sub
        End If
        ' Debug mode enables the debug privilege on this process so that more processes can be
        ' opened.
        Process.EnterDebugMode()
        plvmodule.Items.Clear()
        ' With the sorter removed, rows stay in the order they are added instead of being sorted
        ' on each Add.
        plvmodule.ListViewItemSorter = Nothing
        ' CInt throws OverflowException for ids outside the Int32 range. GetProcessById throws
        ' when no such process exists; both calls come before the Try.
        Dim ThePro As Process = Process.GetProcessById(CInt(proid))
        Try

            ' A single Try covers the whole loop, so the first failing module ends the listing
            ' silently and keeps the rows added so far. Addresses are read as 64-bit values.
            For Each subprm As ProcessModule In ThePro.Modules

                ' The module name is the item text, and the sub-items follow initplvmodule's
                ' column order.
                Dim mitem As ListViewItem = plvmodule.Items.Add(subprm.ModuleName)
                With mitem.SubItems
                    '加载时内存
                    .Add(mformat(subprm.ModuleMemorySize))
                    '加载地址
                    .Add(Hex(subprm.EntryPointAddress.ToInt64()))
                    '进程描述
                    .Add(subprm.FileVersionInfo.FileDescription)
                    ''路径
                    .Add(subprm.FileName)
                End With
            Next
        Catch ex As Exception
        End Try
        ThePro.Close()
        Process.LeaveDebugMode()
    End Sub

    '遍历线程
    Public Sub list_thread(ByVal proid As Long)
        If plvthread Is Nothing Then
            MsgBox("请初始化tlistview属性")
            Exit Sub
        End If
        Process.EnterDebugMode()
        plvthread.Items.Clear()
        plvthread.ListViewItemSorter = Nothing
        Dim ThePro As Process = Process.GetProcessById(CInt(proid))
        Try
            For Each SubProc As ProcessThread In ThePro.Threads
                ' The thread id is the item text; the sub-items follow initplvthread's column
                ' order.
                Dim tathitem As ListViewItem = plvthread.Items.Add(SubProc.Id.ToString)
                With tathitem.SubItems
                    '线程地址
                    .Add(Hex(SubProc.StartAddress.ToInt64))
                    ' A denied start time writes "null" in its column alone, as in List_process.
                    Try
                        '线程启动时间
                        .Add(SubProc.StartTime.ToShortTimeString() + " 分")
                    Catch ex As Exception
                        .Add("null")
                    End Try
                    '线程优先级别
                    .Add(SubProc.PriorityLevel.ToString)
                    '核心时间
                    .Add(SubProc.PrivilegedProcessorTime.TotalMinutes.ToString)
                    '应用程序时间
                    .Add(SubProc.UserProcessorTime.TotalMinutes.ToString)
                    '总时间
                    .Add(SubProc.TotalProcessorTime.TotalMinutes.ToString)
                    '线程等待原因
                    .Add(SubProc.WaitReason.ToString)

                End With
            Next
        Catch ex As Exception
        End Try
        ThePro.Close()
        Process.LeaveDebugMode()
    End Sub

    '遍历进程
    Public Sub List_process()
        If plvproc Is Nothing Then
            MsgBox("请初始化plistview属性")
            Exit Sub
        End If
        plvproc.Items.Clear()
        plvproc.ListViewItemSorter = Nothing
        Process.EnterDebugMode()

        Try
            ' GetProcesses returns a snapshot; a process that exits during the loop can make later
            ' property reads throw.
            Dim myprocs() As Process = Process.GetProcesses()
            For subins As Integer = 0 To myprocs.Length - 1
                Dim mytemproc As Process = myprocs(subins)
                ' Adds the row with key name plus id (for example "notepad1234"), text as the name
                ' and image index 0.
                Dim lvitem As ListViewItem = plvproc.Items.Add(mytemproc.ProcessName & mytemproc.Id, mytemproc.ProcessName, 0)
                With lvitem.SubItems
                    .Add(mytemproc.Id.ToString)
                    Try
                        ''启动时间
                        .Add(mytemproc.StartTime.ToShortTimeString() + " 分")
                    Catch ex As Exception
                        .Add("null")
                    End Try
                    Try
                        '内存使用
                        .Add(mformat(mytemproc.WorkingSet64))
                    Catch ex As Exception
                        .Add("null")
                    End Try
                    Try
                        '进程优先级
                        .Add(mytemproc.PriorityClass.ToString)
                    Catch ex As Exception
                        .Add("null")
                    End Try

                    ' MainModule can throw for processes this one may not inspect; in that case
                    ' the path column gets "null".
                    Try
                        '文件主模块路径
                        .Add(mytemproc.MainModule.FileName)
                    Catch ex As Exception
                        .Add("null")
                    End Try

                End With
                ' Responding is read outside the per-column Try blocks, so an exception here ends
                ' the whole listing through the outer Catch. Rows not responding are tinted
                ' MistyRose.
                If mytemproc.Responding = False Then
                    lvitem.BackColor = Color.MistyRose
                End If
                ' Each Process object is closed once its row is filled.
                mytemproc.Close()
            Next
        Catch ex As Exception
        End Try
        Process.LeaveDebugMode()
    End Sub
    ''' <summary>
    ''' Turns a byte count into kilobytes with grouped thousands. For example, 1536000 / 1024 = 1500
    ''' gives "1,500 K". The division yields a Double, which the format rounds to a whole number.
    ''' </summary>
    Private Function mformat(ByVal value As Long) As String
        Try
            Return Format(value / 1024, "#,###") + " K"
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns True only if the thread opens, SuspendThread succeeds and the handle closes. Each
    ''' call raises the thread's suspend count by one.
    ''' </summary>
    Public Function Thread_Suspend(ByVal T_ID As Int32) As Boolean

        Try
            Dim hThread As Int32
            Dim count As Int32
            ' Asks only for the suspend/resume right, so the call can succeed where full thread
            ' access would be denied.
            hThread = OpenThread(THREAD_SUSPEND_RESUME, False, T_ID)
            If hThread = 0 Then Return False
            count = SuspendThread(hThread)
            ' In VB &HFFFFFFFF is the Integer -1, matching the API's failure value; the handle is
            ' still closed before returning False.
            If count = &HFFFFFFFF Then CloseHandle(hThread) : Return False
            If Not CloseHandle(hThread) Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Each call lowers the suspend count by one, and the thread runs again only when that count
    ''' reaches zero. A thread suspended twice needs two successful calls.
    ''' </summary>
    Public Function Thread_Resume(ByRef T_ID As Int32) As Boolean

        Try
            Dim hThread As Int32
            Dim count As Int32
            hThread = OpenThread(THREAD_SUSPEND_RESUME, False, T_ID)
            If hThread = 0 Then Return False
            count = ResumeThread(hThread)
            If count = &HFFFFFFFF Then CloseHandle(hThread) : Return False
            If Not CloseHandle(hThread) Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Returns False if the process is gone, access is denied or the priority cannot be set.
    ''' Finally closes the Process object on both paths.
    ''' </summary>
    Public Function set_proc_pri(ByVal proid As Integer, ByVal pri As System.Diagnostics.ProcessPriorityClass) As Boolean
        Process.EnterDebugMode()
        Dim theProc As Process = Nothing
        Try
            theProc = Process.GetProcessById(proid)
            theProc.PriorityClass = pri
            Return True
        Catch ex As Exception
            Return False
        Finally
            If theProc IsNot Nothing Then theProc.Close()
        End Try
    End Function

End Class
