' Lets the user pick a folder and a text encoding, shows the folder's .htm files in a tree, and
' passes the folder, encoding and relative flag to cltool.mhhc when ToolStripButton2 is clicked.
' The handlers share state through fields: the folder dialog sets pn, the combo box text sets cen,
' and ToolStripButton3 sets relative. A folder must be chosen before building.
Imports System.Text

Public Class form_tool_chmhhc

    ''' <summary>
    ''' Stays Encoding.Default until the combo text matches a listed display name.
    ''' </summary>
    Private cen As Encoding = Encoding.Default
    Private pn As String
    Private relative As Boolean = False

    '列出编码方式
    Sub list_encoding()
        Try
            With hhccb.Items
                .Add("默认")
                Dim ei As EncodingInfo
                For Each ei In Encoding.GetEncodings
                    .Add(ei.DisplayName)
                Next
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Matches by display name, so any text that matches nothing, such as a partly typed name,
    ''' falls back to Encoding.Default.
    ''' </summary>
    Function getencoding(ByVal dn As String) As Encoding

        Try
            If dn = "默认" Then getencoding = Encoding.Default : Exit Function
            Dim ei As EncodingInfo
            For Each ei In Encoding.GetEncodings
                If dn = ei.DisplayName Then
                    Return Encoding.GetEncoding(ei.Name)
                End If
            Next
            Return Encoding.Default
        Catch ex As Exception
            Return Encoding.Default
        End Try
    End Function

    Private Sub hhccb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hhccb.TextChanged
        Try
            cen = getencoding(hhccb.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        Dim clt As New cltool
        Try
            ' pn is Nothing until a folder is picked, and VB treats Nothing = "" as true, so both
            ' cases stop here.
            If pn = "" Then MsgBox("你还没有选择制作目录文件的文件夹") : Exit Sub
            clt.mhhc(pn, cen, relative)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' Cancelling keeps the previous folder and tree.
            If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            pn = FBD.SelectedPath
            list_tree(pn)
        Catch ex As Exception
        End Try
    End Sub

    Sub list_tree(ByVal pn As String)
        Try
            TV.Nodes.Clear()
            Dim md, mf, mdf As String
            ' Only .htm files below a subfolder of a top folder are listed, flattened under that
            ' subfolder's node; files directly in pn or in a top folder are not shown.
            For Each md In IO.Directory.GetDirectories(pn)
                If IO.Directory.GetFiles(md, "*.htm", IO.SearchOption.AllDirectories).Length > 0 Then
                    Dim fnp As TreeNode = TV.Nodes.Add(IO.Path.GetFileName(md), IO.Path.GetFileName(md))
                    For Each mdf In IO.Directory.GetDirectories(md)
                        If IO.Directory.GetFiles(mdf, "*.htm", IO.SearchOption.AllDirectories).Length > 0 Then
                            Dim fn As TreeNode = fnp.Nodes.Add(IO.Path.GetFileName(mdf), IO.Path.GetFileName(mdf))
                            For Each mf In IO.Directory.GetFiles(mdf, "*.htm", IO.SearchOption.AllDirectories)
                                ' The node key is the full path and the label is the name without
                                ' extension.
                                fn.Nodes.Add(mf, IO.Path.GetFileNameWithoutExtension(mf))
                            Next
                        End If
                    Next
                    My.Application.DoEvents()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        MsgBox("确定你的资源名称和所选文件夹的子名称相同")
        ' Once set, relative stays True for the life of this form; nothing here clears it.
        relative = True
    End Sub

    Private Sub form_tool_chmhhc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            list_encoding()
        Catch ex As Exception

        End Try
    End Sub

End Class
