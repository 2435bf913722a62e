Imports System.Drawing
Imports System.Net.Sockets
Imports System.ServiceProcess
Imports ExeNeaverRun
Imports Microsoft.VisualBasic.CompilerServices
Partial Public Class valreno
	Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

#End Region

End Class
