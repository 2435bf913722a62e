Partial Class valreno
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(valreno))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.资源管理器EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.定时关机TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Tempmenu = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_autorun = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_autorun_show = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示系统加载模块ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示系统通知ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示启动项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripSeparator
        Me.显示所有ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.查看被删除的项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripSeparator
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator
        Me.打开系统配置程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_autorun_open = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.打开系统编辑器ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.打开系统配置程序ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.批量压缩文件夹ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.电子书批量制作ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.生成列表文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.生成htm网页文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.阻止程序运行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.选择要阻止的程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.查看被阻止的程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.从文件优化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.设置SToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.保持在最前端FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.设置一键隐藏的按键ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.设置窗体透明度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关闭图标ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示隐藏图标ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助HToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.关于AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripDropDownButton
        Me.menu_web = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.保存SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem95 = New System.Windows.Forms.ToolStripSeparator
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印预览ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.页面设置TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem96 = New System.Windows.Forms.ToolStripSeparator
        Me.属性EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_proc = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.进程ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.线程ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.模块ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem86 = New System.Windows.Forms.ToolStripSeparator
        Me.操作ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_proc_process = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem
        Me.设置进程优先级ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.实时最高ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.高于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.高于标准ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.标准ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.底于标准ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripMenuItem
        Me.线程ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_proc_thread = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.挂起线程ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.恢复线程ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripDropDownButton
        Me.模块ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_proc_moudle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.注销模块ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.注册模块ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.浏览文件ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.文件属性ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripSeparator
        Me.复制文件到ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator
        Me.保存ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripDropDownButton
        Me.menu_show = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_window_show = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示活动窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示可见窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示隐藏窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripSeparator
        Me.显示所有窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripSeparator
        Me.显示ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_window_hide = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.隐藏ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSplitButton3 = New System.Windows.Forms.ToolStripSplitButton
        Me.置顶ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_window_setpos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.高ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.一般ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.最底ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripSeparator
        Me.最高在所有窗口上面ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.状态ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_window_placement = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.最大化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.最小化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.正常ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripDropDownButton
        Me.操作ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_window_close = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.浏览文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关闭窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.结束进程ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.一键隐藏ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripSplitButton
        Me.menu_servers = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_servers_servers = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.系统服务ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.设备驱动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripDropDownButton
        Me.查看ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_servers_by = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.此服务依赖的服务ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.依赖此服务的服务ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSplitButton4 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_servers_todo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.暂停ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.恢复ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.停止ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.启动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_servers_set = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.手动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.禁用ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.自动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_servers_forwell = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.单机无网络连接ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripDropDownButton
        Me.文件FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.运行RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关机SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关机ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.快速关机ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.快速关ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.快速重起RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.定时关机RTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.设置SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.status_label1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lv_autorun = New System.Windows.Forms.ListView
        Me.ch_ar_name = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ch_ar_fp = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ch_ar_info = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ch_ar_company = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lvproc = New System.Windows.Forms.ListView
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TreeView2 = New System.Windows.Forms.TreeView
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.lvwin = New System.Windows.Forms.ListView
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.lvsvr = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Ts_servers = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripSplitButton
        Me.保存选中项ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem65 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem66 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem67 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem68 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem69 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem70 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem71 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem72 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem73 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem74 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem75 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem76 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem77 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem78 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem79 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem80 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem81 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem82 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem83 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem84 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem85 = New System.Windows.Forms.ToolStripMenuItem
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem87 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem88 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem89 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem90 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem91 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem92 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem93 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripMenuItem94 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.form_notify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.menu_form_notify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.隐藏ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.menu_autorun.SuspendLayout()
        Me.menu_autorun_show.SuspendLayout()
        Me.menu_autorun_open.SuspendLayout()
        Me.menu_web.SuspendLayout()
        Me.menu_proc.SuspendLayout()
        Me.menu_proc_process.SuspendLayout()
        Me.menu_proc_thread.SuspendLayout()
        Me.menu_proc_moudle.SuspendLayout()
        Me.menu_show.SuspendLayout()
        Me.menu_window_show.SuspendLayout()
        Me.menu_window_hide.SuspendLayout()
        Me.menu_window_setpos.SuspendLayout()
        Me.menu_window_placement.SuspendLayout()
        Me.menu_window_close.SuspendLayout()
        Me.menu_servers.SuspendLayout()
        Me.menu_servers_servers.SuspendLayout()
        Me.menu_servers_by.SuspendLayout()
        Me.menu_servers_todo.SuspendLayout()
        Me.menu_servers_set.SuspendLayout()
        Me.menu_servers_forwell.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Ts_servers.SuspendLayout()
        Me.menu_form_notify.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.ToolStripMenuItem6, Me.Tempmenu, Me.工具TToolStripMenuItem, Me.设置SToolStripMenuItem1, Me.帮助HToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(454, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "title_main"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.资源管理器EToolStripMenuItem, Me.ToolStripMenuItem5})
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.文件ToolStripMenuItem.Text = "文件(&F)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem1.Text = "运行(&R)"
        '
        '资源管理器EToolStripMenuItem
        '
        Me.资源管理器EToolStripMenuItem.Name = "资源管理器EToolStripMenuItem"
        Me.资源管理器EToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.资源管理器EToolStripMenuItem.Text = "资源管理器(&E)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem5.Text = "退出(&Q)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.定时关机TToolStripMenuItem})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripMenuItem6.Text = "关机(&C)"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem7.Text = "关机(&C)"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem9.Text = "关机(&C)"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem10.Text = "重起(&R)"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem11.Text = "注销(&L)"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripMenuItem13})
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem8.Text = "快速关机(&Q)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem12.Text = "快速关机(&S)"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem13.Text = "快速重起(&R)"
        '
        '定时关机TToolStripMenuItem
        '
        Me.定时关机TToolStripMenuItem.Name = "定时关机TToolStripMenuItem"
        Me.定时关机TToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.定时关机TToolStripMenuItem.Text = "定时关机(&T)"
        Me.定时关机TToolStripMenuItem.ToolTipText = "要想取消关机请在""运行"" 处输入""shutdown -a"""
        '
        'Tempmenu
        '
        Me.Tempmenu.DropDown = Me.menu_autorun
        Me.Tempmenu.Name = "Tempmenu"
        Me.Tempmenu.Size = New System.Drawing.Size(71, 20)
        Me.Tempmenu.Text = "起动项(&A)"
        '
        'menu_autorun
        '
        Me.menu_autorun.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem36, Me.ToolStripMenuItem35, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem40, Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripMenuItem31, Me.ToolStripMenuItem41, Me.保存ToolStripMenuItem, Me.ToolStripMenuItem32, Me.打开系统配置程序ToolStripMenuItem})
        Me.menu_autorun.Name = "menu_autorun"
        Me.menu_autorun.OwnerItem = Me.Tempmenu
        Me.menu_autorun.Size = New System.Drawing.Size(143, 226)
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.DropDown = Me.menu_autorun_show
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem36.Text = "显示启动项"
        '
        'menu_autorun_show
        '
        Me.menu_autorun_show.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示系统加载模块ToolStripMenuItem, Me.显示系统通知ToolStripMenuItem, Me.显示启动项ToolStripMenuItem, Me.ToolStripMenuItem38, Me.显示所有ToolStripMenuItem, Me.查看被删除的项ToolStripMenuItem})
        Me.menu_autorun_show.Name = "ContextMenuStrip1"
        Me.menu_autorun_show.OwnerItem = Me.ToolStripSplitButton2
        Me.menu_autorun_show.Size = New System.Drawing.Size(155, 120)
        '
        '显示系统加载模块ToolStripMenuItem
        '
        Me.显示系统加载模块ToolStripMenuItem.Name = "显示系统加载模块ToolStripMenuItem"
        Me.显示系统加载模块ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.显示系统加载模块ToolStripMenuItem.Text = "显示外壳模块"
        '
        '显示系统通知ToolStripMenuItem
        '
        Me.显示系统通知ToolStripMenuItem.Name = "显示系统通知ToolStripMenuItem"
        Me.显示系统通知ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.显示系统通知ToolStripMenuItem.Text = "显示IE扩展"
        '
        '显示启动项ToolStripMenuItem
        '
        Me.显示启动项ToolStripMenuItem.Name = "显示启动项ToolStripMenuItem"
        Me.显示启动项ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.显示启动项ToolStripMenuItem.Text = "显示启动项"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(151, 6)
        '
        '显示所有ToolStripMenuItem
        '
        Me.显示所有ToolStripMenuItem.Name = "显示所有ToolStripMenuItem"
        Me.显示所有ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.显示所有ToolStripMenuItem.Text = "显示所有"
        '
        '查看被删除的项ToolStripMenuItem
        '
        Me.查看被删除的项ToolStripMenuItem.Name = "查看被删除的项ToolStripMenuItem"
        Me.查看被删除的项ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.查看被删除的项ToolStripMenuItem.Text = "查看被删除的项"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(139, 6)
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem28.Text = "查看文件"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem29.Text = "浏览此项"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem30.Text = "查看文件属性"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(139, 6)
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem33.Text = "导出"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem34.Text = "导入"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem31.Text = "添加到收藏夹"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(139, 6)
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.保存ToolStripMenuItem.Text = "保存"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(139, 6)
        '
        '打开系统配置程序ToolStripMenuItem
        '
        Me.打开系统配置程序ToolStripMenuItem.DropDown = Me.menu_autorun_open
        Me.打开系统配置程序ToolStripMenuItem.Name = "打开系统配置程序ToolStripMenuItem"
        Me.打开系统配置程序ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.打开系统配置程序ToolStripMenuItem.Text = "打开"
        '
        'menu_autorun_open
        '
        Me.menu_autorun_open.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开系统编辑器ToolStripMenuItem1, Me.打开系统配置程序ToolStripMenuItem1})
        Me.menu_autorun_open.Name = "menu_autorun_open"
        Me.menu_autorun_open.OwnerItem = Me.ToolStripButton5
        Me.menu_autorun_open.Size = New System.Drawing.Size(167, 48)
        '
        '打开系统编辑器ToolStripMenuItem1
        '
        Me.打开系统编辑器ToolStripMenuItem1.Name = "打开系统编辑器ToolStripMenuItem1"
        Me.打开系统编辑器ToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.打开系统编辑器ToolStripMenuItem1.Text = "打开系统编辑器"
        '
        '打开系统配置程序ToolStripMenuItem1
        '
        Me.打开系统配置程序ToolStripMenuItem1.Name = "打开系统配置程序ToolStripMenuItem1"
        Me.打开系统配置程序ToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.打开系统配置程序ToolStripMenuItem1.Text = "打开系统配置程序"
        '
        '工具TToolStripMenuItem
        '
        Me.工具TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.批量压缩文件夹ToolStripMenuItem, Me.电子书批量制作ToolStripMenuItem, Me.阻止程序运行ToolStripMenuItem, Me.删除ToolStripMenuItem})
        Me.工具TToolStripMenuItem.Name = "工具TToolStripMenuItem"
        Me.工具TToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.工具TToolStripMenuItem.Text = "工具(&T)"
        '
        '批量压缩文件夹ToolStripMenuItem
        '
        Me.批量压缩文件夹ToolStripMenuItem.Name = "批量压缩文件夹ToolStripMenuItem"
        Me.批量压缩文件夹ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.批量压缩文件夹ToolStripMenuItem.Text = "批量压缩文件夹"
        Me.批量压缩文件夹ToolStripMenuItem.ToolTipText = "把所选文件夹下的所有文件夹压缩为RAR"
        '
        '电子书批量制作ToolStripMenuItem
        '
        Me.电子书批量制作ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.生成列表文件ToolStripMenuItem, Me.生成htm网页文件ToolStripMenuItem})
        Me.电子书批量制作ToolStripMenuItem.Name = "电子书批量制作ToolStripMenuItem"
        Me.电子书批量制作ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.电子书批量制作ToolStripMenuItem.Text = "电子书批量制作"
        '
        '生成列表文件ToolStripMenuItem
        '
        Me.生成列表文件ToolStripMenuItem.Name = "生成列表文件ToolStripMenuItem"
        Me.生成列表文件ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.生成列表文件ToolStripMenuItem.Text = "批量转换为HTM文件"
        '
        '生成htm网页文件ToolStripMenuItem
        '
        Me.生成htm网页文件ToolStripMenuItem.Name = "生成htm网页文件ToolStripMenuItem"
        Me.生成htm网页文件ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.生成htm网页文件ToolStripMenuItem.Text = "生成电子书目录文件"
        '
        '阻止程序运行ToolStripMenuItem
        '
        Me.阻止程序运行ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.选择要阻止的程序ToolStripMenuItem, Me.查看被阻止的程序ToolStripMenuItem, Me.从文件优化ToolStripMenuItem})
        Me.阻止程序运行ToolStripMenuItem.Name = "阻止程序运行ToolStripMenuItem"
        Me.阻止程序运行ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.阻止程序运行ToolStripMenuItem.Text = "阻止程序运行"
        '
        '选择要阻止的程序ToolStripMenuItem
        '
        Me.选择要阻止的程序ToolStripMenuItem.Name = "选择要阻止的程序ToolStripMenuItem"
        Me.选择要阻止的程序ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.选择要阻止的程序ToolStripMenuItem.Text = "从文件批量阻止程序"
        '
        '查看被阻止的程序ToolStripMenuItem
        '
        Me.查看被阻止的程序ToolStripMenuItem.Name = "查看被阻止的程序ToolStripMenuItem"
        Me.查看被阻止的程序ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.查看被阻止的程序ToolStripMenuItem.Text = "查看被阻止的程序"
        '
        '从文件优化ToolStripMenuItem
        '
        Me.从文件优化ToolStripMenuItem.Name = "从文件优化ToolStripMenuItem"
        Me.从文件优化ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.从文件优化ToolStripMenuItem.Text = "选择要阻些的程序"
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.删除ToolStripMenuItem.Text = "强制删除文件"
        Me.删除ToolStripMenuItem.ToolTipText = "强制删除指定的文件,比如说一些病毒文件." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "需要重起起动才能删除指定的文件."
        '
        '设置SToolStripMenuItem1
        '
        Me.设置SToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保持在最前端FToolStripMenuItem, Me.设置一键隐藏的按键ToolStripMenuItem, Me.设置窗体透明度ToolStripMenuItem, Me.关闭图标ToolStripMenuItem, Me.显示隐藏图标ToolStripMenuItem})
        Me.设置SToolStripMenuItem1.Name = "设置SToolStripMenuItem1"
        Me.设置SToolStripMenuItem1.Size = New System.Drawing.Size(59, 20)
        Me.设置SToolStripMenuItem1.Text = "设置(&S)"
        '
        '保持在最前端FToolStripMenuItem
        '
        Me.保持在最前端FToolStripMenuItem.CheckOnClick = True
        Me.保持在最前端FToolStripMenuItem.Name = "保持在最前端FToolStripMenuItem"
        Me.保持在最前端FToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.保持在最前端FToolStripMenuItem.Text = "保持在最前端(&F)"
        '
        '设置一键隐藏的按键ToolStripMenuItem
        '
        Me.设置一键隐藏的按键ToolStripMenuItem.Name = "设置一键隐藏的按键ToolStripMenuItem"
        Me.设置一键隐藏的按键ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.设置一键隐藏的按键ToolStripMenuItem.Text = "设置一键隐藏的按键(O)"
        '
        '设置窗体透明度ToolStripMenuItem
        '
        Me.设置窗体透明度ToolStripMenuItem.Name = "设置窗体透明度ToolStripMenuItem"
        Me.设置窗体透明度ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.设置窗体透明度ToolStripMenuItem.Text = "设置窗体透明度"
        '
        '关闭图标ToolStripMenuItem
        '
        Me.关闭图标ToolStripMenuItem.Name = "关闭图标ToolStripMenuItem"
        Me.关闭图标ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.关闭图标ToolStripMenuItem.Text = "显示隐藏广告栏"
        '
        '显示隐藏图标ToolStripMenuItem
        '
        Me.显示隐藏图标ToolStripMenuItem.Name = "显示隐藏图标ToolStripMenuItem"
        Me.显示隐藏图标ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.显示隐藏图标ToolStripMenuItem.Text = "显示隐藏图标"
        '
        '帮助HToolStripMenuItem1
        '
        Me.帮助HToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.关于AToolStripMenuItem})
        Me.帮助HToolStripMenuItem1.Name = "帮助HToolStripMenuItem1"
        Me.帮助HToolStripMenuItem1.Size = New System.Drawing.Size(59, 20)
        Me.帮助HToolStripMenuItem1.Text = "帮助(&H)"
        '
        '关于AToolStripMenuItem
        '
        Me.关于AToolStripMenuItem.Name = "关于AToolStripMenuItem"
        Me.关于AToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.关于AToolStripMenuItem.Text = "关于(&A)"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton2.DropDown = Me.menu_autorun_show
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(81, 22)
        Me.ToolStripSplitButton2.Text = "显示启动项"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.DropDown = Me.menu_autorun_open
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton5.Text = "打开"
        '
        'menu_web
        '
        Me.menu_web.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存SToolStripMenuItem, Me.ToolStripMenuItem95, Me.打印PToolStripMenuItem, Me.打印预览ToolStripMenuItem, Me.页面设置TToolStripMenuItem, Me.ToolStripMenuItem96, Me.属性EToolStripMenuItem})
        Me.menu_web.Name = "menu_web"
        Me.menu_web.Size = New System.Drawing.Size(137, 126)
        '
        '保存SToolStripMenuItem
        '
        Me.保存SToolStripMenuItem.Name = "保存SToolStripMenuItem"
        Me.保存SToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.保存SToolStripMenuItem.Text = "保存(&S)"
        '
        'ToolStripMenuItem95
        '
        Me.ToolStripMenuItem95.Name = "ToolStripMenuItem95"
        Me.ToolStripMenuItem95.Size = New System.Drawing.Size(133, 6)
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.打印PToolStripMenuItem.Text = "打印(&P)"
        '
        '打印预览ToolStripMenuItem
        '
        Me.打印预览ToolStripMenuItem.Name = "打印预览ToolStripMenuItem"
        Me.打印预览ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.打印预览ToolStripMenuItem.Text = "打印预览(&V)"
        '
        '页面设置TToolStripMenuItem
        '
        Me.页面设置TToolStripMenuItem.Name = "页面设置TToolStripMenuItem"
        Me.页面设置TToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.页面设置TToolStripMenuItem.Text = "页面设置(&U)"
        '
        'ToolStripMenuItem96
        '
        Me.ToolStripMenuItem96.Name = "ToolStripMenuItem96"
        Me.ToolStripMenuItem96.Size = New System.Drawing.Size(133, 6)
        '
        '属性EToolStripMenuItem
        '
        Me.属性EToolStripMenuItem.Name = "属性EToolStripMenuItem"
        Me.属性EToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.属性EToolStripMenuItem.Text = "属性(&R)"
        '
        'menu_proc
        '
        Me.menu_proc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示ToolStripMenuItem3, Me.ToolStripMenuItem86, Me.操作ToolStripMenuItem1, Me.线程ToolStripMenuItem2, Me.模块ToolStripMenuItem2, Me.ToolStripMenuItem21, Me.保存ToolStripMenuItem1})
        Me.menu_proc.Name = "menu_proc"
        Me.menu_proc.Size = New System.Drawing.Size(95, 126)
        '
        '显示ToolStripMenuItem3
        '
        Me.显示ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.进程ToolStripMenuItem, Me.线程ToolStripMenuItem, Me.模块ToolStripMenuItem})
        Me.显示ToolStripMenuItem3.Name = "显示ToolStripMenuItem3"
        Me.显示ToolStripMenuItem3.Size = New System.Drawing.Size(94, 22)
        Me.显示ToolStripMenuItem3.Text = "显示"
        '
        '进程ToolStripMenuItem
        '
        Me.进程ToolStripMenuItem.Name = "进程ToolStripMenuItem"
        Me.进程ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.进程ToolStripMenuItem.Text = "进程"
        '
        '线程ToolStripMenuItem
        '
        Me.线程ToolStripMenuItem.Name = "线程ToolStripMenuItem"
        Me.线程ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.线程ToolStripMenuItem.Text = "线程"
        '
        '模块ToolStripMenuItem
        '
        Me.模块ToolStripMenuItem.Name = "模块ToolStripMenuItem"
        Me.模块ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.模块ToolStripMenuItem.Text = "模块"
        '
        'ToolStripMenuItem86
        '
        Me.ToolStripMenuItem86.Name = "ToolStripMenuItem86"
        Me.ToolStripMenuItem86.Size = New System.Drawing.Size(91, 6)
        '
        '操作ToolStripMenuItem1
        '
        Me.操作ToolStripMenuItem1.DropDown = Me.menu_proc_process
        Me.操作ToolStripMenuItem1.Name = "操作ToolStripMenuItem1"
        Me.操作ToolStripMenuItem1.Size = New System.Drawing.Size(94, 22)
        Me.操作ToolStripMenuItem1.Text = "进程"
        '
        'menu_proc_process
        '
        Me.menu_proc_process.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.设置进程优先级ToolStripMenuItem, Me.ToolStripMenuItem58, Me.ToolStripMenuItem37, Me.ToolStripMenuItem59})
        Me.menu_proc_process.Name = "menu_proc"
        Me.menu_proc_process.OwnerItem = Me.ToolStripButton19
        Me.menu_proc_process.Size = New System.Drawing.Size(155, 142)
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem55.Text = "结束进程"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem56.Text = "暂停程序"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem57.Text = "继续程序"
        '
        '设置进程优先级ToolStripMenuItem
        '
        Me.设置进程优先级ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.实时最高ToolStripMenuItem, Me.高于ToolStripMenuItem, Me.高于标准ToolStripMenuItem, Me.标准ToolStripMenuItem, Me.底于标准ToolStripMenuItem, Me.底ToolStripMenuItem})
        Me.设置进程优先级ToolStripMenuItem.Name = "设置进程优先级ToolStripMenuItem"
        Me.设置进程优先级ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.设置进程优先级ToolStripMenuItem.Text = "设置进程优先级"
        '
        '实时最高ToolStripMenuItem
        '
        Me.实时最高ToolStripMenuItem.Name = "实时最高ToolStripMenuItem"
        Me.实时最高ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.实时最高ToolStripMenuItem.Text = "实时（最高）"
        '
        '高于ToolStripMenuItem
        '
        Me.高于ToolStripMenuItem.Name = "高于ToolStripMenuItem"
        Me.高于ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.高于ToolStripMenuItem.Text = "高"
        '
        '高于标准ToolStripMenuItem
        '
        Me.高于标准ToolStripMenuItem.Name = "高于标准ToolStripMenuItem"
        Me.高于标准ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.高于标准ToolStripMenuItem.Text = "高于标准"
        '
        '标准ToolStripMenuItem
        '
        Me.标准ToolStripMenuItem.Name = "标准ToolStripMenuItem"
        Me.标准ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.标准ToolStripMenuItem.Text = "标准"
        '
        '底于标准ToolStripMenuItem
        '
        Me.底于标准ToolStripMenuItem.Name = "底于标准ToolStripMenuItem"
        Me.底于标准ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.底于标准ToolStripMenuItem.Text = "底于标准"
        '
        '底ToolStripMenuItem
        '
        Me.底ToolStripMenuItem.Name = "底ToolStripMenuItem"
        Me.底ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.底ToolStripMenuItem.Text = "底"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem58.Text = "浏览文件"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem59.Text = "禁止运行"
        Me.ToolStripMenuItem59.ToolTipText = "通过系统禁止此程序的运行，务必不能禁用系统程序" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "和。离开本软件此功能仍然有效。"
        '
        '线程ToolStripMenuItem2
        '
        Me.线程ToolStripMenuItem2.DropDown = Me.menu_proc_thread
        Me.线程ToolStripMenuItem2.Name = "线程ToolStripMenuItem2"
        Me.线程ToolStripMenuItem2.Size = New System.Drawing.Size(94, 22)
        Me.线程ToolStripMenuItem2.Text = "线程"
        '
        'menu_proc_thread
        '
        Me.menu_proc_thread.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.挂起线程ToolStripMenuItem, Me.恢复线程ToolStripMenuItem})
        Me.menu_proc_thread.Name = "menu_proc_thread"
        Me.menu_proc_thread.OwnerItem = Me.线程ToolStripMenuItem2
        Me.menu_proc_thread.Size = New System.Drawing.Size(119, 48)
        '
        '挂起线程ToolStripMenuItem
        '
        Me.挂起线程ToolStripMenuItem.Name = "挂起线程ToolStripMenuItem"
        Me.挂起线程ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.挂起线程ToolStripMenuItem.Text = "挂起线程"
        '
        '恢复线程ToolStripMenuItem
        '
        Me.恢复线程ToolStripMenuItem.Name = "恢复线程ToolStripMenuItem"
        Me.恢复线程ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.恢复线程ToolStripMenuItem.Text = "恢复线程"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton20.DropDown = Me.menu_proc_thread
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton20.Text = "线程"
        '
        '模块ToolStripMenuItem2
        '
        Me.模块ToolStripMenuItem2.DropDown = Me.menu_proc_moudle
        Me.模块ToolStripMenuItem2.Name = "模块ToolStripMenuItem2"
        Me.模块ToolStripMenuItem2.Size = New System.Drawing.Size(94, 22)
        Me.模块ToolStripMenuItem2.Text = "模块"
        '
        'menu_proc_moudle
        '
        Me.menu_proc_moudle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.注销模块ToolStripMenuItem, Me.注册模块ToolStripMenuItem, Me.浏览文件ToolStripMenuItem1, Me.文件属性ToolStripMenuItem, Me.ToolStripMenuItem39, Me.复制文件到ToolStripMenuItem})
        Me.menu_proc_moudle.Name = "menu_proc_moudle"
        Me.menu_proc_moudle.OwnerItem = Me.模块ToolStripMenuItem2
        Me.menu_proc_moudle.Size = New System.Drawing.Size(131, 120)
        '
        '注销模块ToolStripMenuItem
        '
        Me.注销模块ToolStripMenuItem.Name = "注销模块ToolStripMenuItem"
        Me.注销模块ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.注销模块ToolStripMenuItem.Text = "注销模块"
        '
        '注册模块ToolStripMenuItem
        '
        Me.注册模块ToolStripMenuItem.Name = "注册模块ToolStripMenuItem"
        Me.注册模块ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.注册模块ToolStripMenuItem.Text = "注册模块"
        '
        '浏览文件ToolStripMenuItem1
        '
        Me.浏览文件ToolStripMenuItem1.Name = "浏览文件ToolStripMenuItem1"
        Me.浏览文件ToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.浏览文件ToolStripMenuItem1.Text = "浏览文件"
        '
        '文件属性ToolStripMenuItem
        '
        Me.文件属性ToolStripMenuItem.Name = "文件属性ToolStripMenuItem"
        Me.文件属性ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.文件属性ToolStripMenuItem.Text = "文件属性"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(127, 6)
        Me.ToolStripMenuItem39.Visible = False
        '
        '复制文件到ToolStripMenuItem
        '
        Me.复制文件到ToolStripMenuItem.Name = "复制文件到ToolStripMenuItem"
        Me.复制文件到ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.复制文件到ToolStripMenuItem.Text = "复制文件到"
        Me.复制文件到ToolStripMenuItem.Visible = False
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton21.DropDown = Me.menu_proc_moudle
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton21.Text = "模块"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(91, 6)
        '
        '保存ToolStripMenuItem1
        '
        Me.保存ToolStripMenuItem1.Name = "保存ToolStripMenuItem1"
        Me.保存ToolStripMenuItem1.Size = New System.Drawing.Size(94, 22)
        Me.保存ToolStripMenuItem1.Text = "保存"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton19.DropDown = Me.menu_proc_process
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton19.Text = "程序"
        '
        'menu_show
        '
        Me.menu_show.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示ToolStripMenuItem1, Me.ToolStripMenuItem45, Me.显示ToolStripMenuItem2, Me.置顶ToolStripMenuItem, Me.状态ToolStripMenuItem, Me.操作ToolStripMenuItem})
        Me.menu_show.Name = "menu_show"
        Me.menu_show.Size = New System.Drawing.Size(119, 120)
        '
        '显示ToolStripMenuItem1
        '
        Me.显示ToolStripMenuItem1.DropDown = Me.menu_window_show
        Me.显示ToolStripMenuItem1.Name = "显示ToolStripMenuItem1"
        Me.显示ToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.显示ToolStripMenuItem1.Text = "显示窗口"
        '
        'menu_window_show
        '
        Me.menu_window_show.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示活动窗口ToolStripMenuItem, Me.显示可见窗口ToolStripMenuItem, Me.显示隐藏窗口ToolStripMenuItem, Me.ToolStripMenuItem42, Me.显示所有窗口ToolStripMenuItem})
        Me.menu_window_show.Name = "menu_window_show"
        Me.menu_window_show.OwnerItem = Me.显示ToolStripMenuItem1
        Me.menu_window_show.Size = New System.Drawing.Size(143, 98)
        Me.menu_window_show.Text = "显示活动窗口"
        '
        '显示活动窗口ToolStripMenuItem
        '
        Me.显示活动窗口ToolStripMenuItem.Name = "显示活动窗口ToolStripMenuItem"
        Me.显示活动窗口ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.显示活动窗口ToolStripMenuItem.Text = "显示活动窗口"
        '
        '显示可见窗口ToolStripMenuItem
        '
        Me.显示可见窗口ToolStripMenuItem.Name = "显示可见窗口ToolStripMenuItem"
        Me.显示可见窗口ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.显示可见窗口ToolStripMenuItem.Text = "显示可见窗口"
        '
        '显示隐藏窗口ToolStripMenuItem
        '
        Me.显示隐藏窗口ToolStripMenuItem.Name = "显示隐藏窗口ToolStripMenuItem"
        Me.显示隐藏窗口ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.显示隐藏窗口ToolStripMenuItem.Text = "显示隐藏窗口"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(139, 6)
        '
        '显示所有窗口ToolStripMenuItem
        '
        Me.显示所有窗口ToolStripMenuItem.Name = "显示所有窗口ToolStripMenuItem"
        Me.显示所有窗口ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.显示所有窗口ToolStripMenuItem.Text = "显示所有窗口"
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton25.DropDown = Me.menu_window_show
        Me.ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), System.Drawing.Image)
        Me.ToolStripButton25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripButton25.Text = "显示窗口:"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(115, 6)
        '
        '显示ToolStripMenuItem2
        '
        Me.显示ToolStripMenuItem2.DropDown = Me.menu_window_hide
        Me.显示ToolStripMenuItem2.Name = "显示ToolStripMenuItem2"
        Me.显示ToolStripMenuItem2.Size = New System.Drawing.Size(118, 22)
        Me.显示ToolStripMenuItem2.Text = "显示"
        '
        'menu_window_hide
        '
        Me.menu_window_hide.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.隐藏ToolStripMenuItem, Me.显示ToolStripMenuItem})
        Me.menu_window_hide.Name = "menu_window_hide"
        Me.menu_window_hide.OwnerItem = Me.显示ToolStripMenuItem2
        Me.menu_window_hide.Size = New System.Drawing.Size(95, 48)
        '
        '隐藏ToolStripMenuItem
        '
        Me.隐藏ToolStripMenuItem.Name = "隐藏ToolStripMenuItem"
        Me.隐藏ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.隐藏ToolStripMenuItem.Text = "隐藏"
        '
        '显示ToolStripMenuItem
        '
        Me.显示ToolStripMenuItem.Name = "显示ToolStripMenuItem"
        Me.显示ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.显示ToolStripMenuItem.Text = "显示"
        '
        'ToolStripSplitButton3
        '
        Me.ToolStripSplitButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton3.DropDown = Me.menu_window_hide
        Me.ToolStripSplitButton3.Image = CType(resources.GetObject("ToolStripSplitButton3.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton3.Name = "ToolStripSplitButton3"
        Me.ToolStripSplitButton3.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripSplitButton3.Text = "显示"
        '
        '置顶ToolStripMenuItem
        '
        Me.置顶ToolStripMenuItem.DropDown = Me.menu_window_setpos
        Me.置顶ToolStripMenuItem.Name = "置顶ToolStripMenuItem"
        Me.置顶ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.置顶ToolStripMenuItem.Text = "位置"
        '
        'menu_window_setpos
        '
        Me.menu_window_setpos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.高ToolStripMenuItem, Me.一般ToolStripMenuItem, Me.最底ToolStripMenuItem, Me.ToolStripMenuItem43, Me.最高在所有窗口上面ToolStripMenuItem})
        Me.menu_window_setpos.Name = "menu_window_setpos"
        Me.menu_window_setpos.OwnerItem = Me.ToolStripButton26
        Me.menu_window_setpos.Size = New System.Drawing.Size(95, 98)
        '
        '高ToolStripMenuItem
        '
        Me.高ToolStripMenuItem.Name = "高ToolStripMenuItem"
        Me.高ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.高ToolStripMenuItem.Text = "正常"
        '
        '一般ToolStripMenuItem
        '
        Me.一般ToolStripMenuItem.Name = "一般ToolStripMenuItem"
        Me.一般ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.一般ToolStripMenuItem.Text = "一般"
        Me.一般ToolStripMenuItem.Visible = False
        '
        '最底ToolStripMenuItem
        '
        Me.最底ToolStripMenuItem.Name = "最底ToolStripMenuItem"
        Me.最底ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.最底ToolStripMenuItem.Text = "最底"
        Me.最底ToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(91, 6)
        '
        '最高在所有窗口上面ToolStripMenuItem
        '
        Me.最高在所有窗口上面ToolStripMenuItem.Name = "最高在所有窗口上面ToolStripMenuItem"
        Me.最高在所有窗口上面ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.最高在所有窗口上面ToolStripMenuItem.Text = "置顶"
        '
        '状态ToolStripMenuItem
        '
        Me.状态ToolStripMenuItem.DropDown = Me.menu_window_placement
        Me.状态ToolStripMenuItem.Name = "状态ToolStripMenuItem"
        Me.状态ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.状态ToolStripMenuItem.Text = "状态"
        '
        'menu_window_placement
        '
        Me.menu_window_placement.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.最大化ToolStripMenuItem, Me.最小化ToolStripMenuItem, Me.正常ToolStripMenuItem})
        Me.menu_window_placement.Name = "ContextMenuStrip1"
        Me.menu_window_placement.OwnerItem = Me.状态ToolStripMenuItem
        Me.menu_window_placement.Size = New System.Drawing.Size(107, 70)
        '
        '最大化ToolStripMenuItem
        '
        Me.最大化ToolStripMenuItem.Name = "最大化ToolStripMenuItem"
        Me.最大化ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.最大化ToolStripMenuItem.Text = "最大化"
        '
        '最小化ToolStripMenuItem
        '
        Me.最小化ToolStripMenuItem.Name = "最小化ToolStripMenuItem"
        Me.最小化ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.最小化ToolStripMenuItem.Text = "最小化"
        '
        '正常ToolStripMenuItem
        '
        Me.正常ToolStripMenuItem.Name = "正常ToolStripMenuItem"
        Me.正常ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.正常ToolStripMenuItem.Text = "正　常"
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton29.DropDown = Me.menu_window_placement
        Me.ToolStripButton29.Image = CType(resources.GetObject("ToolStripButton29.Image"), System.Drawing.Image)
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton29.Text = "状态"
        '
        '操作ToolStripMenuItem
        '
        Me.操作ToolStripMenuItem.DropDown = Me.menu_window_close
        Me.操作ToolStripMenuItem.Name = "操作ToolStripMenuItem"
        Me.操作ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.操作ToolStripMenuItem.Text = "操作"
        '
        'menu_window_close
        '
        Me.menu_window_close.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.浏览文件ToolStripMenuItem, Me.关闭窗口ToolStripMenuItem, Me.结束进程ToolStripMenuItem, Me.一键隐藏ToolStripMenuItem})
        Me.menu_window_close.Name = "menu_window_close"
        Me.menu_window_close.OwnerItem = Me.操作ToolStripMenuItem
        Me.menu_window_close.Size = New System.Drawing.Size(119, 92)
        '
        '浏览文件ToolStripMenuItem
        '
        Me.浏览文件ToolStripMenuItem.Name = "浏览文件ToolStripMenuItem"
        Me.浏览文件ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.浏览文件ToolStripMenuItem.Text = "浏览文件"
        '
        '关闭窗口ToolStripMenuItem
        '
        Me.关闭窗口ToolStripMenuItem.Name = "关闭窗口ToolStripMenuItem"
        Me.关闭窗口ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.关闭窗口ToolStripMenuItem.Text = "关闭窗口"
        '
        '结束进程ToolStripMenuItem
        '
        Me.结束进程ToolStripMenuItem.Name = "结束进程ToolStripMenuItem"
        Me.结束进程ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.结束进程ToolStripMenuItem.Text = "结束进程"
        '
        '一键隐藏ToolStripMenuItem
        '
        Me.一键隐藏ToolStripMenuItem.Name = "一键隐藏ToolStripMenuItem"
        Me.一键隐藏ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.一键隐藏ToolStripMenuItem.Text = "一键隐藏"
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton27.DropDown = Me.menu_window_close
        Me.ToolStripButton27.Image = CType(resources.GetObject("ToolStripButton27.Image"), System.Drawing.Image)
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripButton27.Text = "操作:"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton26.DropDown = Me.menu_window_setpos
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripButton26.Text = "置顶"
        Me.ToolStripButton26.ToolTipText = "置于所有窗口的顶层"
        '
        'menu_servers
        '
        Me.menu_servers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem46, Me.查看ToolStripMenuItem, Me.ToolStripMenuItem47, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50})
        Me.menu_servers.Name = "menu_servers"
        Me.menu_servers.Size = New System.Drawing.Size(95, 114)
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.DropDown = Me.menu_servers_servers
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem46.Text = "显示"
        '
        'menu_servers_servers
        '
        Me.menu_servers_servers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统服务ToolStripMenuItem, Me.设备驱动ToolStripMenuItem})
        Me.menu_servers_servers.Name = "menu_servers_servers"
        Me.menu_servers_servers.OwnerItem = Me.ToolStripMenuItem46
        Me.menu_servers_servers.Size = New System.Drawing.Size(119, 48)
        '
        '系统服务ToolStripMenuItem
        '
        Me.系统服务ToolStripMenuItem.Name = "系统服务ToolStripMenuItem"
        Me.系统服务ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.系统服务ToolStripMenuItem.Text = "系统服务"
        '
        '设备驱动ToolStripMenuItem
        '
        Me.设备驱动ToolStripMenuItem.Name = "设备驱动ToolStripMenuItem"
        Me.设备驱动ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.设备驱动ToolStripMenuItem.Text = "设备驱动"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton14.DropDown = Me.menu_servers_servers
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton14.Text = "所有"
        '
        '查看ToolStripMenuItem
        '
        Me.查看ToolStripMenuItem.DropDown = Me.menu_servers_by
        Me.查看ToolStripMenuItem.Name = "查看ToolStripMenuItem"
        Me.查看ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.查看ToolStripMenuItem.Text = "查看"
        '
        'menu_servers_by
        '
        Me.menu_servers_by.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.此服务依赖的服务ToolStripMenuItem, Me.依赖此服务的服务ToolStripMenuItem})
        Me.menu_servers_by.Name = "menu_servers_by"
        Me.menu_servers_by.OwnerItem = Me.查看ToolStripMenuItem
        Me.menu_servers_by.Size = New System.Drawing.Size(167, 48)
        '
        '此服务依赖的服务ToolStripMenuItem
        '
        Me.此服务依赖的服务ToolStripMenuItem.Name = "此服务依赖的服务ToolStripMenuItem"
        Me.此服务依赖的服务ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.此服务依赖的服务ToolStripMenuItem.Text = "此服务依赖的服务"
        '
        '依赖此服务的服务ToolStripMenuItem
        '
        Me.依赖此服务的服务ToolStripMenuItem.Name = "依赖此服务的服务ToolStripMenuItem"
        Me.依赖此服务的服务ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.依赖此服务的服务ToolStripMenuItem.Text = "依赖此服务的服务"
        '
        'ToolStripSplitButton4
        '
        Me.ToolStripSplitButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton4.DropDown = Me.menu_servers_by
        Me.ToolStripSplitButton4.Image = CType(resources.GetObject("ToolStripSplitButton4.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton4.Name = "ToolStripSplitButton4"
        Me.ToolStripSplitButton4.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripSplitButton4.Text = "查看"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.DropDown = Me.menu_servers_todo
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem47.Text = "操作"
        '
        'menu_servers_todo
        '
        Me.menu_servers_todo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.暂停ToolStripMenuItem, Me.恢复ToolStripMenuItem, Me.停止ToolStripMenuItem, Me.启动ToolStripMenuItem})
        Me.menu_servers_todo.Name = "menu_servers_todo"
        Me.menu_servers_todo.OwnerItem = Me.ToolStripMenuItem47
        Me.menu_servers_todo.Size = New System.Drawing.Size(95, 92)
        '
        '暂停ToolStripMenuItem
        '
        Me.暂停ToolStripMenuItem.Name = "暂停ToolStripMenuItem"
        Me.暂停ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.暂停ToolStripMenuItem.Text = "暂停"
        '
        '恢复ToolStripMenuItem
        '
        Me.恢复ToolStripMenuItem.Name = "恢复ToolStripMenuItem"
        Me.恢复ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.恢复ToolStripMenuItem.Text = "恢复"
        '
        '停止ToolStripMenuItem
        '
        Me.停止ToolStripMenuItem.Name = "停止ToolStripMenuItem"
        Me.停止ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.停止ToolStripMenuItem.Text = "停止"
        '
        '启动ToolStripMenuItem
        '
        Me.启动ToolStripMenuItem.Name = "启动ToolStripMenuItem"
        Me.启动ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.启动ToolStripMenuItem.Text = "启动"
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton33.DropDown = Me.menu_servers_todo
        Me.ToolStripButton33.Image = CType(resources.GetObject("ToolStripButton33.Image"), System.Drawing.Image)
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripButton33.Text = "启动"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.DropDown = Me.menu_servers_set
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem49.Text = "设置"
        '
        'menu_servers_set
        '
        Me.menu_servers_set.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.手动ToolStripMenuItem, Me.禁用ToolStripMenuItem, Me.自动ToolStripMenuItem, Me.系统ToolStripMenuItem})
        Me.menu_servers_set.Name = "menu_servers_set"
        Me.menu_servers_set.OwnerItem = Me.ToolStripMenuItem49
        Me.menu_servers_set.Size = New System.Drawing.Size(95, 92)
        '
        '手动ToolStripMenuItem
        '
        Me.手动ToolStripMenuItem.Name = "手动ToolStripMenuItem"
        Me.手动ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.手动ToolStripMenuItem.Text = "手动"
        '
        '禁用ToolStripMenuItem
        '
        Me.禁用ToolStripMenuItem.Name = "禁用ToolStripMenuItem"
        Me.禁用ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.禁用ToolStripMenuItem.Text = "禁用"
        '
        '自动ToolStripMenuItem
        '
        Me.自动ToolStripMenuItem.Name = "自动ToolStripMenuItem"
        Me.自动ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.自动ToolStripMenuItem.Text = "自动"
        '
        '系统ToolStripMenuItem
        '
        Me.系统ToolStripMenuItem.Name = "系统ToolStripMenuItem"
        Me.系统ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.系统ToolStripMenuItem.Text = "系统"
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton36.DropDown = Me.menu_servers_set
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripButton36.Text = "自动"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.DropDown = Me.menu_servers_forwell
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem50.Text = "优化"
        '
        'menu_servers_forwell
        '
        Me.menu_servers_forwell.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.单机无网络连接ToolStripMenuItem})
        Me.menu_servers_forwell.Name = "menu_servers_forwell"
        Me.menu_servers_forwell.OwnerItem = Me.ToolStripMenuItem50
        Me.menu_servers_forwell.Size = New System.Drawing.Size(143, 26)
        '
        '单机无网络连接ToolStripMenuItem
        '
        Me.单机无网络连接ToolStripMenuItem.Name = "单机无网络连接ToolStripMenuItem"
        Me.单机无网络连接ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.单机无网络连接ToolStripMenuItem.Text = "打开优化文件"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.DropDown = Me.menu_servers_forwell
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel6.Text = "优化:"
        '
        '文件FToolStripMenuItem
        '
        Me.文件FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.运行RToolStripMenuItem, Me.退出EToolStripMenuItem})
        Me.文件FToolStripMenuItem.Name = "文件FToolStripMenuItem"
        Me.文件FToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.文件FToolStripMenuItem.Text = "文件(&F)"
        '
        '运行RToolStripMenuItem
        '
        Me.运行RToolStripMenuItem.Name = "运行RToolStripMenuItem"
        Me.运行RToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.运行RToolStripMenuItem.Text = "运行(&R)"
        '
        '退出EToolStripMenuItem
        '
        Me.退出EToolStripMenuItem.Name = "退出EToolStripMenuItem"
        Me.退出EToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.退出EToolStripMenuItem.Text = "退出(&E)"
        '
        '关机SToolStripMenuItem
        '
        Me.关机SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.关机ToolStripMenuItem, Me.快速关机ToolStripMenuItem, Me.定时关机RTToolStripMenuItem})
        Me.关机SToolStripMenuItem.Name = "关机SToolStripMenuItem"
        Me.关机SToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.关机SToolStripMenuItem.Text = "关机(&C)"
        '
        '关机ToolStripMenuItem
        '
        Me.关机ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.关机ToolStripMenuItem.Name = "关机ToolStripMenuItem"
        Me.关机ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.关机ToolStripMenuItem.Text = "关机(&U)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem2.Text = "关机(&C)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem3.Text = "重起(&R)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripMenuItem4.Text = "注销(&L)"
        '
        '快速关机ToolStripMenuItem
        '
        Me.快速关机ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.快速关ToolStripMenuItem, Me.快速重起RToolStripMenuItem})
        Me.快速关机ToolStripMenuItem.Name = "快速关机ToolStripMenuItem"
        Me.快速关机ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.快速关机ToolStripMenuItem.Text = "快速关机(&Q)"
        '
        '快速关ToolStripMenuItem
        '
        Me.快速关ToolStripMenuItem.Name = "快速关ToolStripMenuItem"
        Me.快速关ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.快速关ToolStripMenuItem.Text = "快速关机(&S)"
        '
        '快速重起RToolStripMenuItem
        '
        Me.快速重起RToolStripMenuItem.Name = "快速重起RToolStripMenuItem"
        Me.快速重起RToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.快速重起RToolStripMenuItem.Text = "快速重起(&R)"
        '
        '定时关机RTToolStripMenuItem
        '
        Me.定时关机RTToolStripMenuItem.Name = "定时关机RTToolStripMenuItem"
        Me.定时关机RTToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.定时关机RTToolStripMenuItem.Text = "定时关机(&T)"
        '
        '设置SToolStripMenuItem
        '
        Me.设置SToolStripMenuItem.Name = "设置SToolStripMenuItem"
        Me.设置SToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.设置SToolStripMenuItem.Text = "设置(&S)"
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        Me.帮助HToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.帮助HToolStripMenuItem.Text = "帮助(&H)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status_label1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 368)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(454, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'status_label1
        '
        Me.status_label1.Name = "status_label1"
        Me.status_label1.Size = New System.Drawing.Size(71, 17)
        Me.status_label1.Text = "           "
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BackColor = System.Drawing.SystemColors.Window
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.SplitContainer4.Panel1.Controls.Add(Me.PictureBox1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer4.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer4.Size = New System.Drawing.Size(454, 344)
        Me.SplitContainer4.SplitterDistance = 28
        Me.SplitContainer4.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.valreno.My.Resources.Resources.top
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(454, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(454, 312)
        Me.Panel1.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(454, 312)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lv_autorun)
        Me.TabPage3.Controls.Add(Me.ToolStrip2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(446, 287)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "启动项"
        Me.TabPage3.ToolTipText = "经常查看起动项能及时发现病毒."
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lv_autorun
        '
        Me.lv_autorun.CheckBoxes = True
        Me.lv_autorun.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_ar_name, Me.ch_ar_fp, Me.ch_ar_info, Me.ch_ar_company})
        Me.lv_autorun.ContextMenuStrip = Me.menu_autorun
        Me.lv_autorun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv_autorun.FullRowSelect = True
        Me.lv_autorun.GridLines = True
        Me.lv_autorun.Location = New System.Drawing.Point(3, 28)
        Me.lv_autorun.Name = "lv_autorun"
        Me.lv_autorun.ShowItemToolTips = True
        Me.lv_autorun.Size = New System.Drawing.Size(440, 256)
        Me.lv_autorun.TabIndex = 1
        Me.lv_autorun.UseCompatibleStateImageBehavior = False
        Me.lv_autorun.View = System.Windows.Forms.View.Details
        '
        'ch_ar_name
        '
        Me.ch_ar_name.Text = "项目名称"
        Me.ch_ar_name.Width = 150
        '
        'ch_ar_fp
        '
        Me.ch_ar_fp.DisplayIndex = 3
        Me.ch_ar_fp.Text = "文件路径"
        Me.ch_ar_fp.Width = 191
        '
        'ch_ar_info
        '
        Me.ch_ar_info.DisplayIndex = 1
        Me.ch_ar_info.Text = "描述信息"
        Me.ch_ar_info.Width = 186
        '
        'ch_ar_company
        '
        Me.ch_ar_company.DisplayIndex = 2
        Me.ch_ar_company.Text = "开发商信息"
        Me.ch_ar_company.Width = 142
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripSeparator1, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripSeparator2, Me.ToolStripButton11, Me.ToolStripButton13, Me.ToolStripButton12, Me.ToolStripSeparator3, Me.ToolStripButton23, Me.ToolStripSplitButton2, Me.ToolStripButton7})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(440, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.TabStop = True
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripButton8.Text = "查看文件"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripButton9.Text = "浏览此项"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton10.Text = "属性"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton11.Text = "导入"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton13.Text = "导出"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton12.Text = "收藏"
        Me.ToolStripButton12.ToolTipText = "收藏到注册表的收夹"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton23.Text = "保存"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 16)
        Me.ToolStripButton7.Text = "？"
        Me.ToolStripButton7.ToolTipText = "注册表属性"
        Me.ToolStripButton7.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Controls.Add(Me.ToolStrip3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(446, 287)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "进　程"
        Me.TabPage4.ToolTipText = "最强大的程序阻止工具."
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lvproc)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 28)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(440, 256)
        Me.Panel5.TabIndex = 5
        '
        'lvproc
        '
        Me.lvproc.CheckBoxes = True
        Me.lvproc.ContextMenuStrip = Me.menu_proc
        Me.lvproc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvproc.FullRowSelect = True
        Me.lvproc.GridLines = True
        Me.lvproc.Location = New System.Drawing.Point(0, 0)
        Me.lvproc.Name = "lvproc"
        Me.lvproc.ShowItemToolTips = True
        Me.lvproc.Size = New System.Drawing.Size(440, 256)
        Me.lvproc.TabIndex = 0
        Me.lvproc.UseCompatibleStateImageBehavior = False
        Me.lvproc.View = System.Windows.Forms.View.Details
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.Controls.Add(Me.SplitContainer3)
        Me.Panel3.Location = New System.Drawing.Point(33, 89)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(131, 68)
        Me.Panel3.TabIndex = 4
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.SystemColors.Info
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TreeView2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.ListView1)
        Me.SplitContainer3.Size = New System.Drawing.Size(131, 68)
        Me.SplitContainer3.SplitterDistance = 33
        Me.SplitContainer3.TabIndex = 0
        '
        'TreeView2
        '
        Me.TreeView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView2.Location = New System.Drawing.Point(0, 0)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.Size = New System.Drawing.Size(33, 68)
        Me.TreeView2.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(94, 68)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripButton15, Me.ToolStripButton16, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripLabel2, Me.ToolStripButton19, Me.ToolStripButton20, Me.ToolStripButton21, Me.ToolStripSeparator6, Me.ToolStripButton22})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(440, 25)
        Me.ToolStrip3.TabIndex = 3
        Me.ToolStrip3.TabStop = True
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel1.Text = "显示:"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton15.Text = "进程"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton16.Text = "线程"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton17.Text = "模块"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel2.Text = "操作:"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton22.Text = "保存"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lvwin)
        Me.TabPage5.Controls.Add(Me.ToolStrip4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(446, 287)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "窗　口"
        Me.TabPage5.ToolTipText = "实现了一键隐藏的功能"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lvwin
        '
        Me.lvwin.CheckBoxes = True
        Me.lvwin.ContextMenuStrip = Me.menu_show
        Me.lvwin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvwin.FullRowSelect = True
        Me.lvwin.GridLines = True
        Me.lvwin.Location = New System.Drawing.Point(3, 28)
        Me.lvwin.Name = "lvwin"
        Me.lvwin.ShowItemToolTips = True
        Me.lvwin.Size = New System.Drawing.Size(440, 256)
        Me.lvwin.TabIndex = 1
        Me.lvwin.UseCompatibleStateImageBehavior = False
        Me.lvwin.View = System.Windows.Forms.View.Details
        '
        'ToolStrip4
        '
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton25, Me.ToolStripSeparator4, Me.ToolStripButton26, Me.ToolStripSeparator5, Me.ToolStripButton29, Me.ToolStripButton30, Me.ToolStripSplitButton3, Me.ToolStripSeparator7, Me.ToolStripButton27})
        Me.ToolStrip4.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(440, 25)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.TabStop = True
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.lvsvr)
        Me.TabPage8.Controls.Add(Me.Ts_servers)
        Me.TabPage8.Location = New System.Drawing.Point(4, 21)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(446, 287)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "服　务"
        Me.TabPage8.ToolTipText = "服务也是一种程序,并非是服务就不是病毒."
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'lvsvr
        '
        Me.lvsvr.CheckBoxes = True
        Me.lvsvr.ContextMenuStrip = Me.menu_servers
        Me.lvsvr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvsvr.FullRowSelect = True
        Me.lvsvr.GridLines = True
        Me.lvsvr.Location = New System.Drawing.Point(3, 28)
        Me.lvsvr.Name = "lvsvr"
        Me.lvsvr.ShowItemToolTips = True
        Me.lvsvr.Size = New System.Drawing.Size(440, 256)
        Me.lvsvr.SmallImageList = Me.ImageList1
        Me.lvsvr.TabIndex = 1
        Me.lvsvr.UseCompatibleStateImageBehavior = False
        Me.lvsvr.View = System.Windows.Forms.View.Details
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "aaaaaa.jpg")
        Me.ImageList1.Images.SetKeyName(1, "aaaaaaaaaaaaaaa.jpg")
        Me.ImageList1.Images.SetKeyName(2, "bbbbbbbbbb.jpg")
        Me.ImageList1.Images.SetKeyName(3, "ccccc.jpg")
        Me.ImageList1.Images.SetKeyName(4, "cccccc.jpg")
        Me.ImageList1.Images.SetKeyName(5, "ffff.jpg")
        Me.ImageList1.Images.SetKeyName(6, "jjjjj.jpg")
        Me.ImageList1.Images.SetKeyName(7, "ooooo.jpg")
        Me.ImageList1.Images.SetKeyName(8, "ppppp.jpg")
        Me.ImageList1.Images.SetKeyName(9, "Sunset.jpg")
        Me.ImageList1.Images.SetKeyName(10, "ttttt.jpg")
        Me.ImageList1.Images.SetKeyName(11, "Water lilies.jpg")
        Me.ImageList1.Images.SetKeyName(12, "wwwww.jpg")
        Me.ImageList1.Images.SetKeyName(13, "yyyy.jpg")
        Me.ImageList1.Images.SetKeyName(14, "zzzzz.jpg")
        Me.ImageList1.Images.SetKeyName(15, "复件 aaaaaa.jpg")
        '
        'Ts_servers
        '
        Me.Ts_servers.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Ts_servers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.ToolStripButton14, Me.ToolStripSplitButton4, Me.ToolStripSeparator9, Me.ToolStripLabel4, Me.ToolStripButton33, Me.ToolStripSeparator8, Me.ToolStripLabel5, Me.ToolStripButton36, Me.ToolStripLabel6, Me.ToolStripSeparator12, Me.ToolStripButton24})
        Me.Ts_servers.Location = New System.Drawing.Point(3, 3)
        Me.Ts_servers.Name = "Ts_servers"
        Me.Ts_servers.Size = New System.Drawing.Size(440, 25)
        Me.Ts_servers.TabIndex = 0
        Me.Ts_servers.TabStop = True
        Me.Ts_servers.Text = "ToolStrip6"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel3.Text = "显示:"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel4.Text = "操作:"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel5.Text = "设置:"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton24.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存选中项ToolStripMenuItem})
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripButton24.Text = "保存"
        Me.ToolStripButton24.ToolTipText = "保存所有的项"
        '
        '保存选中项ToolStripMenuItem
        '
        Me.保存选中项ToolStripMenuItem.Name = "保存选中项ToolStripMenuItem"
        Me.保存选中项ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.保存选中项ToolStripMenuItem.Text = "保存选中项"
        Me.保存选中项ToolStripMenuItem.ToolTipText = "只保存选中项的首列"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 20)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem60.Text = "结束进程"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem61.Text = "暂停程序"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem62.Text = "继续程序"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem64, Me.ToolStripMenuItem65, Me.ToolStripMenuItem66, Me.ToolStripMenuItem67, Me.ToolStripMenuItem68, Me.ToolStripMenuItem69})
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem63.Text = "设置进程优先级"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem64.Text = "实时（最高）"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem65.Text = "高"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem66.Text = "高于标准"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem67.Text = "标准"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem68.Text = "底于标准"
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        Me.ToolStripMenuItem69.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem69.Text = "底"
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        Me.ToolStripMenuItem70.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem70.Text = "浏览文件"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        Me.ToolStripMenuItem71.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem71.Text = "禁止运行"
        Me.ToolStripMenuItem71.ToolTipText = "通过系统禁止此程序的运行，务必不能禁用系统程序" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "和。离开本软件此功能仍然有效。"
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        Me.ToolStripMenuItem72.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem72.Text = "挂起线程"
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        Me.ToolStripMenuItem73.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem73.Text = "恢复线程"
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem74.Text = "注销模块"
        '
        'ToolStripMenuItem75
        '
        Me.ToolStripMenuItem75.Name = "ToolStripMenuItem75"
        Me.ToolStripMenuItem75.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem75.Text = "注册模块"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(127, 6)
        Me.ToolStripSeparator11.Visible = False
        '
        'ToolStripMenuItem76
        '
        Me.ToolStripMenuItem76.Name = "ToolStripMenuItem76"
        Me.ToolStripMenuItem76.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem76.Text = "复制文件到"
        Me.ToolStripMenuItem76.Visible = False
        '
        'ToolStripMenuItem77
        '
        Me.ToolStripMenuItem77.Name = "ToolStripMenuItem77"
        Me.ToolStripMenuItem77.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem77.Text = "浏览文件"
        '
        'ToolStripMenuItem78
        '
        Me.ToolStripMenuItem78.Name = "ToolStripMenuItem78"
        Me.ToolStripMenuItem78.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem78.Text = "关闭窗口"
        '
        'ToolStripMenuItem79
        '
        Me.ToolStripMenuItem79.Name = "ToolStripMenuItem79"
        Me.ToolStripMenuItem79.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem79.Text = "结束进程"
        '
        'ToolStripMenuItem80
        '
        Me.ToolStripMenuItem80.Name = "ToolStripMenuItem80"
        Me.ToolStripMenuItem80.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem80.Text = "一键隐藏"
        '
        'ToolStripMenuItem81
        '
        Me.ToolStripMenuItem81.Name = "ToolStripMenuItem81"
        Me.ToolStripMenuItem81.Size = New System.Drawing.Size(106, 22)
        Me.ToolStripMenuItem81.Text = "最大化"
        '
        'ToolStripMenuItem82
        '
        Me.ToolStripMenuItem82.Name = "ToolStripMenuItem82"
        Me.ToolStripMenuItem82.Size = New System.Drawing.Size(106, 22)
        Me.ToolStripMenuItem82.Text = "最小化"
        '
        'ToolStripMenuItem83
        '
        Me.ToolStripMenuItem83.Name = "ToolStripMenuItem83"
        Me.ToolStripMenuItem83.Size = New System.Drawing.Size(106, 22)
        Me.ToolStripMenuItem83.Text = "正　常"
        '
        'ToolStripMenuItem84
        '
        Me.ToolStripMenuItem84.Name = "ToolStripMenuItem84"
        Me.ToolStripMenuItem84.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItem84.Text = "此服务依赖的服务"
        '
        'ToolStripMenuItem85
        '
        Me.ToolStripMenuItem85.Name = "ToolStripMenuItem85"
        Me.ToolStripMenuItem85.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItem85.Text = "依赖此服务的服务"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem18.Text = "暂停"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem19.Text = "恢复"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem20.Text = "停止"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem44.Text = "启动"
        '
        'ToolStripMenuItem87
        '
        Me.ToolStripMenuItem87.Name = "ToolStripMenuItem87"
        Me.ToolStripMenuItem87.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem88
        '
        Me.ToolStripMenuItem88.Name = "ToolStripMenuItem88"
        Me.ToolStripMenuItem88.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem89
        '
        Me.ToolStripMenuItem89.Name = "ToolStripMenuItem89"
        Me.ToolStripMenuItem89.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem90
        '
        Me.ToolStripMenuItem90.Name = "ToolStripMenuItem90"
        Me.ToolStripMenuItem90.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem91
        '
        Me.ToolStripMenuItem91.Name = "ToolStripMenuItem91"
        Me.ToolStripMenuItem91.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem92
        '
        Me.ToolStripMenuItem92.Name = "ToolStripMenuItem92"
        Me.ToolStripMenuItem92.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem93
        '
        Me.ToolStripMenuItem93.Name = "ToolStripMenuItem93"
        Me.ToolStripMenuItem93.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 21)
        '
        'ToolStripMenuItem94
        '
        Me.ToolStripMenuItem94.Name = "ToolStripMenuItem94"
        Me.ToolStripMenuItem94.Size = New System.Drawing.Size(32, 19)
        Me.ToolStripMenuItem94.Text = "ToolStripMenuItem94"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton1.Text = "前进"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton2.Text = "后退"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton3.Text = "跳转"
        '
        'form_notify
        '
        Me.form_notify.ContextMenuStrip = Me.menu_form_notify
        Me.form_notify.Icon = CType(resources.GetObject("form_notify.Icon"), System.Drawing.Icon)
        Me.form_notify.Text = "系统辅助管理器"
        Me.form_notify.Visible = True
        '
        'menu_form_notify
        '
        Me.menu_form_notify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示ToolStripMenuItem4, Me.隐藏ToolStripMenuItem1})
        Me.menu_form_notify.Name = "menu_form_notify"
        Me.menu_form_notify.Size = New System.Drawing.Size(95, 48)
        '
        '显示ToolStripMenuItem4
        '
        Me.显示ToolStripMenuItem4.Name = "显示ToolStripMenuItem4"
        Me.显示ToolStripMenuItem4.Size = New System.Drawing.Size(94, 22)
        Me.显示ToolStripMenuItem4.Text = "显示"
        '
        '隐藏ToolStripMenuItem1
        '
        Me.隐藏ToolStripMenuItem1.Name = "隐藏ToolStripMenuItem1"
        Me.隐藏ToolStripMenuItem1.Size = New System.Drawing.Size(94, 22)
        Me.隐藏ToolStripMenuItem1.Text = "隐藏"
        '
        'valreno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 390)
        Me.Controls.Add(Me.SplitContainer4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "valreno"
        Me.Text = "系统辅助管理器"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.menu_autorun.ResumeLayout(False)
        Me.menu_autorun_show.ResumeLayout(False)
        Me.menu_autorun_open.ResumeLayout(False)
        Me.menu_web.ResumeLayout(False)
        Me.menu_proc.ResumeLayout(False)
        Me.menu_proc_process.ResumeLayout(False)
        Me.menu_proc_thread.ResumeLayout(False)
        Me.menu_proc_moudle.ResumeLayout(False)
        Me.menu_show.ResumeLayout(False)
        Me.menu_window_show.ResumeLayout(False)
        Me.menu_window_hide.ResumeLayout(False)
        Me.menu_window_setpos.ResumeLayout(False)
        Me.menu_window_placement.ResumeLayout(False)
        Me.menu_window_close.ResumeLayout(False)
        Me.menu_servers.ResumeLayout(False)
        Me.menu_servers_servers.ResumeLayout(False)
        Me.menu_servers_by.ResumeLayout(False)
        Me.menu_servers_todo.ResumeLayout(False)
        Me.menu_servers_set.ResumeLayout(False)
        Me.menu_servers_forwell.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.Ts_servers.ResumeLayout(False)
        Me.Ts_servers.PerformLayout()
        Me.menu_form_notify.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
