Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Seeds the tests' own registry (HOME and MONO_REGISTRY_PATH point Mono at a folder of the run)
''' and opens the main window as the program builds it.
''' </summary>
Public Module Seed

    ''' <summary>
    ''' Run key and Image File Execution Options path shared by the test classes.
    ''' </summary>
    Public Const RUNKEY As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    Public Const IFEO As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options"

    Public Sub Value(ByVal root As RegistryKey, ByVal key As String, ByVal name As String, ByVal data As Object)
        ' CreateSubKey creates any missing keys along the path, so seeding works on an empty
        ' registry.
        Using rk As RegistryKey = root.CreateSubKey(key)
            rk.SetValue(name, data)
        End Using
    End Sub

    Public Function Read(ByVal root As RegistryKey, ByVal key As String, ByVal name As String) As Object
        Using rk As RegistryKey = root.OpenSubKey(key)
            ' Nothing is returned both for a missing key and, through GetValue, for a missing
            ' value.
            If rk Is Nothing Then Return Nothing
            Return rk.GetValue(name)
        End Using
    End Function

    Public Function Main() As Global.valreno.valreno
        Dim f As New Global.valreno.valreno
        f.Show()
        ' Processes pending window messages, so the form's show-time handling runs before the
        ' caller clicks anything.
        Application.DoEvents()
        Return f
    End Function

    Public Function Row(ByVal lv As ListView, ByVal text As String) As ListViewItem
        Dim item As ListViewItem = lv.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.Text = text)
        ' Focusing the found row is a side effect that callers rely on to aim menu commands at it.
        If item IsNot Nothing Then item.Focused = True
        Return item
    End Function

    Public Function Temp() As String
        ' A new uniquely named folder on each call, so tests never share files.
        Dim d As String = IO.Path.Combine(IO.Path.GetTempPath(), "valreno-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

End Module
