''' <summary>
''' Lists the entries returned by ExeNeaverRun.neaverrun.getstopexe, lets the user remove the
''' focused entry through delstopexerun, sort by any column and save the list to a text file.
''' Loading, removal and the refresh button all rebuild the view through fresh, so it shows what
''' neaverrun returns rather than any local edits.
''' </summary>
Public Class form_process_backrun
    Private Sub form_process_backrun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call fresh()
    End Sub
    Public Sub fresh()
        Dim aradd As ArrayList
        Dim exeer As New ExeNeaverRun.neaverrun()
        Try
            ' Clearing first means a failed read leaves the view empty while the error is shown.
            lv_process_back.Items.Clear()
            aradd = exeer.getstopexe()
            For i As Integer = 0 To aradd.Count - 1
                lv_process_back.Items.Add(aradd(i).ToString())
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim exeer As New ExeNeaverRun.neaverrun()
        Try
            ' With no focused item FocusedItem is Nothing, the exception is swallowed, and fresh
            ' still runs below.
            exeer.delstopexerun(lv_process_back.FocusedItem.Text())
            lv_process_back.FocusedItem.BackColor = Color.AliceBlue
        Catch ex As Exception

        End Try
        Call fresh()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Call fresh()
    End Sub

    Private Sub lv_process_back_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv_process_back.ColumnClick
        Try
            ' Static keeps desc between clicks, so each click flips the order whatever column is
            ' clicked; the first click passes True because desc starts False.
            Static desc As Boolean
            If desc Then
                Me.lv_process_back.ListViewItemSorter = New cllistsort(e.Column, False)
            Else
                Me.lv_process_back.ListViewItemSorter = New cllistsort(e.Column, True)
            End If
            desc = Not desc
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim filepath As String
        Dim wr As System.IO.StreamWriter = Nothing
        Try
            SFD.FileName = ""
            SFD.Filter = "*.txt|*.txt"
            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            filepath = SFD.FileName
            ' The second argument False overwrites, so the list replaces what an existing file held,
            ' as the save dialog asked.
            wr = New System.IO.StreamWriter(filepath, False, System.Text.Encoding.Default)
            For Each lvi As ListViewItem In lv_process_back.Items
                ' Each item becomes one line ending in a bar, e.g. "abc" is written as "abc|".
                wr.WriteLine(lvi.Text + "|")
            Next
            wr.Flush()
            wr.Dispose()
            wr.Close()
            wr = Nothing
        Catch ex As Exception
            ' Disposing here closes the file when writing fails partway.
            If wr IsNot Nothing Then wr.Dispose()
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
