' Reads the registry locations that start programs at logon and fills a caller's ListView with one
' group per key opened and checked items for the entries found. The constructor fills fixed tables
' of root key and path. Each public list method reads one table or one single entry and opens its
' keys read-only. Each item gets three sub-items: the command or file path, the file's description
' and its company. Every item's Tag packs root, path, value name and data behind four three-digit
' lengths made by mformat. The list methods share only these tables, so they can be called in any
' order.
Imports Microsoft.Win32

Public Class CLautorun
    Implements IDisposable

#Region "私有"
    ''' <summary>
    ''' One registry location: a root key and a subkey path, plus the value name to read for entries
    ''' that name a single value; the constructor sets only head, path and name.
    ''' </summary>
    Private Structure type_reg
        Dim head As RegistryKey
        Dim path As String
        Dim name As String
        Dim type As RegistryValueKind
        Dim value As String
        Dim tooltip As String
    End Structure

    ''' <summary>
    ''' Array bounds are upper indexes, so these hold 9, 7 and 3 slots, and the constructor fills
    ''' every one; a slot left empty would have a Nothing head, and OpenSubKey on it would throw and
    ''' end that listing at its catch.
    ''' </summary>
    Private key_name(8) As type_reg
    Private key_value(6) As type_reg
    Private key_classid(2) As type_reg
    Private key_subclass As type_reg        '强制声明强制加载的子类
    Private key_valueclass As type_reg
    Private key_av As type_reg

    Private disposed As Boolean = False   '标示是否已调用过Dispose方法


    ''' <summary>
    ''' key_name entries are whole keys in which every value is one entry, key_value entries add the
    ''' single value name to read, and key_classid keys hold values named by class ids.
    ''' </summary>
    Public Sub New()
        With Me
            Dim key_index As Integer = 0
            ''name索引
            key_name(key_index).head = Registry.LocalMachine                            '启动启动项
            key_name(key_index).path = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"

            key_index += 1
            key_name(key_index).head = Registry.LocalMachine                                '一次性启动启动项
            key_name(key_index).path = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx"

            ' Slot 3 is set before slot 2, but the list methods walk the array by index, so groups
            ' still appear in slot order, not in the order written here.
            key_index = 3
            key_name(key_index).head = Registry.LocalMachine                                '策略启动项
            key_name(key_index).path = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run"

            key_index = 2
            key_name(key_index).head = Registry.LocalMachine                                '一次性启动项
            key_name(key_index).path = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"

            key_index = 4
            key_name(key_index).head = Registry.CurrentUser                             '当前启动项
            key_name(key_index).path = "Software\Microsoft\Windows\CurrentVersion\Run"

            key_index += 1
            key_name(key_index).head = Registry.CurrentUser                                 '一次性启动项
            key_name(key_index).path = "Software\Microsoft\Windows\CurrentVersion\RunOnce"

            key_index += 1
            key_name(key_index).head = Registry.CurrentUser                             '策略启动项
            key_name(key_index).path = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run"

            key_index += 1
            key_name(key_index).head = Registry.CurrentUser                     '此值删除了 "Shell="Explorer.exe" 后，是用户登陆后，运行的第一个程序，一般不会被病毒感染，  
            key_name(key_index).path = "Software\Microsoft\Windows NT\CurrentVersion\Windows\Run"
            key_index += 1
            ' This fills the last of key_name's nine slots; adding another path needs a larger
            ' bound in the declaration.
            key_name(key_index).head = Registry.LocalMachine
            key_name(key_index).path = "SOFTWARE\Microsoft\Internet Explorer\Toolbar\AutorunsDisabled"

            ''value索引
            key_index = 0
            key_value(key_index).head = Registry.LocalMachine
            key_value(key_index).path = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
            key_value(key_index).name = "Userinit"

            key_index += 1
            key_value(key_index).head = Registry.LocalMachine
            key_value(key_index).path = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
            key_value(key_index).name = "Shell"

            key_index += 1
            key_value(key_index).head = Registry.LocalMachine
            key_value(key_index).path = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
            key_value(key_index).name = "Shell"

            key_index += 1
            key_value(key_index).head = Registry.CurrentUser
            key_value(key_index).path = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
            key_value(key_index).name = "Shell"

            key_index += 1
            key_value(key_index).head = Registry.CurrentUser
            key_value(key_index).path = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
            key_value(key_index).name = "Shell"

            key_index += 1
            key_value(key_index).head = Registry.CurrentUser
            key_value(key_index).path = "Software\Microsoft\Windows NT\CurrentVersion\Windows"
            key_value(key_index).name = "Load"

            key_index += 1
            key_value(key_index).head = Registry.LocalMachine           '启动时，加载的动态连接库，也可以作为从启动项，进行监听
            key_value(key_index).path = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Windows"
            key_value(key_index).name = "AppInit_DLLs"

            ''classid索引
            key_index = 0
            key_classid(key_index).head = Registry.LocalMachine
            key_classid(key_index).path = "Software\Microsoft\Windows\CurrentVersion\Shell Extensions\Approved"

            key_index += 1
            key_classid(key_index).head = Registry.LocalMachine
            key_classid(key_index).path = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\SharedTaskScheduler"

            key_index += 1
            key_classid(key_index).head = Registry.LocalMachine
            key_classid(key_index).path = "Software\Microsoft\Windows\CurrentVersion\Explorer\ShellExecuteHooks"

            ''StartUp强制加载的类
            key_subclass.head = Registry.LocalMachine
            ' Each subkey under this path is one component; list_bysubclassid reads that subkey's
            ' stubpath and default values rather than values of this key.
            key_subclass.path = "SOFTWARE\Microsoft\Active Setup\Installed Components"

            '系统加载服务
            key_valueclass.head = Registry.LocalMachine
            ' Value data under this key is a class id, which list_byvalueclass resolves through
            ' the class registration to a file.
            key_valueclass.path = "SOFTWARE\Microsoft\Windows\CurrentVersion\ShellServiceObjectDelayLoad"


            '劫持项
            key_av.head = Registry.LocalMachine
            ' Each subkey here is named for an executable; list_byav reports those that carry a
            ' debugger value.
            key_av.path = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options"

        End With
    End Sub

    ''' <summary>
    ''' Adds a group for each key_name key that opens, keyed and titled by the key's full name, and
    ''' an item with image index 1 for each value whose data is not Nothing. A key that fails to
    ''' open is skipped, but any exception shows a message box and ends the whole walk, keeping the
    ''' items added so far.
    ''' </summary>
    Public Sub list_bykeys(ByVal lv As ListView)
        If lv Is Nothing Then Return
        Dim li As New ListViewItem
        Dim lg As New ListViewGroup
        Try
            For Each t As type_reg In key_name
                Dim rk As RegistryKey = t.head.OpenSubKey(t.path, RegistryKeyPermissionCheck.Default, Security.AccessControl.RegistryRights.ExecuteKey)
                If rk IsNot Nothing Then
                    lg = lv.Groups.Add(rk.ToString, rk.ToString)
                    For Each s As String In rk.GetValueNames()
                        ' GetValue returns an Object that is converted to String here, so data of
                        ' a type that cannot become a String throws and ends the walk at the
                        ' catch.
                        Dim value As String = rk.GetValue(s)
                        If value Is Nothing Then Continue For
                        li = lv.Items.Add(s, 1)
                        li.Checked = True
                        ' The Tag is a length-prefixed record: four three-digit lengths, then the
                        ' four strings joined with no separator, so a reader splits it by those
                        ' lengths. For HKEY_CURRENT_USER (17), its Run path (45), value name Foo
                        ' (3) and data C:\a.exe (8), it reads
                        ' 017045003008HKEY_CURRENT_USERSoftware\Microsoft\Windows\CurrentVersion\RunFooC:\a.exe.
                        li.Tag = Me.mformat(Len(t.head.ToString())) + Me.mformat(Len(t.path)) + Me.mformat(Len(s)) + Me.mformat(Len(value)) + t.head.ToString + t.path + s + value
                        With li.SubItems
                            .Add(value)
                            ' Sub-items go in the order command, description, company, the same
                            ' three columns every list method adds.
                            .Add(Me.file_info(value))
                            .Add(Me.file_company(value))
                        End With
                        ' Adding the item to the group after it is in lv.Items places it under
                        ' that key's header.
                        lg.Items.Add(li)
                    Next
                    rk.Close()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads one named value from each key_value key and adds it with image index 2. The group is
    ''' added as soon as the key opens, before the value is read, so a key without that value still
    ''' shows an empty header.
    ''' </summary>
    Public Sub list_byvalue(ByVal lv As ListView)
        If lv Is Nothing Then Return
        Dim li As ListViewItem
        Dim lg As ListViewGroup
        Try
            For Each t As type_reg In key_value
                Dim rk As RegistryKey = t.head.OpenSubKey(t.path, RegistryKeyPermissionCheck.Default, Security.AccessControl.RegistryRights.ExecuteKey)
                If rk IsNot Nothing Then
                    lg = lv.Groups.Add(rk.ToString, rk.ToString)
                    Dim s As String = rk.GetValue(t.name)
                    ' The key is closed before the value is checked, so the Continue For below
                    ' cannot leave it open.
                    rk.Close()
                    ' Comparing a String with Nothing by = treats Nothing and the empty string
                    ' alike, so a missing value and an empty one are both skipped.
                    If s = Nothing Then Continue For
                    li = lv.Items.Add(t.name, 2)
                    li.Checked = True
                    li.Tag = Me.mformat(Len(t.head.ToString())) + Me.mformat(Len(t.path)) + Me.mformat(Len(t.name)) + Me.mformat(Len(s)) + t.head.ToString + t.path + t.name + s
                    With li.SubItems
                        .Add(s)
                        .Add(Me.file_info(s))
                        .Add(Me.file_company(s))
                    End With
                    lg.Items.Add(li)
                End If

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each value in a key_classid key is named by a class id and holds a display name. The id is
    ''' looked up under HKEY_CLASSES_ROOT\CLSID\&lt;id&gt;\InProcServer32, whose default value is
    ''' the server file. Entries with no such registration are skipped, and the rest are shown by
    ''' display name with image index 3.
    ''' </summary>
    Public Sub list_byclassid(ByVal lv As ListView)
        If lv Is Nothing Then Return
        Try
            For Each t As type_reg In key_classid                                               '遍历classid
                Dim rk As RegistryKey = t.head.OpenSubKey(t.path, RegistryKeyPermissionCheck.Default, Security.AccessControl.RegistryRights.ExecuteKey)        '打开classid key，获取GUID
                Dim rk2 As RegistryKey                                                              '打开inprocserve32 key，获取DLLNAME
                If rk Is Nothing Then Continue For
                Dim lg As ListViewGroup = lv.Groups.Add(rk.ToString, rk.ToString)
                For Each guid As String In rk.GetValueNames()                                   '遍历classno，获取所有GUID
                    Dim DLLName As String = rk.GetValue(guid)
                    rk2 = Registry.ClassesRoot.OpenSubKey("CLSID\" + guid + "\InProcServer32")
                    If rk2 Is Nothing Then Continue For
                    Dim li As ListViewItem = lv.Items.Add(DLLName, 3)
                    li.Checked = True
                    ' GetValue with an empty name reads the key's default value.
                    Dim FileName As String = rk2.GetValue("")
                    rk2.Close()
                    li.Tag = Me.mformat(Len(t.head.ToString())) + Me.mformat(Len(t.path)) + Me.mformat(Len(guid)) + Me.mformat(Len(DLLName)) + t.head.ToString + t.path + guid + DLLName
                    Dim fileinfo As String
                    Dim filecompany As String
                    With li.SubItems
                        ' The raw default value can carry quotes or arguments; this trims it to a
                        ' path and places a name with no drive in the system directory.
                        FileName = Me.getpathfromstring(FileName)
                        .Add(FileName)      '添加文件路径
                        fileinfo = Me.file_info(FileName)
                        filecompany = Me.file_company(FileName)
                        .Add(fileinfo)
                        .Add(filecompany)
                    End With
                    lg.Items.Add(li)
                Next
                rk.Close()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Lists components whose subkey has both a non-empty default value and a non-empty stubpath,
    ''' showing each by its default value. Exceptions are swallowed with no message, so a failure
    ''' just ends the list early.
    ''' </summary>
    Public Sub list_bysubclassid(ByVal lv As ListView)                             '此方法是显示所有强制加载的子类
        If lv Is Nothing Then Return         '对ListView对象进行检查
        Try
            Dim rk As RegistryKey = key_subclass.head.OpenSubKey(key_subclass.path)         '尝试打开子类的总KEY
            If rk Is Nothing Then Return            '如果不支持，则返回

            Dim lg As ListViewGroup = lv.Groups.Add(rk.ToString, rk.ToString)
            ' GetSubKeyNames runs once, when the loop starts, and returns an array, so closing and
            ' reassigning rk inside the loop does not disturb the walk.
            For Each guid As String In rk.GetSubKeyNames()                                          '遍历子类
                ' The key opened last, at first the main one, is closed before the next is opened.
                If rk IsNot Nothing Then rk.Close()
                rk = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Active Setup\Installed Components\" + guid, RegistryKeyPermissionCheck.Default, Security.AccessControl.RegistryRights.ExecuteKey)
                '打开每一条子类KEY
                If rk Is Nothing Then Continue For
                Dim stubpath As String = rk.GetValue("stubpath")    '获取值
                Dim defaultvalue As String = rk.GetValue("")        '获取默认值
                ' Comparing with <> "" treats Nothing as empty, so a component missing either
                ' value is left out.
                If defaultvalue <> "" And stubpath <> "" Then

                    Dim li As ListViewItem = lv.Items.Add(defaultvalue)       'ListView添加到主列
                    li.Checked = True
                    Dim path As String = key_subclass.path + "\" + guid
                    ' The Tag path includes the component's subkey, so the value name stored is
                    ' stubpath and the data is the whole stubpath command.
                    li.Tag = Me.mformat(Len(key_subclass.head.ToString())) + Me.mformat(Len(path)) + Me.mformat(Len("stubpath")) + Me.mformat(Len(stubpath)) + key_subclass.head.ToString + path + "stubpath" + stubpath
                    With li.SubItems
                        .Add(Me.getpathfromstring(stubpath))
                        .Add(Me.file_info(Me.getpathfromstring(stubpath)))
                        .Add(Me.file_company(stubpath))
                    End With
                    lg.Items.Add(li)
                End If
            Next guid
            ' Closes the last component key opened, or the main key when there were no subkeys; rk
            ' is Nothing here when the last open failed.
            If rk IsNot Nothing Then rk.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each value under this key is named as shown and holds a class id, resolved through
    ''' HKEY_CLASSES_ROOT\CLSID\&lt;id&gt;\InProcServer32. Unlike list_byclassid, an unresolved id
    ''' still gets an item with an empty file name, so its description reads as file not found and
    ''' its company is empty. Errors are swallowed, and the Finally closes the main key on every
    ''' path.
    ''' </summary>
    Public Sub list_byvalueclass(ByVal lv As ListView)                       '显示文件
        If lv Is Nothing Then Return
        Dim rk As RegistryKey = Nothing
        Try
            Dim rk2 As RegistryKey
            rk = key_valueclass.head.OpenSubKey(key_valueclass.path, RegistryKeyPermissionCheck.Default, Security.AccessControl.RegistryRights.ExecuteKey)     '打开主类KEY
            If rk Is Nothing Then Return
            Dim lg As ListViewGroup = lv.Groups.Add(rk.ToString, rk.ToString)
            For Each guid As String In rk.GetValueNames()
                Dim defaultvalue As String = rk.GetValue(guid)          '获取默认值
                rk2 = Registry.ClassesRoot.OpenSubKey("CLSID\" + defaultvalue + "\InProcServer32")
                Dim filename As String
                ' In a one-line If, statements joined by a colon after Else all belong to Else, so
                ' Close runs only when rk2 was opened.
                If rk2 Is Nothing Then filename = "" Else filename = rk2.GetValue("") : rk2.Close()
                Dim li As ListViewItem = lv.Items.Add(guid)        '添加主列
                li.Checked = True
                li.Tag = Me.mformat(Len(key_valueclass.head.ToString())) + Me.mformat(Len(key_valueclass.path)) + Me.mformat(Len(guid)) + Me.mformat(Len(defaultvalue)) + key_valueclass.head.ToString + key_valueclass.path + guid + defaultvalue
                With li.SubItems
                    .Add(filename)
                    .Add(Me.file_info(filename))
                    .Add(Me.file_company(filename))
                End With
                lg.Items.Add(li)
            Next
        Catch ex As Exception
        Finally
            If rk IsNot Nothing Then rk.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lists Image File Execution Options subkeys that have a debugger value, with show choosing
    ''' which of them appear. Each subkey is closed before the next is opened, and the last one is
    ''' closed in the Finally.
    ''' </summary>
    Public Sub list_byav(ByVal lv As ListView, ByVal show As Boolean)
        If lv Is Nothing Then Return
        Dim rk_sub As RegistryKey = Nothing
        Try
            Dim rk As RegistryKey = key_av.head.OpenSubKey(key_av.path, RegistryKeyPermissionCheck.Default, Security.AccessControl.RegistryRights.ExecuteKey)
            If rk Is Nothing Then Return
            Dim lg As ListViewGroup = lv.Groups.Add(rk.ToString, rk.ToString)
            For Each s As String In rk.GetSubKeyNames
                If rk_sub IsNot Nothing Then rk_sub.Close()
                rk_sub = key_av.head.OpenSubKey(key_av.path + "\" + s, RegistryKeyPermissionCheck.Default, Security.AccessControl.RegistryRights.ExecuteKey)
                If rk_sub Is Nothing Then Continue For
                Dim value As String = rk_sub.GetValue("debugger")
                Dim producer As String = rk_sub.GetValue("show")
                ' Is and = share one precedence and group left to right, so this reads ((producer
                ' Is Nothing) = show) = False. With show True only subkeys without a show value
                ' are kept; with show False only those that have one. For show True and a subkey
                ' holding show, (False = True) = False is True, so that subkey is skipped.
                If producer Is Nothing = show = False Then Continue For
                If value IsNot Nothing Then
                    Dim li As ListViewItem = lv.Items.Add(s)
                    li.Checked = True
                    li.Tag = Me.mformat(Len(key_av.head.ToString())) + Me.mformat(Len(key_av.path + "\" + s)) + Me.mformat(Len("debugger")) + Me.mformat(Len(value)) + key_av.head.ToString + key_av.path + "\" + s + "debugger" + value
                    With li.SubItems
                        .Add(value)
                        ' The highlight keys on the exact text file_info returns for a missing
                        ' file, so it marks every debugger whose file exists or whose lookup
                        ' failed; changing that text in file_info changes this test.
                        If file_info(value) <> "文件不存在" Then                        '对危险文件的识别，是否含有AV软件的特征
                            li.BackColor = Color.LightYellow
                            li.ToolTipText = "危险文件，AV病毒特征"
                        End If
                        .Add(Me.file_info(value))
                        .Add(Me.file_company(value))
                        lg.Items.Add(li)
                    End With
                End If
            Next
            rk.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If rk_sub IsNot Nothing Then rk_sub.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Normalizes path through getpathfromstring itself, so callers may pass a raw command line. A
    ''' missing file, an empty path included, gives the not-found text that list_byav tests for.
    ''' </summary>
    Private Function file_info(ByVal path As String) As String      '判断文件是否存在，并返回文件描述,path参数必须以.不带路径的文件名
        Try
            path = Me.getpathfromstring(path)
            If System.IO.File.Exists(path) Then
                Dim myFileVersionInfo = FileVersionInfo.GetVersionInfo(path)
                Return myFileVersionInfo.FileDescription
            Else
                Return "文件不存在"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Same lookup as file_info, but a missing file gives an empty string instead of a marker text.
    ''' </summary>
    Private Function file_company(ByVal path As String) As String      '判断文件制造商
        Try
            path = Me.getpathfromstring(path)
            If System.IO.File.Exists(path) Then
                Dim myFileVersionInfo = FileVersionInfo.GetVersionInfo(path)
                Return myFileVersionInfo.CompanyName
            Else
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

    End Function

    Private Function getpathfromstring(ByVal str As String) As String       '返回包含盘符的完整路径，如果未找到盘符，则返回system32下的文件
        Try
            Dim index1 As Short
            ' The file name ends with the first dot whose letters run to the end, a space, a quote
            ' or a comma, so a dot in a folder name is passed over and the extension may have any
            ' length. index1 is the end of that name; input with no such dot returns "", and a
            ' Nothing input throws, so the catch shows a message and returns "".
            Dim ext As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(str, "\.\w+(?=$|[\s"",])")
            index1 = If(ext.Success, ext.Index + ext.Length, -1)          '以   .点为查找依据
            If index1 = -1 Then Return ""

            Dim temp As String
            ' Cutting at the end of the extension drops any closing quote and arguments, so
            ' "C:\App\a.exe" /s becomes "C:\App\a.exe with only the leading quote left.
            temp = str.Substring(0, index1)
            Dim index2 As Short
            index2 = temp.IndexOf(":\")         '该路径是否含有盘符


            Dim strpath As String
            If index2 = -1 Then             '如果不含，则读取system32的文件路径
                ' With no drive, the name is taken as a file in the system directory, so
                ' rundll32.exe shell32.dll,X gives the system directory plus \rundll32.exe.
                strpath = Environment.SystemDirectory + "\" + temp
            Else
                ' Starting one character before the colon keeps the drive letter and drops
                ' anything ahead of it: for "C:\x.exe the colon is at 2, so the result is
                ' C:\x.exe.
                strpath = temp.Substring(index2 - 1)
            End If
            Return strpath
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Pads a length to at least three digits for the Tag headers, so 7 gives 007 and 45 gives 045;
    ''' readers of the Tag depend on lengths up to 999 coming out as exactly three digits.
    ''' </summary>
    Private Function mformat(ByVal value As Long) As String
        Try
            Return Format(value, "000")
        Catch ex As Exception
            MsgBox("字符长度太短")
            Return "000"
        End Try


    End Function



    ' 只有在并非已经调用过Dispose时才执行异常清理操作
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The fields hold only the shared Registry root keys, so there is nothing to release, and
        ' the flag just records that Dispose ran.
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        ' 获得Dispose方法已经调用过的标记
        Me.disposed = True
    End Sub

    ' 实现IDisposable接口中的Dispose方法
    Public Sub Dispose() Implements IDisposable.Dispose
        ' 调用具有一个参数的Dispose方法，参数值为true
        Dispose(True)
        ' 通知系统不要调用析构函数清理资源
        System.GC.SuppressFinalize(Me)
    End Sub

#End Region


End Class
