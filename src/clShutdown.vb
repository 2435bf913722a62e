Imports System.Runtime.InteropServices

''' <summary>
''' The 关机 menu: shuts down, restarts or logs off through ExitWindowsEx, or at once through
''' ntdll's NtShutdownSystem, each after taking the shutdown privilege.
''' </summary>
Public Class clShutdown

#Region "API声明"
    ''' <summary>
    ''' Pack 4 places Luid right after PrivilegeCount, at offset 4, rather than padding it to 8. The
    ''' structure is then 16 bytes for one privilege entry.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)> _
    Private Structure TOKEN_PRIVILEGES
        Public PrivilegeCount As Integer
        ''' <summary>
        ''' One Long holds both 32-bit halves of the LUID that LookupPrivilegeValue writes.
        ''' </summary>
        Public Luid As Long
        Public Attributes As Integer
    End Structure

    Private Declare Function GetCurrentProcess Lib "kernel32" () As IntPtr
    Private Declare Function OpenProcessToken Lib "advapi32" (ByVal ProcessHandle As IntPtr, ByVal DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
    Private Declare Auto Function LookupPrivilegeValue Lib "advapi32" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As Long) As Boolean
    Private Declare Function AdjustTokenPrivileges Lib "advapi32" (ByVal TokenHandle As IntPtr, ByVal DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByVal PreviousState As IntPtr, ByVal ReturnLength As IntPtr) As Boolean
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As IntPtr) As Boolean
    Private Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReason As Integer) As Boolean
    Private Declare Function RtlAdjustPrivilege Lib "ntdll" (ByVal Privilege As Integer, ByVal Enable As Boolean, ByVal CurrentThread As Boolean, ByRef Enabled As Boolean) As Integer
    Private Declare Function NtShutdownSystem Lib "ntdll" (ByVal Action As Integer) As Integer

    Private Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
    Private Const TOKEN_QUERY As Integer = &H8
    Private Const SE_PRIVILEGE_ENABLED As Integer = &H2
    Private Const SE_SHUTDOWN_NAME As String = "SeShutdownPrivilege"
    Private Const SE_SHUTDOWN_PRIVILEGE As Integer = 19
#End Region

    ''' <summary>
    ''' These are bit flags, so they can be combined with Or; for example, EWX_REBOOT Or EWX_FORCE
    ''' is 6.
    ''' </summary>
    Public Enum EnumExitwindowsFlags
        EWX_LOGOFF = 0
        EWX_SHUTDOWN = 1
        EWX_REBOOT = 2
        EWX_FORCE = 4
        EWX_POWEROFF = 8
    End Enum

    Public Enum EnumNtShutdownSystem
        NOREBOOT = 0
        RESTART = 1
        POWEROFF = 2
    End Enum

    Public Function simshutdown(ByVal flag As EnumExitwindowsFlags) As Boolean
        Dim token As IntPtr
        ' TOKEN_ADJUST_PRIVILEGES is the right that AdjustTokenPrivileges needs on the token.
        If Not OpenProcessToken(GetCurrentProcess(), TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, token) Then Return False
        Dim tp As New TOKEN_PRIVILEGES
        tp.PrivilegeCount = 1
        tp.Attributes = SE_PRIVILEGE_ENABLED
        ' The results of the lookup and the adjustment are not checked. If the privilege is not
        ' enabled, a shutdown or reboot request fails and ExitWindowsEx returns False.
        LookupPrivilegeValue(Nothing, SE_SHUTDOWN_NAME, tp.Luid)
        ' With a zero buffer length and no previous-state buffer, the old setting is not saved, so
        ' the privilege stays enabled for the process.
        AdjustTokenPrivileges(token, False, tp, 0, IntPtr.Zero, IntPtr.Zero)
        CloseHandle(token)
        Return ExitWindowsEx(flag, 0)
    End Function

    Public Function TurboShutdown(ByVal action As EnumNtShutdownSystem) As Boolean
        Dim enabled As Boolean
        ' Passing False for CurrentThread adjusts the process token rather than a thread token.
        ' enabled receives the earlier setting and is not used.
        RtlAdjustPrivilege(SE_SHUTDOWN_PRIVILEGE, True, False, enabled)
        ' NtShutdownSystem returns an NTSTATUS code, in which 0 means success.
        Return NtShutdownSystem(action) = 0
    End Function

End Class
