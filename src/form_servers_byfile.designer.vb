<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_servers_byfile
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_servers_byfile))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.allset = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.禁用ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.手动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.自动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.alldo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.启动ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.暂停ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.重起ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.停止ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lv = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.ToolStrip1.SuspendLayout()
        Me.allset.SuspendLayout()
        Me.alldo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton5, Me.ToolStripButton3, Me.ToolStripDropDownButton1, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(426, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton1.Text = "打开"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton2.Text = "删除"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton5.Text = "全选"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.DropDown = Me.allset
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButton3.Text = "设置选中"
        '
        'allset
        '
        Me.allset.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.禁用ToolStripMenuItem, Me.手动ToolStripMenuItem, Me.自动ToolStripMenuItem, Me.系统ToolStripMenuItem})
        Me.allset.Name = "ContextMenuStrip1"
        Me.allset.OwnerItem = Me.ToolStripButton3
        Me.allset.Size = New System.Drawing.Size(95, 92)
        '
        '禁用ToolStripMenuItem
        '
        Me.禁用ToolStripMenuItem.Name = "禁用ToolStripMenuItem"
        Me.禁用ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.禁用ToolStripMenuItem.Text = "禁用"
        '
        '手动ToolStripMenuItem
        '
        Me.手动ToolStripMenuItem.Name = "手动ToolStripMenuItem"
        Me.手动ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.手动ToolStripMenuItem.Text = "手动"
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
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDown = Me.alldo
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripDropDownButton1.Text = "操作选中"
        '
        'alldo
        '
        Me.alldo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.启动ToolStripMenuItem, Me.暂停ToolStripMenuItem, Me.重起ToolStripMenuItem, Me.停止ToolStripMenuItem})
        Me.alldo.Name = "alldo"
        Me.alldo.OwnerItem = Me.ToolStripDropDownButton1
        Me.alldo.Size = New System.Drawing.Size(95, 92)
        '
        '启动ToolStripMenuItem
        '
        Me.启动ToolStripMenuItem.Name = "启动ToolStripMenuItem"
        Me.启动ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.启动ToolStripMenuItem.Text = "启动"
        '
        '暂停ToolStripMenuItem
        '
        Me.暂停ToolStripMenuItem.Name = "暂停ToolStripMenuItem"
        Me.暂停ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.暂停ToolStripMenuItem.Text = "暂停"
        '
        '重起ToolStripMenuItem
        '
        Me.重起ToolStripMenuItem.Name = "重起ToolStripMenuItem"
        Me.重起ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.重起ToolStripMenuItem.Text = "继续"
        '
        '停止ToolStripMenuItem
        '
        Me.停止ToolStripMenuItem.Name = "停止ToolStripMenuItem"
        Me.停止ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.停止ToolStripMenuItem.Text = "停止"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton4.Text = "刷新"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 297)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(426, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lv
        '
        Me.lv.CheckBoxes = True
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.Location = New System.Drawing.Point(0, 25)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(426, 272)
        Me.lv.TabIndex = 2
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "服务器名称"
        Me.ColumnHeader1.Width = 290
        '
        'OFD
        '
        Me.OFD.ShowHelp = True
        '
        'form_servers_byfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 319)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_servers_byfile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "服务优化"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.allset.ResumeLayout(False)
        Me.alldo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents allset As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 禁用ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 手动ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 自动ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents alldo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 启动ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 暂停ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 重起ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 停止ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
