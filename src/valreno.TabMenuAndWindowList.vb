' Keeps one shared menu item in step with the selected tab, and lists windows on menu command.
' When a tab is about to be selected, menu_hide gives Tempmenu that tab's dropdown and caption.
' Each window-list menu handler builds a new Clwin, assigns it lvwin, then calls one of its
' listing methods.
Imports System.Security.Cryptography
Imports System.Resources
Imports System.Data.SqlClient

Imports System.Net.Sockets


Partial Public Class valreno
    Inherits System.Windows.Forms.Form

#Region "事件"

    ''' <summary>
    ''' Selecting fires before the page changes, and e.TabPageIndex is the target tab. Errors from
    ''' menu_hide are swallowed and e.Cancel is never set, so the switch always goes ahead.
    ''' </summary>
    Private Sub TabControl1_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        Try
            menu_hide(e.TabPageIndex)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only indexes 0 to 3 change anything. For example, index 2 gives Tempmenu the menu_show
    ''' dropdown and the caption "窗口(&amp;W)", where &amp; marks W as the Alt access key. Any other
    ''' index, including the empty cases 5 to 7, leaves Tempmenu as the last matched tab set it.
    ''' </summary>
    Private Sub menu_hide(ByVal index As Integer)
        Try
            Select Case index
                Case 0
                    Tempmenu.DropDown = menu_autorun
                    Tempmenu.Text = "起动项(&A)"
                Case 1
                    Tempmenu.DropDown = menu_proc
                    Tempmenu.Text = "进程(&P)"
                Case 2
                    Tempmenu.DropDown = menu_show
                    Tempmenu.Text = "窗口(&W)"
                Case 3
                    Tempmenu.DropDown = menu_servers
                    Tempmenu.Text = "服务(&V)"
                Case 5
                Case 6
                Case 7
                Case Else
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub 页面设置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "窗口进程树"

    Private Sub 显示活动窗口ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示活动窗口ToolStripMenuItem.Click
        ' Each click builds a new Clwin, so nothing carries over between listings.
        Dim clw As New Clwin
        Try
            clw.listview = lvwin

            ' As in the visible and hidden handlers, an error is shown in a message box.
            clw.listmainwin()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 显示可见窗口ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示可见窗口ToolStripMenuItem.Click
        Dim clw As New Clwin
        Try
            clw.listview = lvwin

            ' This differs from the hidden-window handler only in passing 1 rather than 2 to
            ' List_ActiveAllWindows.
            clw.List_ActiveAllWindows(1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 显示隐藏窗口ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示隐藏窗口ToolStripMenuItem.Click
        Dim clw As New Clwin
        Try
            clw.listview = lvwin
            clw.List_ActiveAllWindows(2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
