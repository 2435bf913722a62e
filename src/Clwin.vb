Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' The 窗口 tab: lists top-level windows into a ListView and moves, shows, hides, closes them or
''' ends their process through user32 and kernel32. Rows: 0 title, 1 handle, 2 class, 3 program
''' path, 4 process ID; Tag holds the handle.
''' </summary>
Public Class Clwin

#Region "API声明"
    ''' <summary>
    ''' EnumWindows calls this once per top-level window, passing the window handle as an Integer
    ''' and the lParam given to EnumWindows unchanged; returning True asks for the next window.
    ''' </summary>
    Private Delegate Function EnumWindowsProc(ByVal hwnd As Integer, ByVal lParam As Integer) As Boolean
    Private Declare Function EnumWindows Lib "user32" (ByVal lpEnumFunc As EnumWindowsProc, ByVal lParam As Integer) As Boolean
    Private Declare Function IsWindowVisible Lib "user32" (ByVal hwnd As Integer) As Boolean
    Private Declare Function IsWindow Lib "user32" (ByVal hwnd As Integer) As Boolean
    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
    Private Declare Unicode Function GetWindowText Lib "user32" Alias "GetWindowTextW" (ByVal hwnd As Integer, ByVal lpString As StringBuilder, ByVal cch As Integer) As Integer
    Private Declare Unicode Function GetClassName Lib "user32" Alias "GetClassNameW" (ByVal hwnd As Integer, ByVal lpClassName As StringBuilder, ByVal nMaxCount As Integer) As Integer
    Private Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hwnd As Integer, ByRef lpdwProcessId As Integer) As Integer
    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Boolean
    Private Declare Function GetWindowPlacement Lib "user32" (ByVal hwnd As Integer, ByRef lpwndpl As WINDOWPLACEMENT) As Boolean
    Private Declare Function SetWindowPlacement Lib "user32" (ByVal hwnd As Integer, ByRef lpwndpl As WINDOWPLACEMENT) As Boolean
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Boolean, ByVal dwProcessId As Integer) As Integer
    Private Declare Function TerminateProcess Lib "kernel32" (ByVal hProcess As Integer, ByVal uExitCode As Integer) As Boolean
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Boolean

    ''' <summary>
    ''' GetWindow with this command returns the owner window, or 0 when there is none, so
    ''' listmainwin keeps only windows that return 0.
    ''' </summary>
    Private Const GW_OWNER As Integer = 4
    ''' <summary>
    ''' SetWindowPosmenu passes both SWP_NOSIZE and SWP_NOMOVE, so the zero position and size are
    ''' ignored and only the z-order changes.
    ''' </summary>
    Private Const SWP_NOSIZE As Integer = &H1
    Private Const SWP_NOMOVE As Integer = &H2
    Private Const WM_CLOSE As Integer = &H10
    Private Const PROCESS_TERMINATE As Integer = &H1

    ''' <summary>
    ''' Sequential layout keeps the fields in declared order, so Marshal.SizeOf gives the byte count
    ''' that is written into length.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure WINDOWPLACEMENT
        Public length As Integer
        Public flags As Integer
        Public showCmd As Integer
        Public ptMinPosition As Point
        Public ptMaxPosition As Point
        Public rcNormalPosition As Rectangle
    End Structure
