''' <summary>
''' Lets the user build a list of executable names and send the checked ones to an
''' ExeNeaverRun.neaverrun object through addstopexerun. The list view lv is filled either from a
''' chosen text file, via fresh, or from the rows of the SqlDataReader returned by neaverrun.getweb,
''' via listweb. Toolbar buttons refresh the list, remove the focused row and check every row. The
''' filepath field connects the open button to the refresh button, so refreshing only rereads a file
''' after one has been picked.
''' </summary>
Public Class form_process_byfile
    Private filepath As String


    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            fresh(Me.filepath)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file with Input, which splits at commas as well as line ends. Only fields with the
    ''' text ".exe" directly before their first "|" become rows. For example, "notepad.exe|C:\x" has
    ''' its bar at 12, and Mid(line, 8, 4) gives ".exe".
    ''' </summary>
    Sub fresh(ByVal fs As String)
        Dim l As Integer
        Dim line As String = ""
        Try
            l = FreeFile()
            FileOpen(l, fs, OpenMode.Input)
            Dim lvitem As ListViewItem
            lv.Items.Clear()
            Do Until EOF(l)
                Dim instring As Integer
                Dim extension As String
                Input(l, line)
                instring = InStr(line, "|")
                ' The test needs at least four characters before the bar, so Mid never starts
                ' before position 1.
                If instring > 4 Then
                    extension = Mid(line, instring - 4, 4)
                    If extension = ".exe" Then
                        lvitem = lv.Items.Add(Mid(line, 1, instring - 1).Trim)
                        lvitem.SubItems.Add(Mid(line, instring + 1, Len(line) - instring).Trim)
                    End If
                End If
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This runs outside the Try, so the file number is released even after a read error.
        FileClose(l)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            OFD.Filter = "*.text|*.text|*.txt|*.txt"
            OFD.InitialDirectory = My.Application.Info.DirectoryPath
            OFD.RestoreDirectory = False
            If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            filepath = OFD.FileName
            fresh(filepath)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            Try
                If lv.FocusedItem Is Nothing = False Then lv.FocusedItem.Remove()
                ' After the removal, this selects the row now at the focused index. Any exception
                ' here, for example when no row is left, is dropped.
                lv.Items(lv.FocusedItem.Index).Selected = True
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            Dim lvitem As ListViewItem
            For Each lvitem In lv.Items
                lvitem.Checked = True
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim nr As New ExeNeaverRun.neaverrun
        Try
            Dim lvitem As ListViewItem
            ' Only the first column, the executable name, is passed on, once for each checked row.
            For Each lvitem In lv.CheckedItems
                nr.addstopexerun(lvitem.Text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        listweb(lv)
    End Sub

    Sub listweb(ByVal lv As ListView)
        Dim nr As New ExeNeaverRun.neaverrun
        Try
            lv.Items.Clear()
            Me.ToolStripStatusLabel1.Text = "正在连接服务器............"
            Dim sr As SqlClient.SqlDataReader = nr.getweb
            Dim lvitem As ListViewItem
            While sr.Read
                ' Column 0 of the reader becomes the name. Column 1 is inserted into the status
                ' text of the second column.
                lvitem = lv.Items.Add(sr.GetValue(0).ToString)
                lvitem.SubItems.Add("已经被:" + sr.GetValue(1).ToString + "计算机禁用")
            End While
            ' Closing the reader closes its connection too.
            sr.Close()
            Me.ToolStripStatusLabel1.Text = "完成"

        Catch ex As Exception
            ' Any failure, including getweb itself, ends with the list left cleared.
            Me.ToolStripStatusLabel1.Text = "服务器连接失败"
        End Try
    End Sub
End Class
