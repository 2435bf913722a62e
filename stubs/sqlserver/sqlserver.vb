' Stand-in for the shared SQL Server behind 获取 (form_process_byfile). It listens on 127.0.0.1 at
' the port named by the program's neaverrun connection string, speaks the part of the TDS protocol
' that Mono's SqlClient uses (prelogin without encryption, login, one SQL batch at a time, error
' replies) and runs each batch on SQLite (Mono.Data.Sqlite) over stopexe.sql, loaded in memory.
' Start: mono sqlserver.exe <valreno.exe.config>
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports Mono.Data.Sqlite

''' <summary>
''' Reads the neaverrun connection string from the config file named by the first argument, takes
''' the port from after the comma in its data source, loads stopexe.sql into one in-memory SQLite
''' connection and serves each accepted TCP client on its own background thread. Every request
''' message read in serve gets exactly one reply message, and all threads share the single
''' connection, which batch guards with dblock.
''' </summary>
Module sqlserver

    Private db As SqliteConnection
    Private ReadOnly dblock As New Object

    Sub Main(ByVal args() As String)
        Dim cfg As New XmlDocument
        cfg.Load(args(0))
        Dim cs As String = cfg.SelectSingleNode("//connectionStrings/add[@name='neaverrun']/@connectionString").Value
        Dim ds As String = New SqlConnectionStringBuilder(cs).DataSource
        Dim port As Integer = CInt(ds.Substring(ds.IndexOf(",") + 1))
        db = New SqliteConnection("Data Source=:memory:")
        db.Open()
        Using init As SqliteCommand = db.CreateCommand()
            init.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stopexe.sql"))
            init.ExecuteNonQuery()
        End Using
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() serve(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Private Sub serve(ByVal client As TcpClient)
        Try
            Using client
                Dim s As NetworkStream = client.GetStream()
                Do
                    Dim type As Byte
                    Dim msg() As Byte = readmessage(s, type)
                    If msg Is Nothing Then Exit Do
                    Select Case type
                        Case &H12 : sendmessage(s, prelogin())
                        ' Any login is accepted without checking the user name or password, unlike
                        ' SQL Server, which rejects bad credentials.
                        Case &H10 : sendmessage(s, loginack())
                        Case &H1 : sendmessage(s, batch(sqltext(msg)))
                        Case Else : sendmessage(s, errorreply("request type " & type & " is not served"))
                    End Select
                Loop
            End Using
        Catch ex As IOException
        End Try
    End Sub

    ' A message is one or more packets: 8-byte header (type, status with bit 0 = last, length
    ' big-endian including the header, spid, packet id, window), then the payload.
    Private Function readmessage(ByVal s As Stream, ByRef type As Byte) As Byte()
        Dim ms As New MemoryStream
        Do
            Dim h() As Byte = readexact(s, 8)
            If h Is Nothing Then Return Nothing
            type = h(0)
            Dim body() As Byte = readexact(s, h(2) * 256 + h(3) - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) = 1 Then Return ms.ToArray()
        Loop
    End Function

    Private Function readexact(ByVal s As Stream, ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim r As Integer = s.Read(b, got, n - got)
            If r = 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Private Sub sendmessage(ByVal s As Stream, ByVal payload() As Byte)
        Dim pos As Integer = 0
        Dim id As Integer = 1
        Dim last As Boolean
        Do
            Dim n As Integer = Math.Min(4088, payload.Length - pos)
            last = pos + n >= payload.Length
            Dim h() As Byte = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(id And 255), 0}
            s.Write(h, 0, 8)
            s.Write(payload, pos, n)
            pos += n
            id += 1
        Loop Until last
    End Sub

    ' Prelogin reply: version 11.0, encryption not supported, no instance, thread id, no MARS.
    Private Function prelogin() As Byte()
        Return New Byte() {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF,
                           11, 0, 0, 0, 0, 0, 2, 0, 0, 0, 0, 0, 0}
    End Function

    Private Function loginack() As Byte()
        Dim w As New BinaryWriter(New MemoryStream, Encoding.Unicode)
        envchange(w, 1, bvarchar("neaverrun"), bvarchar("master"))
        envchange(w, 7, New Byte() {5, 9, 4, &HD0, 0, &H34}, New Byte() {0})
        envchange(w, 4, bvarchar("4096"), bvarchar("4096"))
        Dim name() As Byte = bvarchar("sqlserver")
        w.Write(CByte(&HAD))
        w.Write(CUShort(1 + 4 + name.Length + 4))
        w.Write(CByte(1))
        w.Write(New Byte() {&H74, 0, 0, 4})
        w.Write(name)
        w.Write(New Byte() {11, 0, 0, 0})
        done(w, 0, 0)
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    Private Sub envchange(ByVal w As BinaryWriter, ByVal type As Byte, ByVal newvalue() As Byte, ByVal oldvalue() As Byte)
        w.Write(CByte(&HE3))
        w.Write(CUShort(1 + newvalue.Length + oldvalue.Length))
        w.Write(type)
        w.Write(newvalue)
        w.Write(oldvalue)
    End Sub

    Private Function bvarchar(ByVal s As String) As Byte()
        Dim b() As Byte = Encoding.Unicode.GetBytes(s)
        Dim r(b.Length) As Byte
        r(0) = CByte(s.Length)
        b.CopyTo(r, 1)
        Return r
    End Function

    Private Sub done(ByVal w As BinaryWriter, ByVal status As UShort, ByVal count As Long)
        w.Write(CByte(&HFD))
        w.Write(status)
        w.Write(CUShort(0))
        w.Write(count)
    End Sub

    ' The batch payload starts with ALL_HEADERS, whose first 4 bytes give its own length; the SQL
    ' text in UTF-16 follows.
    Private Function sqltext(ByVal msg() As Byte) As String
        Dim skip As Integer = BitConverter.ToInt32(msg, 0)
        Return Encoding.Unicode.GetString(msg, skip, msg.Length - skip)
    End Function

    Private Function batch(ByVal sql As String) As Byte()
        Dim names() As String
        Dim rows As New List(Of Object())
        Dim affected As Integer
        Try
            SyncLock dblock
                Using cmd As SqliteCommand = db.CreateCommand()
                    ' The batch text runs as SQLite SQL. T-SQL that SQLite does not accept fails
                    ' with SQLite's own message, not SQL Server's.
                    cmd.CommandText = sql
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        ReDim names(r.FieldCount - 1)
                        For i As Integer = 0 To r.FieldCount - 1
                            names(i) = r.GetName(i)
                        Next
                        While r.Read()
                            Dim v(r.FieldCount - 1) As Object
                            r.GetValues(v)
                            rows.Add(v)
                        End While
                        affected = r.RecordsAffected
                    End Using
                End Using
            End SyncLock
        Catch ex As Exception
            Return errorreply(ex.Message)
        End Try
        Dim w As New BinaryWriter(New MemoryStream, Encoding.Unicode)
        If names.Length > 0 Then
            ' A column is a bigint when its first value that is not NULL is an integer, else nvarchar.
            Dim isint(names.Length - 1) As Boolean
            For c As Integer = 0 To names.Length - 1
                For Each v() As Object In rows
                    If Not IsDBNull(v(c)) Then isint(c) = TypeOf v(c) Is Long Or TypeOf v(c) Is Integer : Exit For
                Next
            Next
            w.Write(CByte(&H81))
            w.Write(CUShort(names.Length))
            For c As Integer = 0 To names.Length - 1
                w.Write(0UI)
                w.Write(CUShort(1))
                ' Result columns come back only as bigint or nvarchar(4000), unlike SQL Server,
                ' which reports each column's declared type.
                If isint(c) Then
                    w.Write(New Byte() {&H26, 8})
                Else
                    w.Write(CByte(&HE7))
                    w.Write(CUShort(8000))
                    w.Write(New Byte() {9, 4, &HD0, 0, &H34})
                End If
                w.Write(bvarchar(names(c)))
            Next
            For Each v() As Object In rows
                w.Write(CByte(&HD1))
                For c As Integer = 0 To names.Length - 1
                    If isint(c) And IsDBNull(v(c)) Then
                        w.Write(CByte(0))
                    ElseIf isint(c) Then
                        w.Write(CByte(8))
                        w.Write(Convert.ToInt64(v(c)))
                    ElseIf IsDBNull(v(c)) Then
                        w.Write(&HFFFFUS)
                    Else
                        Dim b() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(v(c)))
                        w.Write(CUShort(b.Length))
                        w.Write(b)
                    End If
                Next
            Next
            done(w, &H10, rows.Count)
        Else
            done(w, CUShort(If(affected >= 0, &H10, 0)), Math.Max(affected, 0))
        End If
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    ' ERROR token (number 50000, class 16) then DONE with its error bit.
    Private Function errorreply(ByVal message As String) As Byte()
        Dim w As New BinaryWriter(New MemoryStream, Encoding.Unicode)
        Dim text() As Byte = Encoding.Unicode.GetBytes(message)
        Dim server() As Byte = bvarchar("sqlserver")
        w.Write(CByte(&HAA))
        w.Write(CUShort(4 + 1 + 1 + 2 + text.Length + server.Length + 1 + 4))
        ' Every error carries this one number, whatever its cause, unlike SQL Server, which gives
        ' each kind of error its own number.
        w.Write(50000)
        w.Write(CByte(1))
        w.Write(CByte(16))
        w.Write(CUShort(message.Length))
        w.Write(text)
        w.Write(server)
        w.Write(CByte(0))
        w.Write(1)
        done(w, 2, 0)
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

End Module
