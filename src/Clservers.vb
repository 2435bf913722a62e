Imports Microsoft.Win32
Imports System.ServiceProcess

''' <summary>
''' The 服务 tab: lists services or drivers with Windows' service manager and changes their start
''' type where Windows keeps it (the Start value of each service key) or their state. Rows: 0 display
''' name, 1 start type (手动/禁用/自动/系统), 2 status, 3 service name, 4 description (services only).
''' </summary>
Public Class Clservers

    Private Const SERVICES As String = "SYSTEM\CurrentControlSet\Services"

    ''' <summary>
    ''' Start values as Windows keeps them.
    ''' </summary>
    Public Enum sm
        smsys = 1
        smauto = 2
        smbyhand = 3
        smfalse = 4
    End Enum

    Public Enum st
        ststart
        stpause
        ststop
    End Enum

    Private lvproc As ListView
    Private lvdevice As ListView

    WriteOnly Property initprocview() As ListView
        Set(ByVal value As ListView)
            lvproc = value
            initview(lvproc, True)
        End Set
    End Property

    WriteOnly Property initdeviceview() As ListView
        Set(ByVal value As ListView)
            lvdevice = value
            initview(lvdevice, False)
        End Set
    End Property

    Private Sub initview(ByVal lv As ListView, ByVal withinfo As Boolean)
        lv.Items.Clear()
        With lv.Columns
            .Clear()
            .Add("名称", 180)
            .Add("启动类型", 60)
            .Add("状态", 60)
            .Add("服务名", 100)
            If withinfo Then .Add("描述", 300)
        End With
    End Sub

    Public Sub list_ProcessServer()
        For Each sc As ServiceController In ServiceController.GetServices()
            additem(lvproc, sc).SubItems.Add(regvalue(sc.ServiceName, "Description"))
        Next
    End Sub

    ''' <summary>
    ''' Lists the drivers; clear empties the list first.
    ''' </summary>
    Public Sub list_DevicesServers(ByVal clear As Boolean)
        If clear Then lvdevice.Items.Clear()
        For Each sc As ServiceController In ServiceController.GetDevices()
            additem(lvdevice, sc)
        Next
    End Sub

    Private Function additem(ByVal lv As ListView, ByVal sc As ServiceController) As ListViewItem
        Dim li As ListViewItem = lv.Items.Add(sc.DisplayName)
        li.SubItems.Add(starttext(regvalue(sc.ServiceName, "Start")))
        li.SubItems.Add(sc.Status.ToString)
        li.SubItems.Add(sc.ServiceName)
        Return li
    End Function

    Private Function starttext(ByVal start As String) As String
        Select Case start
            Case CStr(sm.smauto) : Return "自动"
            Case CStr(sm.smbyhand) : Return "手动"
            Case CStr(sm.smfalse) : Return "禁用"
            Case Else : Return "系统"
        End Select
    End Function

    ' A value of the service's key; Nothing when the key or the value is missing.
    Private Function regobject(ByVal svrname As String, ByVal name As String) As Object
        Using rk As RegistryKey = Registry.LocalMachine.OpenSubKey(SERVICES & "\" & svrname)
            If rk Is Nothing Then Return Nothing
            Return rk.GetValue(name)
        End Using
    End Function

    Private Function regvalue(ByVal svrname As String, ByVal name As String) As String
        Dim v As Object = regobject(svrname, name)
        If v Is Nothing Then Return ""
        Return v.ToString
    End Function

    ''' <summary>
    ''' The service key whose DisplayName (or own name) is the given name; Nothing when none is.
    ''' </summary>
    Public Function findservice(ByVal displayname As String) As String
        For Each s As String In servicenames()
            If String.Compare(s, displayname, True) = 0 Or regvalue(s, "DisplayName") = displayname Then Return s
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Throws when no service has the name, rather than writing into the services key itself.
    ''' </summary>
    Public Sub setSvrAuto(ByVal displayname As String, ByVal mode As sm)
        Dim svrname As String = findservice(displayname)
        If svrname Is Nothing Then Throw New InvalidOperationException("没有找到服务 " & displayname)
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(SERVICES & "\" & svrname, True)
        rk.SetValue("Start", CInt(mode), RegistryValueKind.DWord)
        rk.Close()
    End Sub

    Public Sub setSvrStart(ByVal displayname As String, ByVal state As st)
        Dim sc As New ServiceController
        sc.DisplayName = displayname
        Select Case state
            Case st.ststart
                If sc.Status = ServiceControllerStatus.Stopped Then sc.Start()
            Case st.stpause
                If sc.Status = ServiceControllerStatus.Running And sc.CanPauseAndContinue Then sc.Pause()
            Case st.ststop
                If sc.Status <> ServiceControllerStatus.Stopped And sc.CanStop Then sc.Stop()
        End Select
        sc.Close()
    End Sub

    ''' <summary>
    ''' The service names that the service lists in its DependOnService value.
    ''' </summary>
    Public Function dependon(ByVal svrname As String) As String()
        Dim v As Object = regobject(svrname, "DependOnService")
        If TypeOf v Is String() Then Return CType(v, String())
        If v Is Nothing Then Return New String() {}
        Return New String() {v.ToString}
    End Function

    ''' <summary>
    ''' The service names of the services under SERVICES.
    ''' </summary>
    Public Function servicenames() As String()
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(SERVICES)
        If rk Is Nothing Then Return New String() {}
        Dim names() As String = rk.GetSubKeyNames
        rk.Close()
        Return names
    End Function

    Public Function displayof(ByVal svrname As String) As String
        Dim d As String = regvalue(svrname, "DisplayName")
        If d = "" Then Return svrname
        Return d
    End Function

End Class