#End Region

    ''' <summary>
    ''' These values go to SetWindowPos as hWndInsertAfter: -1 lifts the window above all
    ''' non-topmost windows, and -2 takes that state away again.
    ''' </summary>
    Public Enum enumwindpose
        HWND_TOP = 0
        HWND_BOTTOM = 1
        HWND_TOPMOST = -1
        HWND_NOTOPMOST = -2
    End Enum

    ''' <summary>
    ''' These values are written into WINDOWPLACEMENT.showCmd by SetWindowPlacementmenu.
    ''' </summary>
    Public Enum enumplacement
        SW_HIDE = 0
        SW_NORMAL = 1
        SW_MAXIMIZE = 3
        SW_SHOW = 5
        SW_MINIMIZE = 6
        SW_MAX = 10
    End Enum

    Public listview As ListView
    ''' <summary>
    ''' toplevel and addhandle share this list. Each toplevel call clears and refills the same
    ''' instance, so a caller must finish looping over it before toplevel is called again.
    ''' </summary>
    Private hwnds As New List(Of Integer)

    ''' <summary>
    ''' Always returning True means the enumeration is never cut short, so every top-level window is
    ''' collected, including hidden and untitled ones.
    ''' </summary>
    Private Function addhandle(ByVal hwnd As Integer, ByVal lParam As Integer) As Boolean
        hwnds.Add(hwnd)
        Return True
    End Function

    Private Function toplevel() As List(Of Integer)
        hwnds.Clear()
        ' EnumWindows runs the callback synchronously and returns only after the last window, so
        ' the list is complete when it is returned.
        EnumWindows(AddressOf addhandle, 0)
        Return hwnds
    End Function

    Private Sub initview()
        listview.Items.Clear()
        With listview.Columns
            .Clear()
            .Add("窗口标题", 200)
            .Add("句柄", 70, HorizontalAlignment.Right)
            .Add("类名", 120)
            .Add("程序路径", 300)
            .Add("进程ID", 60, HorizontalAlignment.Right)
        End With
    End Sub

    Private Sub additem(ByVal hwnd As Integer)
        ' Both buffers hold 256 characters, and Capacity is passed as the limit, so a longer title
        ' or class name comes back cut short.
        Dim title As New StringBuilder(256)
        Dim cls As New StringBuilder(256)
        GetWindowText(hwnd, title, title.Capacity)
        GetClassName(hwnd, cls, cls.Capacity)
        Dim pid As Integer
        ' The process ID is written into pid through the ByRef argument.
        GetWindowThreadProcessId(hwnd, pid)
        Dim fp As String = ""
        ' MainModule throws for processes this program cannot open. The empty catch leaves the
        ' path column blank for such rows, so the row is still added.
        Try
            fp = Process.GetProcessById(pid).MainModule.FileName
        Catch ex As Exception
        End Try
        Dim li As ListViewItem = listview.Items.Add(title.ToString)
        li.SubItems.Add(hwnd.ToString)
        li.SubItems.Add(cls.ToString)
        li.SubItems.Add(fp)
        li.SubItems.Add(pid.ToString)
        ' Tag keeps the handle as a number, so callers do not have to parse it back from column 1.
        li.Tag = hwnd
        ' In List_ActiveAllWindows kind 3, the gray text is what tells hidden windows apart from
        ' visible ones.
        If Not IsWindowVisible(hwnd) Then li.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' The main windows: visible, titled, owned by no other window.
    ''' </summary>
    Public Sub listmainwin()
        initview()
        For Each hwnd As Integer In toplevel()
            Dim title As New StringBuilder(256)
            ' AndAlso means GetWindowText runs only for visible windows that have no owner. A
            ' result above 0 means the title is not empty; this buffer is discarded, and additem
            ' reads the title again.
            If IsWindowVisible(hwnd) AndAlso GetWindow(hwnd, GW_OWNER) = 0 AndAlso GetWindowText(hwnd, title, title.Capacity) > 0 Then additem(hwnd)
        Next
    End Sub

    ''' <summary>
    ''' 1 the visible windows, 2 the hidden ones, 3 all.
    ''' </summary>
    Public Sub List_ActiveAllWindows(ByVal kind As Integer)
        initview()
        For Each hwnd As Integer In toplevel()
            Dim visible As Boolean = IsWindowVisible(hwnd)
            ' For example, with kind 2 a visible window gives False Or False Or (True And False),
            ' so it is skipped. Any kind other than 1 to 3 leaves the view cleared and empty.
            If kind = 3 Or (kind = 1 And visible) Or (kind = 2 And Not visible) Then additem(hwnd)
        Next
    End Sub

    Public Function SetWindowPosmenu(ByVal hwnd As Integer, ByVal pos As enumwindpose) As Boolean
        Return SetWindowPos(hwnd, pos, 0, 0, 0, 0, SWP_NOMOVE Or SWP_NOSIZE)
    End Function

    Public Function SetWindowPlacementmenu(ByVal hwnd As Integer, ByVal placement As enumplacement) As Boolean
        Dim wp As New WINDOWPLACEMENT
        ' length must hold the structure size before GetWindowPlacement is called.
        wp.length = Marshal.SizeOf(wp)
        ' The current placement is read first, so the stored positions are written back unchanged
        ' and only showCmd differs.
        If Not GetWindowPlacement(hwnd, wp) Then Return False
        wp.showCmd = placement
        Return SetWindowPlacement(hwnd, wp)
    End Function

    ''' <summary>
    ''' Asks the window to close; True when it is gone.
    ''' </summary>
    Public Function sendmessagetoclosewindow(ByVal hwnd As Integer) As Boolean
        ' SendMessage returns only after the window has handled WM_CLOSE. A window that asks for
        ' confirmation or ignores the message still exists afterwards, so the result is False.
        SendMessage(hwnd, WM_CLOSE, 0, 0)
        Return Not IsWindow(hwnd)
    End Function

    ''' <summary>
    ''' Ends the process that owns the window.
    ''' </summary>
    Public Function killprocess(ByVal hwnd As Integer) As Boolean
        Dim pid As Integer
        GetWindowThreadProcessId(hwnd, pid)
        ' Only the terminate right is requested. OpenProcess returns 0 when that right is refused.
        Dim hp As Integer = OpenProcess(PROCESS_TERMINATE, False, pid)
        If hp = 0 Then Return False
        ' The handle is closed whether or not TerminateProcess succeeds, and the process exits
        ' with code 0.
        Dim ok As Boolean = TerminateProcess(hp, 0)
        CloseHandle(hp)
        Return ok
    End Function

End Class
