<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_about
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lb_name = New System.Windows.Forms.Label()
        Me.lb_version = New System.Windows.Forms.Label()
        Me.bt_ok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_name
        '
        Me.lb_name.AutoSize = True
        Me.lb_name.Location = New System.Drawing.Point(24, 20)
        Me.lb_name.Name = "lb_name"
        Me.lb_name.TabIndex = 0
        Me.lb_name.Text = "系统辅助管理器"
        '
        'lb_version
        '
        Me.lb_version.AutoSize = True
        Me.lb_version.Location = New System.Drawing.Point(24, 48)
        Me.lb_version.Name = "lb_version"
        Me.lb_version.TabIndex = 1
        '
        'bt_ok
        '
        Me.bt_ok.Location = New System.Drawing.Point(168, 80)
        Me.bt_ok.Name = "bt_ok"
        Me.bt_ok.Size = New System.Drawing.Size(75, 23)
        Me.bt_ok.TabIndex = 2
        Me.bt_ok.Text = "确定"
        '
        'form_about
        '
        Me.AcceptButton = Me.bt_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 116)
        Me.Controls.Add(Me.lb_name)
        Me.Controls.Add(Me.lb_version)
        Me.Controls.Add(Me.bt_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_about"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "关于"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lb_name As System.Windows.Forms.Label
    Friend WithEvents lb_version As System.Windows.Forms.Label
    Friend WithEvents bt_ok As System.Windows.Forms.Button
End Class
