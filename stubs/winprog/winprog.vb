' Stand-in for the Windows programs that the program starts by name (explorer, regedit, regsvr32,
' shutdown, the archiver, the desktop's opener). These machines lack them; this console program is
' copied under each of those names and only appends one line per call to winprog.log in the temp
' folder: the name it was started as and its arguments. It does nothing else.
Imports System.IO

Module winprog

    Sub Main(ByVal args() As String)
        Dim name As String = Path.GetFileName(Environment.GetCommandLineArgs()(0))
        File.AppendAllText(Path.Combine(Path.GetTempPath(), "winprog.log"), name & " " & String.Join(" ", args) & vbLf)
    End Sub

End Module
