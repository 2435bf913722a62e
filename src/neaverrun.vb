Imports Microsoft.Win32
Imports System.Configuration
Imports System.Data.SqlClient

Namespace Global.ExeNeaverRun

    ''' <summary>
    ''' Blocks programs from running through Windows' Image File Execution Options: a subkey named
    ''' after the program with a debugger value that does not exist, so Windows cannot start it. The
    ''' show value marks the program's own blocks, which CLautorun.list_byav(lv, True) leaves out.
    ''' </summary>
    Public Class neaverrun

        Private Const IFEO As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options"
        Private Const STOPDEBUGGER As String = "neaverrun.exe"

        Public Sub addstopexerun(ByVal name As String)
            Dim rk As RegistryKey = Registry.LocalMachine.CreateSubKey(IFEO & "\" & name)
            rk.SetValue("debugger", STOPDEBUGGER)
            rk.SetValue("show", "valreno")
            rk.Close()
        End Sub

        ''' <summary>
        ''' The names of the programs blocked here (subkeys with both a debugger and a show value).
        ''' </summary>
        Public Function getstopexe() As ArrayList
            Dim names As New ArrayList
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(IFEO)
            If rk Is Nothing Then Return names
            For Each s As String In rk.GetSubKeyNames
                Dim rk_sub As RegistryKey = rk.OpenSubKey(s)
                If rk_sub Is Nothing Then Continue For
                If rk_sub.GetValue("debugger") IsNot Nothing And rk_sub.GetValue("show") IsNot Nothing Then names.Add(s)
                rk_sub.Close()
            Next
            rk.Close()
            Return names
        End Function

        ''' <summary>
        ''' Lifts a block: the two values go, and the subkey too when nothing else is left in it.
        ''' </summary>
        Public Sub delstopexerun(ByVal name As String)
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(IFEO & "\" & name, True)
            If rk Is Nothing Then Return
            rk.DeleteValue("debugger", False)
            rk.DeleteValue("show", False)
            Dim empty As Boolean = rk.ValueCount = 0 And rk.SubKeyCount = 0
            rk.Close()
            If empty Then Registry.LocalMachine.DeleteSubKey(IFEO & "\" & name, False)
        End Sub

        ''' <summary>
        ''' Rows of (program name, number of computers that block it) from the shared database named by
        ''' the neaverrun connection string. Closing the reader closes the connection.
        ''' </summary>
        Public Function getweb() As SqlDataReader
            Dim cn As New SqlConnection(ConfigurationManager.ConnectionStrings("neaverrun").ConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand("SELECT exename, COUNT(DISTINCT computer) FROM stopexe GROUP BY exename ORDER BY COUNT(DISTINCT computer) DESC, exename", cn)
            Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
        End Function

    End Class

End Namespace
