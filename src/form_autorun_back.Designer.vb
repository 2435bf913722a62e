<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_autorun_back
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
        Me.lv_autorun_back = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'lv_autorun_back
        '
        Me.lv_autorun_back.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv_autorun_back.FullRowSelect = True
        Me.lv_autorun_back.GridLines = True
        Me.lv_autorun_back.Location = New System.Drawing.Point(0, 0)
        Me.lv_autorun_back.Name = "lv_autorun_back"
        Me.lv_autorun_back.ShowItemToolTips = True
        Me.lv_autorun_back.Size = New System.Drawing.Size(600, 266)
        Me.lv_autorun_back.TabIndex = 0
        Me.lv_autorun_back.UseCompatibleStateImageBehavior = False
        Me.lv_autorun_back.View = System.Windows.Forms.View.Details
        '
        'form_autorun_back
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 266)
        Me.Controls.Add(Me.lv_autorun_back)
        Me.Name = "form_autorun_back"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "被删除的启动项"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lv_autorun_back As System.Windows.Forms.ListView
End Class
