' Loads a list of service names from a chosen text file into the list view lv, lets the user prune
' or check the entries, and applies start-mode or start/pause/stop commands to every checked entry
' through a Clservers instance. The path of the last opened file is kept in filepath so the
' refresh button can reread it. The menu actions read lv.CheckedItems, so checking entries comes
' before any command.
Imports System.Windows.Forms

Public Class form_servers_byfile
    Dim filepath As String
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' Two filter entries are defined, and the dialog opens on the first one, which shows
            ' .text files.
            OFD.Filter = "*.text|*.text|*.txt|*.txt"
            OFD.InitialDirectory = My.Application.Info.DirectoryPath
            OFD.RestoreDirectory = False
            OFD.FileName = ""
            ' Cancelling leaves both filepath and the current list unchanged.
            If OFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            filepath = OFD.FileName
            fresh(filepath)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills lv from the file at fs, one item per field read by Input. Any read error is swallowed
    ''' and leaves whatever items were already added.
    ''' </summary>
    Public Sub fresh(ByVal fs As String)
        Dim i As Integer
        Try
            i = FreeFile()
            ' The list is cleared only after the open succeeds, so a missing or null path keeps
            ' the old items on screen.
            FileOpen(i, fs, OpenMode.Input)
            Dim x As String = ""
            lv.Items.Clear()
            Do While Not EOF(i)
                Input(i, x)
                ' The length is tested before trimming, so "a" is skipped and " ab" becomes "ab",
                ' but two spaces pass the test and add an empty item.
                If Len(x) > 1 Then
                    lv.Items.Add(x.Trim)
                End If
            Loop
        Catch ex As Exception

        End Try
        ' FileClose runs outside the Try, so the handle is released even after a read error.
        FileClose(i)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            ' This rereads the same file, so edits made to the file since it was opened show up.
            ' Before any file has been chosen, nothing changes.
            fresh(filepath)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            ' Removes the focused entry, then tries to select whatever item now holds focus. Any
            ' error there is ignored.
            If Not lv.FocusedItem Is Nothing Then
                lv.FocusedItem.Remove()
            End If
            lv.Items(lv.FocusedItem.Index).Selected = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            ' Checks every entry, so the next menu command applies to the whole list.
            For Each litm As ListViewItem In lv.Items
                litm.Checked = True
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 禁用ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 禁用ToolStripMenuItem.Click
        Dim xclservers As New Clservers
        For Each litm As ListViewItem In lv.CheckedItems
            ' The Try is inside the loop so one failing service does not stop the rest; its error
            ' is shown with its name.
            Try
                xclservers.setSvrAuto(litm.Text, Clservers.sm.smfalse)
            Catch ex As Exception
                MsgBox(litm.Text & vbCrLf & ex.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Same per-item loop as the disable command, but sends the smbyhand mode.
    ''' </summary>
    Private Sub 手动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 手动ToolStripMenuItem.Click
        Dim xclservers As New Clservers
        For Each litm As ListViewItem In lv.CheckedItems
            Try
                xclservers.setSvrAuto(litm.Text, Clservers.sm.smbyhand)
            Catch ex As Exception
                MsgBox(litm.Text & vbCrLf & ex.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Sends the smauto mode for each checked service name.
    ''' </summary>
    Private Sub 自动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动ToolStripMenuItem.Click
        Dim xclservers As New Clservers
        For Each litm As ListViewItem In lv.CheckedItems
            Try
                xclservers.setSvrAuto(litm.Text, Clservers.sm.smauto)
            Catch ex As Exception
                MsgBox(litm.Text & vbCrLf & ex.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Sends the smsys mode for each checked service name.
    ''' </summary>
    Private Sub 系统ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统ToolStripMenuItem.Click
        Dim xclservers As New Clservers
        For Each litm As ListViewItem In lv.CheckedItems
            Try
                xclservers.setSvrAuto(litm.Text, Clservers.sm.smsys)
            Catch ex As Exception
                MsgBox(litm.Text & vbCrLf & ex.Message)
            End Try
        Next
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

    End Sub

    ''' <summary>
    ''' Uses setSvrStart with ststart. A failure on one name is reported and the loop moves on.
    ''' </summary>
    Private Sub 启动ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 启动ToolStripMenuItem.Click
        Dim xclservers As New Clservers
        For Each litm As ListViewItem In lv.CheckedItems
            Try
                xclservers.setSvrStart(litm.Text, Clservers.st.ststart)
            Catch ex As Exception
                MsgBox(litm.Text & vbCrLf & ex.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Sends stpause through setSvrStart for each checked entry.
    ''' </summary>
    Private Sub 暂停ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 暂停ToolStripMenuItem.Click
        Dim xclservers As New Clservers
        For Each litm As ListViewItem In lv.CheckedItems
            Try
                xclservers.setSvrStart(litm.Text, Clservers.st.stpause)
            Catch ex As Exception
                MsgBox(litm.Text & vbCrLf & ex.Message)
            End Try
        Next
    End Sub

    Private Sub 重起ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重起ToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Sends ststop through setSvrStart for each checked entry, showing each failure with its name.
    ''' </summary>
    Private Sub 停止ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止ToolStripMenuItem.Click
        Dim xclservers As New Clservers
        For Each litm As ListViewItem In lv.CheckedItems
            Try
                xclservers.setSvrStart(litm.Text, Clservers.st.ststop)
            Catch ex As Exception
                MsgBox(litm.Text & vbCrLf & ex.Message)
            End Try
        Next
    End Sub
End Class
