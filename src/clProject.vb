' Wraps Windows shell and registry tasks for the rest of the program: a file's Properties dialog,
' revealing a file in Explorer, opening regedit at a key or saving it as a regedit favourite,
' exporting and importing .reg files, running regsvr32, and deleting a file at the next reboot.
' Deleted registry values are backed up under HKCU\valreno\back as packed length-prefixed strings.
' formtexttoregtype turns such a string into a type_reg, which valreno_delregvalue,
' valreno_backregvalue and list_bybackReg work from. Most methods catch their own exceptions and
' either show a message box or return False or the default value, so callers rarely see an
' exception.
Imports System.Runtime.InteropServices ' 导入DLL的名称空间
Imports System.IO
Imports Microsoft.Win32



Public Class clProject

#Region "API声明"
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Private Const WM_CLOSE = 16
    Private Const SW_SHOWNORMAL = 1   '正常的激活和显示窗体
    ''' <summary>
    ''' ANSI entry point used by showregpath to start regedit. Its return value is not examined
    ''' anywhere in this class.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    '使用 SHELLEXECUTEINFO 结构。
    Declare Function ShellExecuteEx Lib "shell32.dll" Alias "ShellExecuteEx" (ByRef lpExecInfo As SHELLEXECUTEINFO) As Boolean

    ''' <summary>
    ''' Bit flags for MoveFileEx that may be combined with Or. file_delete passes only
    ''' MOVEFILE_DELAY_UNTIL_REBOOT.
    ''' </summary>
    Enum enumdelefile '文件重命名类型(重命名)
        MOVEFILE_REPLACE_EXISTING = 1 '取代现有文件
        MOVEFILE_COPY_ALLOWED = 2  '允许拷贝到磁盘
        ' The following two values not supported on Win95, 98, ME:
        MOVEFILE_DELAY_UNTIL_REBOOT = 4 '延迟到重新启动
        MOVEFILE_WRITE_THROUGH = 8 ' Every move is flushed to disk before returning.
    End Enum

    '删除文件
    Declare Function MoveFileEx Lib "kernel32" Alias "MoveFileExA" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal dwFlags As enumdelefile) As Integer


#End Region '结构说明
    'cbSize  句柄大小   fMask  标志－表示所指向句柄  handle   which = SW_SHOW  opencmd  ShellExecuteEx 函数将替代 ShellExecute。
    'SEE_MASK_NOCLOSEPROCESS = &H40 尽量选取最佳的方式打开程序
    'fMask标志设置为SEE_MASK_INVOKEIDLIST，此标志将弹出文件"属性"对话框

    Public Const SEE_MASK_INVOKEIDLIST = 12 '文件属性
    ''' <summary>
    ''' Show command passed as nShow in filepage.
    ''' </summary>
    Private Const SW_SHOW As Short = 5 '可以以正常方式打开一个窗体

    '句柄结构
    Public Structure SHELLEXECUTEINFO
        ''' <summary>
        ''' Fields follow the order of the native SHELLEXECUTEINFO that ShellExecuteEx reads through
        ''' the ByRef argument. cbSize tells the API which layout it received.
        ''' </summary>
        Public cbSize As Int32
        Public fMask As Int32
        Public hwnd As Int32
        Public lpVerb As String
        Public lpFile As String
        Public lpParameters As String
        Public lpDirectory As String
        Public nShow As Int32
        Public hInstApp As Int32
        Public lpIDList As Int32
        Public lpClass As String
        Public hkeyClass As Int32
        Public dwHotKey As Int32
        Public uhIconMonitor As Int32
        Public hProcess As Int32
    End Structure


    '''  <summary>
    '''   文件属性
    '''  </summary>
    Public Function filepage(ByRef filepro As String) As Boolean
        Try
            Dim sh As SHELLEXECUTEINFO
            ' Len of the structure gives the byte size the API checks before it reads any other
            ' field.
            sh.cbSize = Len(sh)
            sh.fMask = SEE_MASK_INVOKEIDLIST
            ' The Properties sheet is owned by the program's valreno form, so that form must
            ' already have a window handle.
            sh.hwnd = My.Forms.valreno.Handle.ToInt32
            ' The "properties" verb together with SEE_MASK_INVOKEIDLIST asks the shell to open the
            ' file's Properties sheet instead of running the file.
            sh.lpVerb = "properties"
            sh.lpFile = filepro
            sh.nShow = SW_SHOW
            ' The result only says whether the shell accepted the request. If an exception is
            ' thrown, control leaves through the empty Catch and the function returns the Boolean
            ' default, False.
            If ShellExecuteEx(sh) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        End Try
    End Function

    '''  <summary>
    '''   在当前的目录级打开文件的位置
    '''  </summary>
    Public Function showfilepath(ByVal filepath As String) As Boolean
        Try
            ' Explorer's /select switch opens the parent folder with the item highlighted. The
            ' path is quoted so spaces survive, e.g. C:\a b\x.txt becomes /select,"C:\a b\x.txt".
            ' Shell returns the new process id, and 0 here is treated as failure.
            Dim appid As Integer = Shell("EXPLORER.EXE /n ,/select," & """" & filepath & """", AppWinStyle.NormalFocus)
            If appid = 0 Then MsgBox("打开目标文件失败", MsgBoxStyle.Information, "检查你的权限") : Return False
            Return True
        Catch ex As Exception
        End Try
    End Function

    '''  <summary>
    '''   直接打开注册文件的位置
    '''  </summary>
    Public Function showregpath(ByVal regpath As String) As Boolean
        Try

            ' Every running regedit process is killed, so that the regedit started below is a new
            ' instance that opens at the LastKey value written next.
            For Each p As Process In Process.GetProcesses()
                If p.ProcessName = "regedit" Then
                    p.Kill()
                End If
            Next

            ' CreateSubKey opens the key for writing, and creates it when regedit has never been run.
            With Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Applets\Regedit")
                ' LastKey needs the root label shown at the top of regedit's tree, followed by the
                ' full key path. For example, a regpath of HKEY_CURRENT_USER\Software yields that
                ' label, a backslash, then HKEY_CURRENT_USER\Software.
                .SetValue("LastKey", "我的电脑\" & regpath)
                .Close()
            End With
            ' No owner window is passed. True is returned as long as no exception occurred,
            ' whether or not regedit actually started.
            ShellExecute(0&, "open", "regedit.exe", "", "", SW_SHOWNORMAL)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.Source & "请检查你是否有足够的权限")
            Return False
        End Try
    End Function

    '''  <summary>
    '''   把路径添加到收藏夹
    '''  </summary>
    Public Function saveFavorites(ByVal name As String, ByVal regpath As String) As Boolean
        Try
            ' The value name is the label shown in regedit's Favorites menu. Saving the same name
            ' again replaces the old path. The key is created when no favourite was saved before.
            With Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Applets\Regedit\Favorites")
                ' The data uses the same root-label prefix as LastKey, so choosing the favourite
                ' in regedit jumps to regpath.
                .SetValue(name, "我的电脑\" & regpath)
                .Close()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '''  <summary>
    '''   导出注册表（键值）
    '''  </summary>
    Public Sub regSave(ByVal regpath As String, ByVal name As String)
        Try
            ' regedit /E writes the key regpath and its subtree to the file name. Quote characters
            ' are removed from regpath so that it stays one quoted argument. Example: "C:\out.reg"
            ' "HKEY_CURRENT_USER\Software".
            Dim run_path As String = "regedit /E " & """" & name & """" & " " & """" & Replace(regpath, """", "") & """"
            ' Shell does not wait for regedit to finish, so the export file may not exist yet when
            ' this Sub returns.
            Shell(run_path, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '''  <summary>
    '''   导入注册表（键值）
    '''  </summary>
    Public Sub regImports(ByVal regpath As String)
        Try
            ' regpath here is the path of a .reg file. The /s switch merges it without regedit's
            ' confirmation prompt. Shell does not wait, and failures are ignored.
            Dim run_path As String = ("regedit.exe /s " & """" & regpath & """")
            Shell(run_path, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 打开指定文件
    ''' </summary>
    ''' <param name="filepath"></param>
    ''' <remarks></remarks>
    Public Sub runfile(ByVal filepath As String)
        Try
            ' The string is handed to Shell as a whole command line and the window starts without
            ' focus. Any exception, such as a missing file, is ignored.
            Shell(filepath, AppWinStyle.NormalNoFocus)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 运行系统配置
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub runfile_msconfig()
        Try
            Dim msconfig_path As String
            ' The tool is looked up only in the Windows system directory. If it is not there, the
            ' user gets a message instead of an exception.
            msconfig_path = Environment.SystemDirectory & "\msconfig.exe"
            If My.Computer.FileSystem.FileExists(msconfig_path) Then
                runfile(msconfig_path)
            Else
                MsgBox("系统没有安装此程序,你可以通过本软件完成其功能", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 运行系统编辑器
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub runfile_sysedit()
        Try
            Dim sysedit_path As String
            sysedit_path = Environment.SystemDirectory & "\sysedit.exe"
            If My.Computer.FileSystem.FileExists(sysedit_path) Then
                runfile(sysedit_path)
            Else
                MsgBox("系统没有安装此程序,你可以通过本软件完成其功能", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''   保存listview内容到text 分隔为空格
    ''' </summary>
    Public Sub savetextfile(ByVal lv As ListView, ByVal filename As String)
        Dim num As Integer
        Try
            ' FreeFile picks an unused file number. It is closed after the Try, so the file is
            ' released even if writing fails.
            num = FreeFile()
            ' Output mode: the list replaces what an existing file held, as the save dialog asked.
            FileOpen(num, filename, OpenMode.Output)
            For Each lvi As ListViewItem In lv.Items
                For Each lvis As ListViewItem.ListViewSubItem In lvi.SubItems
                    ' Each subitem is trimmed and followed by ten spaces, so columns are separated
                    ' by spaces rather than aligned. For example, subitems "a" and "b" give "a",
                    ' ten spaces, "b", ten spaces, and then the line break.
                    Print(num, lvis.Text.Trim)
                    Print(num, Space(10))
                Next
                ' Print adds no line break of its own, so each ListView row is ended here with
                ' CRLF.
                Print(num, vbCrLf)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        '关闭文件
        FileClose(num)
    End Sub


    ''' <summary>
    ''' 注册注册表
    ''' </summary>
    ''' <param name="fp"></param>
    ''' <remarks></remarks>
    Public Sub module_regedit(ByVal fp As String)
        ' The path is wrapped in quotes so that regsvr32 receives a path with spaces as a single
        ' argument.
        Dim fp_new As String = """" & fp & """"
        Dim appid As Integer
        Try
            ' Choosing Cancel returns before regsvr32 is started or anything is logged.
            If MsgBox("你确定要注册此文件嘛？", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            ' regsvr32 runs asynchronously. appid only shows whether the process started, not
            ' whether the registration itself succeeded.
            appid = Shell("regsvr32 " & fp_new, AppWinStyle.MinimizedFocus)
            If appid = 0 Then
                MsgBox("注册文件失败", MsgBoxStyle.Information, "检查你的权限")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 注销注册表  
    ''' </summary>
    ''' <param name="fp"></param>
    ''' <remarks></remarks>
    Public Sub module_unregedit(ByVal fp As String)
        Dim fp_new As String = """" & fp & """"
        Dim appid As Integer
        Try
            If MsgBox("你确定要注销此文件嘛？" & vbCrLf & "注销文件将会造成不可预料的问题,甚至系统崩溃", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            ' The path is logged before regsvr32 /u runs, so there is a record of it even if
            ' unregistering fails.
            Call module_savetextfile(fp)
            appid = Shell("regsvr32 /u " & fp_new, AppWinStyle.MinimizedFocus)
            If appid = 0 Then
                MsgBox("注销文件失败", MsgBoxStyle.Information, "检查你的权限")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 保存取消注册的信息到本地
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <remarks></remarks>
    Public Sub module_savetextfile(ByVal filename As String)
        Dim num As Integer
        Try
            ' The log sits next to the executable. Append mode creates it on first use and keeps
            ' earlier entries, one path per line.
            Dim temp_filename As String = My.Application.Info.DirectoryPath & "\unregedit.text"
            num = FreeFile()
            FileOpen(num, temp_filename, OpenMode.Append)
            Print(num, filename)
            Print(num, vbCrLf)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        '关闭文件
        FileClose(num)
    End Sub

    ''' <summary>
    ''' One registry value decoded by formtexttoregtype. Only head, path, name and value are filled
    ''' in there. Type and tooltip stay at their defaults.
    ''' </summary>
    Public Structure type_reg
        ''' <summary>
        ''' head is the root key object itself, picked by comparing the root's name text. It stays
        ''' Nothing when no root matches.
        ''' </summary>
        Dim head As Microsoft.Win32.RegistryKey
        Dim path, name As String
        Dim type As Microsoft.Win32.RegistryValueKind
        Dim value As String
        Dim tooltip As String

    End Structure


    ''' <summary>
    ''' 将文本转换为转换类型
    ''' </summary>
    ''' <param name="text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function formtexttoregtype(ByVal text As String) As type_reg
        ' Expected format is four 3-digit decimal lengths (head, path, name, value) followed by
        ' the four strings back to back. For example, "017004003005HKEY_CURRENT_USERSoftfoohello"
        ' gives head HKEY_CURRENT_USER, path Soft, name foo and value hello.
        Dim temp_reg As type_reg
        Try
            ' Val reads leading digits and gives 0 for non-numeric text. If the text is shorter
            ' than 12 characters or a length runs past its end, Substring throws. The empty Catch
            ' then makes the function return a type_reg whose fields are all Nothing.
            Dim headLength As Int16 = Val(text.Substring(0, 3))
            Dim pathLength As Int16 = Val(text.Substring(3, 3))
            Dim nameLength As Int16 = Val(text.Substring(6, 3))
            Dim valueLength As Int16 = Val(text.Substring(9, 3))
            Dim head As String = text.Substring(12, headLength)
            Dim path As String = text.Substring(headLength + 12, pathLength)
            Dim name As String = text.Substring(pathLength + headLength + 12, nameLength)
            Dim value As String = text.Substring(nameLength + pathLength + headLength + 12, valueLength)

            ' RegistryKey.ToString returns the root's name, such as HKEY_LOCAL_MACHINE, so head
            ' must match that text exactly.
            Select Case head
                Case Microsoft.Win32.Registry.ClassesRoot.ToString
                    temp_reg.head = Microsoft.Win32.Registry.ClassesRoot
                Case Microsoft.Win32.Registry.CurrentConfig.ToString
                    temp_reg.head = Microsoft.Win32.Registry.CurrentConfig
                Case Microsoft.Win32.Registry.CurrentUser.ToString
                    temp_reg.head = Microsoft.Win32.Registry.CurrentUser
                Case Microsoft.Win32.Registry.DynData.ToString
                    temp_reg.head = Microsoft.Win32.Registry.DynData
                Case Microsoft.Win32.Registry.LocalMachine.ToString
                    temp_reg.head = Microsoft.Win32.Registry.LocalMachine
                Case Microsoft.Win32.Registry.PerformanceData.ToString
                    temp_reg.head = Microsoft.Win32.Registry.PerformanceData
                Case Microsoft.Win32.Registry.Users.ToString
                    temp_reg.head = Microsoft.Win32.Registry.Users
                Case Else
                    ' After an unknown root the path, name and value are still filled in and
                    ' returned with head left as Nothing. A caller that then uses head raises an
                    ' exception inside its own Try.
                    MsgBox("错误", MsgBoxStyle.Information)
            End Select

            temp_reg.path = path
            temp_reg.name = name
            temp_reg.value = value
            Return temp_reg

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' 删除注册表键值
    ''' </summary>
    ''' <param name="key"></param>
    ''' <remarks></remarks>
    Public Function valreno_delregvalue(ByVal key As type_reg) As Boolean
        ' Expects a type_reg decoded by formtexttoregtype, where path is relative to the head
        ' root.
        Try
            Dim regedt As Microsoft.Win32.RegistryKey
            ' A missing key, a missing value or denied access all end in the same permissions
            ' message, and False.
            regedt = key.head.OpenSubKey(key.path, True)
            regedt.DeleteValue(key.name)
            regedt.Close()
            Return True
        Catch ex As Exception
            MsgBox("删除失败，没有足够的权限")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 保存被删除的键值到local
    ''' </summary>
    ''' <param name="keystr"></param>
    ''' <remarks></remarks>
    Public Sub valreno_saveregvalue(ByVal keystr As String)
        Try
            Dim regmine As Microsoft.Win32.RegistryKey
            ' The backup key is created on first use. The value name is the current time as text,
            ' so two backups in the same second share a name and the later one overwrites the
            ' earlier. keystr is expected in the packed format that formtexttoregtype reads.
            regmine = Registry.CurrentUser.CreateSubKey("valreno\back")
            regmine.SetValue(Now.ToString, keystr)
            regmine.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' 恢复注册表值
    ''' </summary>
    ''' <param name="key"></param>
    ''' <remarks></remarks>
    Public Function valreno_backregvalue(ByVal key As type_reg) As Boolean
        Try
            Dim regedt As Microsoft.Win32.RegistryKey
            ' The value is always written back as a string (REG_SZ), because SetValue infers the
            ' kind from a String argument and type_reg.type is not consulted. A missing key makes
            ' OpenSubKey return Nothing, which ends in the failure message.
            regedt = key.head.OpenSubKey(key.path, True)
            regedt.SetValue(key.name, key.value)
            regedt.Close()
            Return True
        Catch ex As Exception
            MsgBox("恢复失败，项不存在或没有足够的权限")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 将备份的注册内容显示在listview 可用formtexttoregtype 转换为type_reg
    ''' </summary>
    ''' <param name="lv"></param>
    ''' <remarks></remarks>
    Public Sub list_bybackReg(ByVal lv As ListView)
        Try
            With lv
                ' Columns are: deletion time, root, key, value name and data. They match the
                ' backup value name followed by the four decoded fields.
                .Columns.Clear()
                .Columns.Add("删除时间", 100)
                .Columns.Add("根项", 100)
                .Columns.Add("项", 100)
                .Columns.Add("名称", 200)
                .Columns.Add("数据", 200)
            End With
            If lv Is Nothing Then Exit Sub
            lv.Items.Clear()

            Dim regedt As Microsoft.Win32.RegistryKey
            ' Opened read-only. Before any backup exists this returns Nothing, GetValueNames
            ' throws, and the empty Catch leaves the headers with no rows.
            regedt = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("valreno\back", False)
            Dim namesr() As String = regedt.GetValueNames
            For Each name As String In namesr

                Dim lvi As ListViewItem = lv.Items.Add(name)

                Dim data As String = regedt.GetValue(name)

                ' The raw packed string is kept in Tag, because the columns are only for display
                ' and formtexttoregtype can decode the Tag again.
                lvi.Tag = data

                With lvi.SubItems
                    ' If an entry cannot be decoded, head comes back as Nothing. head.ToString
                    ' then throws, and the outer Catch stops the loop after that row's first
                    ' column.
                    Dim backstring As type_reg = formtexttoregtype(data)
                    .Add(backstring.head.ToString)
                    .Add(backstring.path)
                    .Add(backstring.name)
                    .Add(backstring.value)
                End With
            Next
            regedt.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does not delete anything now. It asks Windows to remove the file at the next restart, a
    ''' request that usually needs administrator rights.
    ''' </summary>
    Public Sub file_delete(ByVal sp As String)
        Try
            '目标路径为空时,文件在重新启动后被删除
            Dim ret As Integer = MoveFileEx(sp, vbNullString, enumdelefile.MOVEFILE_DELAY_UNTIL_REBOOT)
            ' MoveFileEx returns zero when the delete-at-reboot request was not recorded. In that
            ' case only a message is shown.
            If ret = 0 Then MsgBox("可能没有足够的权限,删除并没有成功")
        Catch ex As Exception
        End Try

    End Sub

End Class
