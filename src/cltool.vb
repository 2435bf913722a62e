Imports System.IO
Imports System.Text

Namespace Global.ExeNeaverRun.ClassLibrary

    ''' <summary>
    ''' The tools menu's file jobs: text files to .htm pages, an HTML Help contents file (.hhc) for a
    ''' folder tree, and one archive per subfolder.
    ''' </summary>
    Public Class cltool

        ''' <summary>
        ''' Writes the text file fp, read in encoding en, as an .htm page beside it: the title, the page
        ''' top code (cfc) before the text and the page bottom code (cbc) after it, and, when given, the
        ''' page fwad in a frame at the top (20% high) and bwad at the bottom (15% high). False on any
        ''' failure.
        ''' </summary>
        Public Function mhtm(ByVal fp As String, ByVal en As Encoding, ByVal cfc As String, ByVal cbc As String, ByVal fwad As String, ByVal bwad As String, ByVal title As String) As Boolean
            Try
                Dim text As String = File.ReadAllText(fp, en)
                Dim sb As New StringBuilder
                sb.AppendLine("<html>")
                sb.AppendLine("<head>")
                sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=" & en.WebName & """>")
                sb.AppendLine("<title>" & htmltext(title) & "</title>")
                sb.AppendLine("</head>")
                sb.AppendLine("<body>")
                If fwad <> "" Then sb.AppendLine("<iframe src=""" & fwad & """ height=""20%"" width=""100%"" frameborder=""0""></iframe>")
                sb.AppendLine(cfc)
                sb.AppendLine(htmltext(text).Replace(vbCrLf, vbLf).Replace(vbLf, "<br>" & vbCrLf))
                sb.AppendLine(cbc)
                If bwad <> "" Then sb.AppendLine("<iframe src=""" & bwad & """ height=""15%"" width=""100%"" frameborder=""0""></iframe>")
                sb.AppendLine("</body>")
                sb.AppendLine("</html>")
                File.WriteAllText(Path.ChangeExtension(fp, ".htm"), sb.ToString, en)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Writes pn\(folder name).hhc in encoding en for the tree form_tool_chmhhc shows: first-level
        ''' folders holding .htm pages, their subfolders, the pages in them. Pages are named by full
        ''' path, or relative to pn when relative is set (the resources carry the subfolder names).
        ''' </summary>
        Public Sub mhhc(ByVal pn As String, ByVal en As Encoding, ByVal relative As Boolean)
            Dim hhc As New StringBuilder
            hhc.AppendLine("<!DOCTYPE HTML PUBLIC ""-//IETF//DTD HTML//EN"">")
            hhc.AppendLine("<HTML>")
            hhc.AppendLine("<HEAD>")
            hhc.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=" & en.WebName & """>")
            hhc.AppendLine("</HEAD>")
            hhc.AppendLine("<BODY>")
            hhc.AppendLine("<UL>")
            For Each md As String In sorted(Directory.GetDirectories(pn))
                If Directory.GetFiles(md, "*.htm", SearchOption.AllDirectories).Length = 0 Then Continue For
                hhc.AppendLine(sitemap(Path.GetFileName(md), ""))
                hhc.AppendLine("<UL>")
                For Each mdf As String In sorted(Directory.GetDirectories(md))
                    If Directory.GetFiles(mdf, "*.htm", SearchOption.AllDirectories).Length = 0 Then Continue For
                    hhc.AppendLine(sitemap(Path.GetFileName(mdf), ""))
                    hhc.AppendLine("<UL>")
                    For Each mf As String In sorted(Directory.GetFiles(mdf, "*.htm", SearchOption.AllDirectories))
                        Dim local As String = mf
                        If relative Then local = mf.Substring(pn.TrimEnd(Path.DirectorySeparatorChar).Length + 1)
                        hhc.AppendLine(sitemap(Path.GetFileNameWithoutExtension(mf), local))
                    Next
                    hhc.AppendLine("</UL>")
                Next
                hhc.AppendLine("</UL>")
            Next
            hhc.AppendLine("</UL>")
            hhc.AppendLine("</BODY>")
            hhc.AppendLine("</HTML>")
            File.WriteAllText(Path.Combine(pn, Path.GetFileName(pn.TrimEnd(Path.DirectorySeparatorChar)) & ".hhc"), hhc.ToString, en)
        End Sub

        ' Only the characters that HTML reads as markup are escaped; the rest stay as the file has them.
        Private Function htmltext(ByVal s As String) As String
            Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
        End Function

        Private Function sitemap(ByVal name As String, ByVal local As String) As String
            Dim s As String = "<LI> <OBJECT type=""text/sitemap"">" & vbCrLf & vbTab & "<param name=""Name"" value=""" & name & """>" & vbCrLf
            If local <> "" Then s &= vbTab & "<param name=""Local"" value=""" & local & """>" & vbCrLf
            Return s & vbTab & "</OBJECT>"
        End Function

        Private Function sorted(ByVal names() As String) As String()
            Array.Sort(names, StringComparer.Ordinal)
            Return names
        End Function

        ''' <summary>
        ''' Archives each subfolder of dirpath into dirpath\(subfolder).rar with the archiver fpath
        ''' (WinRAR's command line), one call per subfolder, each waited for.
        ''' </summary>
        Public Sub filetorar(ByVal dirpath As String, ByVal fpath As String)
            For Each d As String In sorted(Directory.GetDirectories(dirpath))
                Dim p As Process = Process.Start(fpath, "a -r -ep1 """ & d & ".rar"" """ & Path.Combine(d, "*") & """")
                p.WaitForExit()
            Next
        End Sub

    End Class

End Namespace
