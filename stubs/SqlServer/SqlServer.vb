' Stand-in for the accounting system's SQL Server. It listens on 127.0.0.1 (port 1433, or the second
' argument) and speaks the part of TDS that System.Data.SqlClient under Mono uses: PRELOGIN without
' encryption, LOGIN7 as sa with the password given as the first argument, and SQL batches, which run
' through ODBC's SQLite3 driver on the database file data/<name>.db. At start every data/<name>.sql is
' loaded into a new data/<name>.db.
Imports System.Data.Odbc
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module SqlServer

    Private SaPassword As String
    Private ReadOnly DataFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    Sub Main(ByVal args() As String)
        SaPassword = args(0)
        For Each script As String In Directory.GetFiles(DataFolder, "*.sql")
            Dim dbFile As String = Path.ChangeExtension(script, ".db")
            File.Delete(dbFile)
            Using cn As OdbcConnection = OpenDatabase(dbFile)
                For Each statement As String In File.ReadAllText(script).Split(";"c)
                    If Trim(statement) <> "" Then Call New OdbcCommand(statement, cn).ExecuteNonQuery()
                Next
            End Using
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, CInt(args(1)), 1433))
        listener.Start()
        Console.WriteLine("ready")
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Private Function OpenDatabase(ByVal dbFile As String) As OdbcConnection
        Dim cn As New OdbcConnection("Driver=SQLite3;Database=" & dbFile)
        cn.Open()
        Return cn
    End Function

    ''' <summary>One client: PRELOGIN, LOGIN7, then SQL batches until it leaves.</summary>
    Private Sub Serve(ByVal client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        Dim database As OdbcConnection = Nothing
        Try
            Do
                Dim type As Byte
                Dim message() As Byte = ReadMessage(stream, type)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case &H12 ' PRELOGIN: VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS
                        Send(stream, New MemoryStream(New Byte() {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0,
                                                                  4, 0, 34, 0, 1, &HFF, 10, 0, 0, 0, 0, 0, 2, 0, 0}))
                    Case &H10
                        Send(stream, Login(message, database))
                    Case &H1
                        Send(stream, Batch(message, database))
                    Case Else ' RPC such as sp_reset_connection, attention
                        Send(stream, Done(New MemoryStream, 0, 0))
                End Select
            Loop
        Catch ex As IOException
        Finally
            If database IsNot Nothing Then database.Close()
            client.Close()
        End Try
    End Sub

    ''' <summary>Checks a LOGIN7 and opens its database, or answers why not.</summary>
    Private Function Login(ByVal message() As Byte, ByRef database As OdbcConnection) As MemoryStream
        Dim reply As New MemoryStream
        Dim user As String = LoginField(message, 40, False)
        Dim name As String = LoginField(message, 68, False)
        Dim dbFile As String = Path.Combine(DataFolder, name & ".db")
        If user <> "sa" OrElse LoginField(message, 44, True) <> SaPassword Then
            Return Failure(reply, 18456, 14, "Login failed for user '" & user & "'.")
        ElseIf name = "" OrElse Not File.Exists(dbFile) Then
            Return Failure(reply, 4060, 11, "Cannot open database """ & name & """ requested by the login. The login failed.")
        End If
        database = OpenDatabase(dbFile)
        Dim change As New MemoryStream
        change.WriteByte(1) : WriteBText(change, name) : WriteBText(change, "master")
        WriteToken(reply, &HE3, change)
        Dim ack As New MemoryStream
        ack.Write({1, &H74, 0, 0, 4}, 0, 5) : WriteBText(ack, "SQL Server stand-in") : ack.Write({10, 0, 0, 0}, 0, 4)
        WriteToken(reply, &HAD, ack)
        Return Done(reply, 0, 0)
    End Function

    ''' <summary>Runs a SQL batch (ALL_HEADERS, then the text): its row count, or the engine's message.</summary>
    Private Function Batch(ByVal message() As Byte, ByVal database As OdbcConnection) As MemoryStream
        Dim headers As Integer = BitConverter.ToInt32(message, 0)
        Dim sql As String = Encoding.Unicode.GetString(message, headers, message.Length - headers)
        Try
            Dim rows As Integer = New OdbcCommand(sql, database).ExecuteNonQuery()
            Return Done(New MemoryStream, If(rows >= 0, &H10S, 0S), rows)
        Catch ex As OdbcException
            Return Failure(New MemoryStream, 50000, 16, ex.Errors(0).Message)
        End Try
    End Function

    ''' <summary>The payload of the next message, joined from its packets; Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim payload As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadFully(stream, header) Then Return Nothing
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFully(stream, body) Then Return Nothing
            payload.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return payload.ToArray()
    End Function

    Private Function ReadFully(ByVal stream As Stream, ByVal buffer() As Byte) As Boolean
        Dim done As Integer = 0
        While done < buffer.Length
            Dim n As Integer = stream.Read(buffer, done, buffer.Length - done)
            If n = 0 Then Return False
            done += n
        End While
        Return True
    End Function

    ''' <summary>A LOGIN7 text field by the place of its (offset, length) pair; passwords are unscrambled.</summary>
    Private Function LoginField(ByVal login() As Byte, ByVal at As Integer, ByVal scrambled As Boolean) As String
        Dim bytes(BitConverter.ToUInt16(login, at + 2) * 2 - 1) As Byte
        Array.Copy(login, BitConverter.ToUInt16(login, at), bytes, 0, bytes.Length)
        If scrambled Then
            For i As Integer = 0 To bytes.Length - 1
                Dim b As Integer = bytes(i) Xor &HA5
                bytes(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
            Next
        End If
        Return Encoding.Unicode.GetString(bytes)
    End Function

    Private Sub WriteBText(ByVal target As Stream, ByVal text As String)
        target.WriteByte(CByte(text.Length))
        Dim bytes() As Byte = Encoding.Unicode.GetBytes(text)
        target.Write(bytes, 0, bytes.Length)
    End Sub

    Private Sub WriteToken(ByVal target As Stream, ByVal token As Byte, ByVal body As MemoryStream)
        target.WriteByte(token)
        target.Write(BitConverter.GetBytes(CUShort(body.Length)), 0, 2)
        body.WriteTo(target)
    End Sub

    ''' <summary>ERROR with its number, class and message, then DONE with the error status.</summary>
    Private Function Failure(ByVal reply As MemoryStream, ByVal number As Integer, ByVal severity As Byte, ByVal text As String) As MemoryStream
        Dim body As New MemoryStream
        body.Write(BitConverter.GetBytes(number), 0, 4)
        body.WriteByte(1) : body.WriteByte(severity)
        body.Write(BitConverter.GetBytes(CUShort(text.Length)), 0, 2)
        Dim bytes() As Byte = Encoding.Unicode.GetBytes(text)
        body.Write(bytes, 0, bytes.Length)
        WriteBText(body, "127.0.0.1") : WriteBText(body, "")
        body.Write(BitConverter.GetBytes(1), 0, 4)
        WriteToken(reply, &HAA, body)
        Return Done(reply, 2, 0)
    End Function

    ''' <summary>Ends a reply with DONE: its status (2 error, &amp;H10 the count holds) and row count.</summary>
    Private Function Done(ByVal reply As MemoryStream, ByVal status As Short, ByVal rows As Long) As MemoryStream
        reply.WriteByte(&HFD)
        reply.Write(BitConverter.GetBytes(status), 0, 2)
        reply.Write(BitConverter.GetBytes(CShort(&HC5)), 0, 2)
        reply.Write(BitConverter.GetBytes(rows), 0, 8)
        Return reply
    End Function

    ''' <summary>Sends a reply as one tabular-result packet.</summary>
    Private Sub Send(ByVal stream As Stream, ByVal payload As MemoryStream)
        Dim length As Integer = CInt(payload.Length) + 8
        stream.Write({4, 1, CByte(length >> 8), CByte(length And &HFF), 0, 0, 1, 0}, 0, 8)
        payload.WriteTo(stream)
        stream.Flush()
    End Sub

End Module
