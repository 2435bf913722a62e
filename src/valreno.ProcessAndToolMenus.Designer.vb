Partial Class valreno
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 打开系统配置程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_proc_thread As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 挂起线程ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 恢复线程ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_proc_moudle As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 注销模块ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 注册模块ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_proc As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 进程ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 线程ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 模块ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 保存ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 电子书批量制作ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 生成列表文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 批量压缩文件夹ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 复制文件到ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 生成htm网页文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 阻止程序运行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 选择要阻止的程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查看被阻止的程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查看被删除的项ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置进程优先级ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 实时最高ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
