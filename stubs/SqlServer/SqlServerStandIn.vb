' A stand-in for SQL Server: no SQL Server can run here. It listens on 127.0.0.1:1433, speaks the part
' of TDS 7.4 that the program's System.Data.SqlClient sends (login without encryption, plain batches,
' sp_executesql with string parameters) and hands each statement to SQLite. Results go back as text
' columns, but for GETDATE(), which goes back as a datetime from this machine's clock; SQLite's errors
' go back as SQL Server errors. A new database file first gets the program's schema.
'
' dotnet SqlServerStandIn.dll <database file> <schema file (src/PKXDRacks.sql)>
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Microsoft.Data.Sqlite

Module SqlServerStandIn

    Sub Main(args As String())
        Dim connectionString = New SqliteConnectionStringBuilder With {.DataSource = args(0)}.ToString()
        If Not File.Exists(args(0)) Then
            Using connection As New SqliteConnection(connectionString), command = connection.CreateCommand()
                connection.Open()
                command.CommandText = File.ReadAllText(args(1))
                command.ExecuteNonQuery()
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:1433, database " & args(0))
        Do
            Dim session As New TdsSession(listener.AcceptTcpClient(), connectionString)
            Call New Thread(AddressOf session.Run) With {.IsBackground = True}.Start()
        Loop
    End Sub

End Module

Friend Class TdsSession
    Private Const PreLogin As Byte = &H12, Login7 As Byte = &H10, SqlBatch As Byte = &H1, Rpc As Byte = &H3
    Private Const Done As Byte = &HFD, DoneProc As Byte = &HFE, DoneInProc As Byte = &HFF
    Private Const DoneMore As UShort = &H1, DoneError As UShort = &H2, DoneCount As UShort = &H10
    Friend Const NVarChar As Byte = &HE7, DateTimeN As Byte = &H6F
    ' Latin1_General_CI_AS, as the client needs a collation to send parameters.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly database As SqliteConnection
    Private packetId As Byte

    Public Sub New(client As TcpClient, connectionString As String)
        Me.client = client
        stream = client.GetStream()
        database = New SqliteConnection(connectionString)
    End Sub

    Public Sub Run()
        Try
            Using client
                Using database
                    database.Open()
                    database.CreateFunction("GETDATE", Function() DateTime.Now)
                    Do
                        Dim type As Byte
                        Dim message = ReadMessage(type)
                        If message Is Nothing Then Exit Do
                        Select Case type
                            Case PreLogin : Send(PreLoginReply())
                            Case Login7 : Send(LoginReply())
                            Case SqlBatch : Send(Execute(New TdsReader(message).Rest(), Nothing, False))
                            Case Rpc : Send(ExecuteRpc(New TdsReader(message)))
                        End Select
                    Loop
                End Using
            End Using
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>
    ''' A request may span packets; the last has the end-of-message bit. Nothing means the client left.
    ''' </summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim payload = ReadExactly((CInt(header(2)) << 8 Or header(3)) - 8)
            If payload Is Nothing Then Return Nothing
            message.Write(payload, 0, payload.Length)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim read = 0
        While read < count
            Dim n = stream.Read(buffer, read, count - read)
            If n = 0 Then Return Nothing
            read += n
        End While
        Return buffer
    End Function

    ''' <summary>
    ''' Replies go out as tabular-result packets of at most 4096 bytes.
    ''' </summary>
    Private Sub Send(reply As Byte())
        Dim offset = 0
        Do
            Dim size = Math.Min(4088, reply.Length - offset)
            Dim last = offset + size = reply.Length
            Dim length = size + 8
            packetId = CByte((packetId + 1) Mod 256)
            stream.Write({&H4, If(last, CByte(1), CByte(0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, packetId, 0}, 0, 8)
            stream.Write(reply, offset, size)
            offset += size
        Loop Until offset = reply.Length
    End Sub

    ''' <summary>
    ''' VERSION and ENCRYPTION 2: the server does not encrypt, so the client logs in in clear.
    ''' </summary>
    Private Shared Function PreLoginReply() As Byte()
        Return {&H0, 0, 11, 0, 6, &H1, 0, 17, 0, 1, &HFF, 15, 0, &H7, &HD0, 0, 0, &H2}
    End Function

    Private Shared Function LoginReply() As Byte()
        Dim reply As New TdsWriter
        reply.Byte(&HE3).UShort(8).Byte(7).Byte(5).Bytes(Collation).Byte(0)
        Dim program = Encoding.Unicode.GetBytes("SQL Server stand-in")
        reply.Byte(&HAD).UShort(CUShort(10 + program.Length)).Byte(1).Bytes({&H74, 0, 0, 4})
        reply.Byte(CByte(program.Length \ 2)).Bytes(program).Bytes({15, 0, 0, 0})
        Return reply.Done(Done, 0, 0, 0).ToArray()
    End Function

    ''' <summary>
    ''' sp_executesql: the statement, its declarations, then the named values, all strings.
    ''' </summary>
    Private Function ExecuteRpc(request As TdsReader) As Byte()
        Dim statement As String = Nothing
        Dim values As New Dictionary(Of String, Object)
        Try
            request.Skip(6) ' 0xFFFF, procedure 10 (sp_executesql), options
            Dim index = 0
            While Not request.AtEnd
                Dim name = request.BVarChar()
                request.Byte()
                Dim value = request.NVarCharValue()
                If index = 0 Then statement = value
                If index > 1 Then values(name) = If(value, CObj(DBNull.Value))
                index += 1
            End While
        Catch ex As NotSupportedException
            Return New TdsWriter().Error(ex.Message).Done(DoneProc, DoneError, 0, 0).ToArray()
        End Try
        Return Execute(statement, values, True)
    End Function

    ''' <summary>
    ''' Each result set is sent in full, then the count of rows that the statements changed.
    ''' </summary>
    Private Function Execute(sql As String, values As Dictionary(Of String, Object), isRpc As Boolean) As Byte()
        Dim reply As New TdsWriter
        Dim final = If(isRpc, DoneProc, Done)
        Try
            Using command = database.CreateCommand()
                command.CommandText = sql
                If values IsNot Nothing Then
                    For Each value In values
                        command.Parameters.AddWithValue(value.Key, value.Value)
                    Next
                End If
                Using reader = command.ExecuteReader()
                    Do
                        If reader.FieldCount > 0 Then WriteResult(reply, reader, If(isRpc, DoneInProc, Done))
                    Loop While reader.NextResult()
                    If reader.RecordsAffected >= 0 Then
                        reply.Done(final, DoneCount, 0, reader.RecordsAffected)
                    Else
                        reply.Done(final, 0, 0, 0)
                    End If
                End Using
            End Using
        Catch ex As SqliteException
            reply = New TdsWriter().Error(ex.Message).Done(final, DoneError, 0, 0)
        End Try
        Return reply.ToArray()
    End Function

    ''' <summary>
    ''' Columns go out as NVARCHAR, but for those whose every value is a date and time in the form
    ''' SQLite keeps it (what GETDATE() gives): they go out as DATETIME.
    ''' </summary>
    Private Shared Sub WriteResult(reply As TdsWriter, reader As SqliteDataReader, doneToken As Byte)
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            reader.GetValues(row)
            rows.Add(row)
        End While
        Dim isDate(reader.FieldCount - 1) As Boolean
        reply.Byte(&H81).UShort(CUShort(reader.FieldCount))
        For i = 0 To reader.FieldCount - 1
            Dim column = i
            isDate(i) = rows.Count > 0 AndAlso rows.All(Function(row) ParseDate(row(column)).HasValue)
            reply.Bytes({0, 0, 0, 0, 1, 0})
            If isDate(i) Then
                reply.Byte(DateTimeN).Byte(8)
            Else
                reply.Byte(NVarChar).UShort(8000).Bytes(Collation)
            End If
            reply.BVarChar(reader.GetName(i))
        Next
        For Each row In rows
            reply.Byte(&HD1)
            For i = 0 To row.Length - 1
                If isDate(i) Then
                    reply.DateTime(ParseDate(row(i)).Value)
                ElseIf row(i) Is DBNull.Value Then
                    reply.UShort(&HFFFF)
                Else
                    Dim text = Encoding.Unicode.GetBytes(Convert.ToString(row(i)))
                    reply.UShort(CUShort(text.Length)).Bytes(text)
                End If
            Next
        Next
        reply.Done(doneToken, DoneMore Or DoneCount, &HC1, rows.Count)
    End Sub

    Private Shared Function ParseDate(value As Object) As DateTime?
        Dim result As DateTime
        If TypeOf value Is String AndAlso DateTime.TryParseExact(value, "yyyy-MM-dd HH:mm:ss.FFFFFFF",
                Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, result) Then Return result
        Return Nothing
    End Function
End Class

''' <summary>
''' Reads a request's payload, past its ALL_HEADERS.
''' </summary>
Friend Class TdsReader
    Private ReadOnly data As Byte()
    Private position As Integer

    Public Sub New(data As Byte())
        Me.data = data
        position = BitConverter.ToInt32(data, 0)
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return position >= data.Length
        End Get
    End Property

    Public Function Bytes(count As Integer) As Byte()
        Dim result = data.Skip(position).Take(count).ToArray()
        position += count
        Return result
    End Function

    Public Sub Skip(count As Integer)
        position += count
    End Sub

    Public Function [Byte]() As Byte
        Return Bytes(1)(0)
    End Function

    Public Function [UShort]() As UShort
        Return BitConverter.ToUInt16(Bytes(2), 0)
    End Function

    Public Function Rest() As String
        Return Encoding.Unicode.GetString(Bytes(data.Length - position))
    End Function

    Public Function BVarChar() As String
        Return Encoding.Unicode.GetString(Bytes([Byte]() * 2))
    End Function

    ''' <summary>
    ''' A parameter's TYPE_INFO and value; only NVARCHAR up to 4000 characters, as the program sends.
    ''' </summary>
    Public Function NVarCharValue() As String
        Dim type = [Byte]()
        Dim maxLength = [UShort]()
        If type <> TdsSession.NVarChar OrElse maxLength = &HFFFF Then Throw New NotSupportedException("The SQL Server stand-in takes only nvarchar parameters up to 4000 characters.")
        Skip(5)
        Dim length = [UShort]()
        If length = &HFFFF Then Return Nothing
        Return Encoding.Unicode.GetString(Bytes(length))
    End Function
End Class

''' <summary>
''' Builds a reply's tokens, little-endian.
''' </summary>
Friend Class TdsWriter
    Private ReadOnly data As New MemoryStream

    Public Function Bytes(value As Byte()) As TdsWriter
        data.Write(value, 0, value.Length)
        Return Me
    End Function

    Public Function [Byte](value As Byte) As TdsWriter
        data.WriteByte(value)
        Return Me
    End Function

    Public Function [UShort](value As UShort) As TdsWriter
        Return Bytes(BitConverter.GetBytes(value))
    End Function

    Public Function BVarChar(value As String) As TdsWriter
        Return [Byte](CByte(value.Length)).Bytes(Encoding.Unicode.GetBytes(value))
    End Function

    ''' <summary>
    ''' DATETIME: days since 1900-01-01, then the time of day in 300ths of a second.
    ''' </summary>
    Public Function DateTime(value As Date) As TdsWriter
        Dim days = CInt((value.Date - New Date(1900, 1, 1)).TotalDays)
        Dim ticks = CUInt(Math.Round(value.TimeOfDay.TotalMilliseconds * 3 / 10))
        Return [Byte](8).Bytes(BitConverter.GetBytes(days)).Bytes(BitConverter.GetBytes(ticks))
    End Function

    Public Function Done(token As Byte, status As UShort, command As UShort, count As Long) As TdsWriter
        Return [Byte](token).UShort(status).UShort(command).Bytes(BitConverter.GetBytes(count))
    End Function

    ''' <summary>
    ''' An ERROR token of severity 16, as SQL Server sends for a failed statement.
    ''' </summary>
    Public Function [Error](message As String) As TdsWriter
        Dim text = Encoding.Unicode.GetBytes(message)
        Dim server = Encoding.Unicode.GetBytes("127.0.0.1")
        [Byte](&HAA).UShort(CUShort(4 + 1 + 1 + 2 + text.Length + 1 + server.Length + 1 + 4))
        Bytes(BitConverter.GetBytes(50000)).Byte(1).Byte(16)
        [UShort](CUShort(message.Length)).Bytes(text).Byte(CByte(server.Length \ 2)).Bytes(server).Byte(0)
        Return Bytes(BitConverter.GetBytes(1))
    End Function

    Public Function ToArray() As Byte()
        Return data.ToArray()
    End Function
End Class
