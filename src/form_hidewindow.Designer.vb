<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_hidewindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_hidewindow))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.RCTRLSHOW = New System.Windows.Forms.RadioButton
        Me.RALTSHOW = New System.Windows.Forms.RadioButton
        Me.ks = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.RCTRLHIDE = New System.Windows.Forms.RadioButton
        Me.RALTHIDE = New System.Windows.Forms.RadioButton
        Me.kh = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RCTRLSHOW)
        Me.GroupBox1.Controls.Add(Me.RALTSHOW)
        Me.GroupBox1.Controls.Add(Me.ks)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(205, 67)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "显示"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(103, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "键："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(68, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "+"
        '
        'RCTRLSHOW
        '
        Me.RCTRLSHOW.AutoSize = True
        Me.RCTRLSHOW.Location = New System.Drawing.Point(6, 42)
        Me.RCTRLSHOW.Name = "RCTRLSHOW"
        Me.RCTRLSHOW.Size = New System.Drawing.Size(47, 16)
        Me.RCTRLSHOW.TabIndex = 2
        Me.RCTRLSHOW.TabStop = True
        Me.RCTRLSHOW.Text = "Ctrl"
        Me.RCTRLSHOW.UseVisualStyleBackColor = True
        '
        'RALTSHOW
        '
        Me.RALTSHOW.AutoSize = True
        Me.RALTSHOW.Location = New System.Drawing.Point(6, 20)
        Me.RALTSHOW.Name = "RALTSHOW"
        Me.RALTSHOW.Size = New System.Drawing.Size(41, 16)
        Me.RALTSHOW.TabIndex = 1
        Me.RALTSHOW.TabStop = True
        Me.RALTSHOW.Text = "Alt"
        Me.RALTSHOW.UseVisualStyleBackColor = True
        '
        'ks
        '
        Me.ks.FormattingEnabled = True
        Me.ks.Items.AddRange(New Object() {"Home", "End", "Page Up", "Page Down", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12"})
        Me.ks.Location = New System.Drawing.Point(138, 29)
        Me.ks.Name = "ks"
        Me.ks.Size = New System.Drawing.Size(67, 20)
        Me.ks.TabIndex = 0
        Me.ks.Text = "Home"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.RCTRLHIDE)
        Me.GroupBox2.Controls.Add(Me.RALTHIDE)
        Me.GroupBox2.Controls.Add(Me.kh)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(205, 70)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "隐藏"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(103, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "键："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(68, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "+"
        '
        'RCTRLHIDE
        '
        Me.RCTRLHIDE.AutoSize = True
        Me.RCTRLHIDE.Location = New System.Drawing.Point(6, 42)
        Me.RCTRLHIDE.Name = "RCTRLHIDE"
        Me.RCTRLHIDE.Size = New System.Drawing.Size(47, 16)
        Me.RCTRLHIDE.TabIndex = 2
        Me.RCTRLHIDE.TabStop = True
        Me.RCTRLHIDE.Text = "Ctrl"
        Me.RCTRLHIDE.UseVisualStyleBackColor = True
        '
        'RALTHIDE
        '
        Me.RALTHIDE.AutoSize = True
        Me.RALTHIDE.Location = New System.Drawing.Point(6, 20)
        Me.RALTHIDE.Name = "RALTHIDE"
        Me.RALTHIDE.Size = New System.Drawing.Size(41, 16)
        Me.RALTHIDE.TabIndex = 1
        Me.RALTHIDE.TabStop = True
        Me.RALTHIDE.Text = "Alt"
        Me.RALTHIDE.UseVisualStyleBackColor = True
        '
        'kh
        '
        Me.kh.FormattingEnabled = True
        Me.kh.Items.AddRange(New Object() {"Home", "End", "Page Up", "Page Down", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12"})
        Me.kh.Location = New System.Drawing.Point(138, 29)
        Me.kh.Name = "kh"
        Me.kh.Size = New System.Drawing.Size(67, 20)
        Me.kh.TabIndex = 0
        Me.kh.Text = "End"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(150, 170)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(61, 20)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "默认"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 170)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(63, 20)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "确定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(82, 170)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 20)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "应用"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'form_hidewindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(229, 199)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_hidewindow"
        Me.Text = "设置一键隐藏的按键"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RCTRLSHOW As System.Windows.Forms.RadioButton
    Friend WithEvents RALTSHOW As System.Windows.Forms.RadioButton
    Friend WithEvents ks As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RCTRLHIDE As System.Windows.Forms.RadioButton
    Friend WithEvents RALTHIDE As System.Windows.Forms.RadioButton
    Friend WithEvents kh As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
