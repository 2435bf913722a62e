' Declares the controls of a Windows Forms window as fields of the partial class valreno, which
' the DesignerGenerated attribute marks as forms-designer output. Each control field is declared
' WithEvents. That lets any method of the class handle a control's events with a Handles clause,
' and the binding moves with the field if it is reassigned. Two plain private fields hold a
' Boolean and an Integer that the class's methods share. The Imports let the shared members of
' Math and Thread, among others, be called unqualified.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.Math
Imports System.Object
Imports System.Threading.Thread
Imports ExeNeaverRun
Imports System.Drawing
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.CompilerServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class valreno
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

#Region "声明组件"
    ''' <summary>
    ''' Menu bar and status bar. These declarations do not decide which strip holds which item: a
    ''' ToolStripMenuItem shows only in the strip whose Items collection it is added to.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' The tab pages are numbered 3, 4, 5 and 8. No TabPage1, TabPage2, TabPage6 or TabPage7 field
    ''' exists, so code must not assume a contiguous numbering.
    ''' </summary>
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Renaming a WithEvents field such as these means renaming it in every Handles clause that
    ''' names it too, or the class stops compiling.
    ''' </summary>
    Friend WithEvents 文件FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关机SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Its Items collection starts empty and SelectedIndex is -1 until an item is chosen or set, so
    ''' code reading the selection must allow for -1.
    ''' </summary>
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 运行RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关机ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 快速关机ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 快速关ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 快速重起RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 定时关机RTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A single ToolTip instance can attach text to any number of controls through SetToolTip, so
    ''' no per-control tooltip fields are needed.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 定时关机TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置SToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助HToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to some control's ContextMenuStrip
    ''' property or shown explicitly with Show.
    ''' </summary>
    Friend WithEvents menu_proc_process As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 资源管理器EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保持在最前端FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ListView and TreeView items pick images by index or key from an ImageList. Reordering its
    ''' images shifts every index-based reference.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The four ch_ar_ column headers take effect in Details view. Each ListViewItem's SubItems
    ''' must be added in the same order as these columns, or values land under the wrong heading.
    ''' </summary>
    Friend WithEvents lv_autorun As System.Windows.Forms.ListView
    Friend WithEvents ch_ar_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_ar_info As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_ar_company As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_ar_fp As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A split button raises ButtonClick for its main face and opens its DropDownItems from the
    ''' arrow, so the two parts need separate handling.
    ''' </summary>
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents menu_autorun_show As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示系统加载模块ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示系统通知ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' TreeView2 and ListView1 share SplitContainer3 inside Panel3, so resizing the splitter trades
    ''' width between them.
    ''' </summary>
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents menu_autorun As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItem38, 40 and 41 are declared as ToolStripSeparator despite their names.
    ''' Casting them to ToolStripMenuItem throws InvalidCastException, and they raise no Click of
    ''' their own.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 显示所有ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Process-related list, by the field name only. Its columns are not declared as ColumnHeader
    ''' fields here, unlike lv_autorun's.
    ''' </summary>
    Friend WithEvents lvproc As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' The declared type governs, not the name. ToolStripButton18 and ToolStripButton30 are
    ''' separators, while ToolStripButton25 and ToolStripButton26 are split buttons with a
    ''' ButtonClick event and DropDownItems.
    ''' </summary>
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSplitButton3 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Items in this menu and in menu_window_setpos are ordinary ToolStripMenuItems. Checked state
    ''' on any of them changes only if code or CheckOnClick sets it.
    ''' </summary>
    Friend WithEvents menu_window_show As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示活动窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示可见窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示隐藏窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 显示所有窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_window_setpos As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 高ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 一般ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最底ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ifproc and proid are plain Private fields, not WithEvents, so no Handles clause can bind to
    ''' them. Until assigned, ifproc is False and proid is 0, the Visual Basic defaults.
    ''' </summary>
    Private ifproc As Boolean
    Private proid As Integer
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Code using FBD should check that ShowDialog returned DialogResult.OK before trusting
    ''' SelectedPath, because Cancel still returns control to the caller.
    ''' </summary>
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' ToolStripButton24 is a split button, not a plain button. Its click on the main face arrives
    ''' through ButtonClick.
    ''' </summary>
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents 保存选中项ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 浏览文件ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文件属性ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 从文件优化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripStatusLabel displays whatever its Text property is set to, so status messages
    ''' change by assigning that property.
    ''' </summary>
    Friend WithEvents status_label1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A drop-down button, unlike the split buttons above, opens its list wherever it is clicked
    ''' and has no separate ButtonClick face.
    ''' </summary>
    Friend WithEvents ToolStripButton33 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置一键隐藏的按键ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem87 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem88 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem89 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem91 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem92 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem93 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A text box hosted in a tool strip. Its Text starts empty, so code parsing it must handle an
    ''' empty string.
    ''' </summary>
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem94 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Tempmenu is a WithEvents field like the rest, so a Handles clause on it stays bound even if
    ''' a different ToolStripMenuItem is assigned to it later.
    ''' </summary>
    Friend WithEvents Tempmenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' menu_web mixes menu items with ToolStripMenuItem95 and ToolStripMenuItem96, which are
    ''' separators and must not be cast to ToolStripMenuItem.
    ''' </summary>
    Friend WithEvents menu_web As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 保存SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem95 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印预览ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 页面设置TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem96 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 属性EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripButton5 is a drop-down button, not a plain ToolStripButton. Its choices live in
    ''' DropDownItems rather than in a Click handler alone.
    ''' </summary>
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' A context menu strip whose items are the two "打开系统" menu items declared next. Like the
    ''' others, it shows only where it is attached or shown.
    ''' </summary>
    Friend WithEvents menu_autorun_open As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 打开系统编辑器ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开系统配置程序ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置窗体透明度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭图标ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A NotifyIcon shows in the notification area only while Visible is True and an Icon is set.
    ''' Its right-click menu appears only if a ContextMenuStrip, such as menu_form_notify, is
    ''' assigned to it.
    ''' </summary>
    Friend WithEvents form_notify As System.Windows.Forms.NotifyIcon
    Friend WithEvents 显示隐藏图标ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Menu fields for the notification-area icon. They behave like any other ContextMenuStrip and
    ''' items, with nothing tying them to form_notify in these declarations.
    ''' </summary>
    Friend WithEvents menu_form_notify As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 隐藏ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

#End Region

End Class
