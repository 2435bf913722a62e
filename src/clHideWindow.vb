' Registers one system-wide hotkey for a window through user32 and releases it again. NewHotKey
' makes a fresh global atom from a new GUID string and uses it as the hotkey id. It also keeps the
' window handle, combines the requested modifier flags and registers the key. Once registered, the
' window receives WM_HOTKEY messages carrying that id. DisposeHotkey undoes both steps with the
' stored handle and id, so it must follow NewHotKey, and ReSetHotKey runs the two in that order.
Imports System.Runtime.InteropServices

Public Class clHideWindow
    Public Declare Auto Function RegisterHotKey Lib "user32" (ByVal hWnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As hkModifiers, ByVal vk As Integer) As Boolean
    Public Declare Auto Function UnregisterHotKey Lib "user32" (ByVal hWnd As IntPtr, ByVal id As Integer) As Integer
    Public Declare Auto Function GlobalAddAtom Lib "kernel32" (ByVal lpString As String) As Integer
    Public Declare Auto Function GlobalDeleteAtom Lib "kernel32" (ByVal nAtom As Integer) As Integer
    '组合键，其中#define MOD_WIN      0x0008 ，可自行添加
    <FlagsAttribute()> _
    Public Enum hkModifiers As Integer
        MOD_ALT = &H1
        MOD_SHIFT = &H4
        MOD_CONTROL = &H2
        MOD_WIN = &H8
    End Enum
    '热键触发消息WM_HOTKEY
    Public Const WM_HOTKEY As Integer = &H312
    '热键ID
    Public m_HotKeyID As Integer
    '热键字符串
    Private atom_String As String
    '热键所附着的窗体句柄
    Private handle As Integer
    ''' <summary>
    ''' 注册热键
    ''' </summary>
    ''' <param name="hwnd">热键所附着的窗体句柄</param>
    ''' <param name="Key">需要注册的热键对应的键值，可见Keys枚举变量</param>
    ''' <param name="ALT">是否加ALT组合</param>
    ''' <param name="CTRL">是否加CTRL组合</param>
    ''' <param name="SHIFT">是否加SHIFT组合</param>
    ''' <param name="WINKEY">是否加WINDOWS键</param>
    ''' <remarks></remarks>
    Public Sub NewHotKey(ByVal hwnd As IntPtr, ByVal Key As Integer, Optional ByVal ALT As Boolean = False, Optional ByVal CTRL As Boolean = False, Optional ByVal SHIFT As Boolean = False, Optional ByVal WINKEY As Boolean = False)
        Dim hotKeyGuid As Guid
        hotKeyGuid = Guid.NewGuid
        ' A new GUID string is a new atom name, so every call gets a fresh id, which is kept for
        ' unregistering and for matching WM_HOTKEY messages.
        m_HotKeyID = GlobalAddAtom(hotKeyGuid.ToString)
        Me.handle = hwnd
        Dim md As hkModifiers
        ' md starts at zero, so plain assignment for ALT equals Or; ALT with CTRL gives &H1 Or &H2
        ' = &H3.
        If ALT Then md = hkModifiers.MOD_ALT
        If CTRL Then md = md Or hkModifiers.MOD_CONTROL
        If SHIFT Then md = md Or hkModifiers.MOD_SHIFT
        If WINKEY Then md = md Or hkModifiers.MOD_WIN
        RegisterHotKey(hwnd, m_HotKeyID, md, Key)
    End Sub
    ''' <summary>
    ''' 注销热键
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DisposeHotkey()
        UnregisterHotKey(Me.handle, m_HotKeyID)
        GlobalDeleteAtom(m_HotKeyID)
    End Sub
    ''' <summary>
    ''' 重置热键
    ''' </summary>
    ''' <param name="hwnd">热键所依附的窗体句柄</param>
    ''' <param name="Key">需要注册的热键对应的键值，可见Keys枚举变量</param>
    ''' <param name="ALT">是否加ALT组合</param>
    ''' <param name="CTRL">是否加CTRL组合</param>
    ''' <param name="SHIFT">是否加SHIFT组合</param>
    ''' <param name="WINKEY">是否加WINDOWS键</param>
    ''' <remarks></remarks>
    Public Sub ReSetHotKey(ByVal hwnd As IntPtr, ByVal Key As Integer, Optional ByVal ALT As Boolean = False, Optional ByVal CTRL As Boolean = False, Optional ByVal SHIFT As Boolean = False, Optional ByVal WINKEY As Boolean = False)
        ' Unregisters with the old handle and id before registering again, so the old atom is
        ' deleted and m_HotKeyID is replaced.
        DisposeHotkey()
        NewHotKey(hwnd, Key, ALT, CTRL, SHIFT, WINKEY)
    End Sub
End Class
