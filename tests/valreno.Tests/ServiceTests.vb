Imports Microsoft.Win32

''' <summary>
''' The 服务 tab's registry parts: start types, dependencies, and the list file of form_servers_byfile.
''' </summary>
Public Class ServiceTests

    Private Const SERVICES As String = "SYSTEM\CurrentControlSet\Services"

    ''' <summary>
    ''' Each service gets a DisplayName and Start 2. DependOnService is written only when names are
    ''' given, as a string array.
    ''' </summary>
    Private Sub Service(ByVal name As String, ByVal display As String, ByVal ParamArray dependon() As String)
        Seed.Value(Registry.LocalMachine, SERVICES & "\" & name, "DisplayName", display)
        Seed.Value(Registry.LocalMachine, SERVICES & "\" & name, "Start", 2)
        If dependon.Length > 0 Then Seed.Value(Registry.LocalMachine, SERVICES & "\" & name, "DependOnService", dependon)
    End Sub

    ''' <summary>
    ''' Returns Nothing if the service key or its Start value is missing.
    ''' </summary>
    Private Function Start(ByVal name As String) As Object
        Return Seed.Read(Registry.LocalMachine, SERVICES & "\" & name, "Start")
    End Function

    <Fact>
    Public Sub StartTypeMenuWritesTheFocusedServicesStartValue()
        Service("svcmanual", "Manual Service")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   ' The row is added by hand with only the display name and two columns. The menu
                   ' has to find the service key from that name.
                   f.lvsvr.Items.Add("Manual Service").SubItems.AddRange({"自动", "Running"})
                   Seed.Row(f.lvsvr, "Manual Service")
                   f.手动ToolStripMenuItem.PerformClick()
                   Assert.Equal("手动", f.lvsvr.Items(0).SubItems(1).Text)
               End Sub)
        ' 手动 writes Start 3, and the row's column 1 shows 手动.
        Assert.Equal(3, Start("svcmanual"))
    End Sub

    <Fact>
    Public Sub DriverChangeAsksFirstAndCancelKeepsIt()
        Service("drvtest", "Test Driver")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   f.设备驱动ToolStripMenuItem.PerformClick()
                   ' The driver view has four columns; the fourth holds the key name, drvtest.
                   Assert.Equal(4, f.lvsvr.Columns.Count)
                   f.lvsvr.Items.Add("Test Driver").SubItems.AddRange({"自动", "Running", "drvtest"})
                   Seed.Row(f.lvsvr, "Test Driver")
                   ' Cancelling the prompt must leave Start at 2.
                   UI.Answer(Sub() f.禁用ToolStripMenuItem.PerformClick(), UI.Cancel())
                   Assert.Equal(2, Start("drvtest"))
                   UI.Answer(Sub() f.系统ToolStripMenuItem.PerformClick(), UI.Ok())
               End Sub)
        ' 系统, confirmed with OK, writes Start 1.
        Assert.Equal(1, Start("drvtest"))
    End Sub

    <Fact>
    Public Sub ListFileOpensAndDisablesTheCheckedServices()
        Service("svcfile", "File Service")
        Dim list As String = IO.Path.Combine(Seed.Temp(), "services.txt")
        ' Of these three lines, "x" is expected to be left out, and " Other Service" is listed
        ' without its leading space.
        IO.File.WriteAllText(list, "File Service" & vbCrLf & "x" & vbCrLf & " Other Service" & vbCrLf)
        Dim said As New List(Of String)
        UI.Run(Sub()
                   Dim f As New Global.valreno.form_servers_byfile
                   f.Show()
                   UI.Answer(Sub() f.ToolStripButton1.PerformClick(), UI.Pick(list))
                   Assert.Equal({"File Service", "Other Service"}, f.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' After this click the disable command acts on both listed services.
                   f.ToolStripButton5.PerformClick()
                   ' Other Service is not installed: the change fails for it alone, and says so.
                   UI.Answer(Sub() f.禁用ToolStripMenuItem.PerformClick(), UI.Read(said))
               End Sub)
        ' 4 is the Start value written by 禁用 for the installed service.
        Assert.Equal(4, Start("svcfile"))
        Assert.Contains("Other Service", said.Single())
        ' The failed change must not write a Start value onto the Services key itself.
        Assert.Null(Seed.Read(Registry.LocalMachine, SERVICES, "Start"))
    End Sub

    <Fact>
    Public Sub StateChangesWithNoRowFocusedSayWhyAndKeepTheWindow()
        Dim said As New List(Of String)
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   ' With no row focused, pause and start each show one message, two in all, and
                   ' the window stays open.
                   UI.Answer(Sub() f.暂停ToolStripMenuItem.PerformClick(), UI.Read(said))
                   UI.Answer(Sub() f.启动ToolStripMenuItem.PerformClick(), UI.Read(said))
               End Sub)
        Assert.Equal(2, said.Count)
    End Sub

    <Fact>
    Public Sub DependencyViewsListBothWays()
        Service("svcbase", "Base Service")
        Service("svcuser", "User Service", "svcbase")
        UI.Run(Sub()
                   Dim f = Seed.Main()
                   ' Selecting tab 3 and pumping messages lets the tab's handling run before rows
                   ' are added by hand.
                   f.TabControl1.SelectedIndex = 3
                   Application.DoEvents()
                   f.lvsvr.Items.Add("User Service")
                   Seed.Row(f.lvsvr, "User Service")
                   ' Opens a view of what User Service depends on, which must list Base Service.
                   f.此服务依赖的服务ToolStripMenuItem.PerformClick()
                   f.lvsvr.Items.Clear()
                   f.lvsvr.Items.Add("Base Service")
                   Seed.Row(f.lvsvr, "Base Service")
                   f.依赖此服务的服务ToolStripMenuItem.PerformClick()
                   ' Views are in the order they were opened: the dependencies view first, the
                   ' dependants view second.
                   Dim views = Application.OpenForms.OfType(Of Global.valreno.form_server_parent).ToList
                   Assert.Equal("Base Service", views(0).lv.Items.Cast(Of ListViewItem).Single.Text)
                   Assert.Equal("User Service", views(1).lv.Items.Cast(Of ListViewItem).Single.Text)
               End Sub)
    End Sub

End Class
