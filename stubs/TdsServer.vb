' Stand-in for Microsoft SQL Server, for this project's tests and example only: a TDS server on
' 127.0.0.1 that takes what System.Data.SqlClient sends for M_25_医薬品TableAdapter (PRELOGIN without
' encryption, LOGIN7 with any login, SQL batches, sp_executesql RPCs with NVarChar and Int parameters)
' and runs each statement in SQLite (Mono.Data.Sqlite), with the database file attached as dbo.
' A new database gets KPS_DB.sql, its NVARCHAR lengths checked as SQL Server checks them.
' Result columns come back as NVARCHAR.
Public Class TdsServer
    Implements IDisposable

    Private Const PacketSize As Integer = 4096
    Private Const DoneMore As Integer = &H1, DoneError As Integer = &H2, DoneCount As Integer = &H10
    ' LCID 0x0409, case-insensitive, accent-sensitive
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    ' TDS CurCmd of the statements whose DONE counts rows; SqlClient counts all but SELECT as records affected
    Private Shared ReadOnly Commands As New Dictionary(Of String, Integer) From {{"SELECT", &HC1}, {"INSERT", &HC3}, {"DELETE", &HC4}, {"UPDATE", &HC5}}

    Private ReadOnly database As SqliteConnection
    Private ReadOnly listener As TcpListener
    Private ReadOnly clients As New List(Of TcpClient)

    ' Opens (or creates, with KPS_DB.sql) the database file and listens on 127.0.0.1:port.
    Public Sub New(port As Integer, databaseFile As String)
        database = New SqliteConnection("Data Source=:memory:")
        database.Open()
        Using attach As New SqliteCommand("ATTACH DATABASE @file AS dbo", database)
            attach.Parameters.AddWithValue("@file", databaseFile)
            attach.ExecuteNonQuery()
        End Using
        Using tables As New SqliteCommand("SELECT count(*) FROM dbo.sqlite_master", database)
            If CLng(tables.ExecuteScalar()) = 0 Then
                For Each statement In Statements(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "KPS_DB.sql")))
                    ' SQLite keeps longer text than a column declares: a CHECK refuses it, as SQL Server does
                    Using create As New SqliteCommand(Regex.Replace(statement, "(\[[^\]]+\])\s+NVARCHAR\s*\((\d+)\)", "$0 CHECK (length($1) <= $2)"), database)
                        create.ExecuteNonQuery()
                    End Using
                Next
            End If
        End Using
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accepting As New Thread(AddressOf Accept) With {.IsBackground = True}
        accepting.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
        SyncLock clients
            For Each client In clients
                client.Close()
            Next
        End SyncLock
        SyncLock database
            database.Dispose()
        End SyncLock
    End Sub

    ' Splits a batch at the semicolons outside quotes and brackets.
    Private Shared Function Statements(sql As String) As List(Of String)
        Dim parts As New List(Of String)
        Dim start = 0
        Dim quote As Char = Nothing
        For i = 0 To sql.Length - 1
            Dim c = sql(i)
            If quote <> Nothing Then
                If c = quote Then quote = Nothing
            ElseIf c = "'"c OrElse c = """"c Then
                quote = c
            ElseIf c = "["c Then
                quote = "]"c
            ElseIf c = ";"c Then
                parts.Add(sql.Substring(start, i - start))
                start = i + 1
            End If
        Next
        parts.Add(sql.Substring(start))
        Return parts.Where(Function(part) part.Trim() <> "").ToList()
    End Function

    Private Sub Accept()
        Try
            Do
                Dim client = listener.AcceptTcpClient()
                SyncLock clients
                    clients.Add(client)
                End SyncLock
                Dim serving As New Thread(Sub() Serve(client)) With {.IsBackground = True}
                serving.Start()
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Using client
                Dim stream = client.GetStream()
                Do
                    Dim type As Byte
                    Dim message = Receive(stream, type)
                    If message Is Nothing Then Return
                    Dim reply As New BinaryWriter(New MemoryStream())
                    Select Case type
                        Case &H12
                            Prelogin(reply)
                        Case &H10
                            Login(reply, message)
                        Case &H1, &H3
                            ' Batches from every connection run one at a time on the single shared
                            ' SQLite connection, whereas SQL Server runs each session separately
                            ' and concurrently.
                            SyncLock database
                                Try
                                    If type = &H1 Then
                                        Dim headers = BitConverter.ToInt32(message, 0)
                                        Run(reply, Encoding.Unicode.GetString(message, headers, message.Length - headers), New List(Of KeyValuePair(Of String, Object)), False)
                                    Else
                                        Rpc(reply, message)
                                    End If
                                Catch ex As Exception
                                    Fail(reply, ex.Message, If(type = &H1, &HFD, &HFE))
                                End Try
                            End SyncLock
                    End Select
                    Send(stream, reply)
                Loop
            End Using
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ' Reads the packets of one message; Nothing when the client has gone.
    Private Shared Function Receive(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFully(stream, header) Then Return Nothing
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFully(stream, body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Shared Function ReadFully(stream As Stream, buffer As Byte()) As Boolean
        Dim read = 0
        While read < buffer.Length
            Dim count = stream.Read(buffer, read, buffer.Length - read)
            If count = 0 Then Return False
            read += count
        End While
        Return True
    End Function

    ' Sends a reply as tabular-result packets.
    Private Shared Sub Send(stream As Stream, reply As BinaryWriter)
        Dim data = CType(reply.BaseStream, MemoryStream).ToArray()
        Dim offset = 0
        Dim packet = 1
        Do
            Dim size = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last = offset + size = data.Length
            Dim header As Byte() = {4, If(last, 1, 0), (size + 8) >> 8, (size + 8) And 255, 0, 0, packet And 255, 0}
            stream.Write(header, 0, 8)
            stream.Write(data, offset, size)
            offset += size
            packet += 1
        Loop Until offset = data.Length
    End Sub

    ' VERSION 11.0, ENCRYPTION 2 (not supported), INSTOPT 0, MARS 0.
    Private Shared Sub Prelogin(reply As BinaryWriter)
        reply.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, 11, 0, 0, 0, 0, 0, 2, 0, 0})
    End Sub

    ' Takes any login: the database it names, the collation and packet size, LOGINACK (TDS 7.4), DONE.
    Private Shared Sub Login(reply As BinaryWriter, login As Byte())
        ' The database named in LOGIN7 is only echoed back, with master reported when none is
        ' named, and all work goes to the one attached file, while SQL Server refuses a login to a
        ' database it does not have.
        Dim name = Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, 68), 2 * BitConverter.ToUInt16(login, 70))
        Token(reply, &HE3, Sub(w)
                               w.Write(CByte(1))
                               BVarChar(w, If(name = "", "master", name))
                               BVarChar(w, "")
                           End Sub)
        Token(reply, &HE3, Sub(w)
                               w.Write(New Byte() {7, 5})
                               w.Write(Collation)
                               w.Write(CByte(0))
                           End Sub)
        Token(reply, &HE3, Sub(w)
                               w.Write(CByte(4))
                               BVarChar(w, PacketSize.ToString())
                               BVarChar(w, PacketSize.ToString())
                           End Sub)
        Token(reply, &HAD, Sub(w)
                               w.Write(New Byte() {1, &H74, 0, 0, 4})
                               BVarChar(w, "SQL Server stand-in")
                               w.Write(New Byte() {11, 0, 0, 0})
                           End Sub)
        Done(reply, &HFD, 0, 0, 0)
    End Sub

    ' sp_executesql: @stmt, @params, then the statement's parameters.
    Private Sub Rpc(reply As BinaryWriter, message As Byte())
        Dim r As New BinaryReader(New MemoryStream(message))
        r.BaseStream.Position = r.ReadInt32()
        Dim nameLength = r.ReadUInt16()
        Dim procedure = If(nameLength = &HFFFF, "#" & r.ReadUInt16(), Encoding.Unicode.GetString(r.ReadBytes(2 * nameLength)))
        If procedure <> "#10" AndAlso procedure.ToLowerInvariant() <> "sp_executesql" Then
            Throw New NotSupportedException("Could not find stored procedure '" & procedure & "'.")
        End If
        r.ReadUInt16()
        Dim parameters As New List(Of KeyValuePair(Of String, Object))
        While r.BaseStream.Position < r.BaseStream.Length
            Dim name = Encoding.Unicode.GetString(r.ReadBytes(2 * r.ReadByte()))
            r.ReadByte()
            Dim value As Object
            Select Case r.ReadByte()
                Case &HE7
                    ' NVARCHAR: max length, collation, byte length (&HFFFF for NULL), text
                    r.ReadBytes(7)
                    Dim length = r.ReadUInt16()
                    value = If(length = &HFFFF, DBNull.Value, CObj(Encoding.Unicode.GetString(r.ReadBytes(length))))
                Case &H26
                    ' INTN of 4 bytes: max length, length (0 for NULL), value
                    If r.ReadByte() <> 4 Then Throw New NotSupportedException("Only int parameters are supported.")
                    value = If(r.ReadByte() = 0, DBNull.Value, CObj(r.ReadInt32()))
                Case Else
                    Throw New NotSupportedException("Only nvarchar and int parameters are supported.")
            End Select
            parameters.Add(New KeyValuePair(Of String, Object)(name, value))
        End While
        Run(reply, CStr(parameters(0).Value), parameters.Skip(2), True)
    End Sub

    ' Runs each statement: its rows, then DONE (DONEINPROC in an RPC) with its row count.
    Private Sub Run(reply As BinaryWriter, sql As String, parameters As IEnumerable(Of KeyValuePair(Of String, Object)), inProcedure As Boolean)
        Dim list = Statements(sql)
        For i = 0 To list.Count - 1
            Using command As New SqliteCommand(list(i), database)
                For Each parameter In parameters
                    command.Parameters.AddWithValue(parameter.Key, parameter.Value)
                Next
                Using reader = command.ExecuteReader()
                    Dim current = 0
                    Commands.TryGetValue(list(i).TrimStart().Split(" "c, "("c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf)(0).ToUpperInvariant(), current)
                    Dim count = If(reader.FieldCount > 0, Rows(reply, reader), reader.RecordsAffected)
                    Dim status = If(inProcedure OrElse i < list.Count - 1, DoneMore, 0) Or If(current = 0, 0, DoneCount)
                    Done(reply, If(inProcedure, &HFF, &HFD), status, current, count)
                End Using
            End Using
        Next
        If inProcedure Then
            reply.Write(CByte(&H79))
            reply.Write(0)
            Done(reply, &HFE, 0, 0, 0)
        ElseIf list.Count = 0 Then
            Done(reply, &HFD, 0, 0, 0)
        End If
    End Sub

    ' COLMETADATA with each column as NVARCHAR, then a ROW a record; returns the count.
    Private Shared Function Rows(reply As BinaryWriter, reader As IDataReader) As Long
        reply.Write(CByte(&H81))
        reply.Write(CUShort(reader.FieldCount))
        For i = 0 To reader.FieldCount - 1
            reply.Write(0)
            reply.Write(CUShort(1))
            reply.Write(CByte(&HE7))
            reply.Write(CUShort(8000))
            reply.Write(Collation)
            BVarChar(reply, reader.GetName(i))
        Next
        Dim count As Long = 0
        While reader.Read()
            reply.Write(CByte(&HD1))
            For i = 0 To reader.FieldCount - 1
                If reader.IsDBNull(i) Then
                    reply.Write(CUShort(&HFFFF))
                Else
                    Dim text = Encoding.Unicode.GetBytes(Convert.ToString(reader.GetValue(i), CultureInfo.InvariantCulture))
                    reply.Write(CUShort(text.Length))
                    reply.Write(text)
                End If
            Next
            count += 1
        End While
        Return count
    End Function

    ' ERROR (number 50000, class 16), then the final DONE or DONEPROC with its error bit.
    Private Shared Sub Fail(reply As BinaryWriter, message As String, doneToken As Integer)
        Token(reply, &HAA, Sub(w)
                               ' Every failure goes out as error number 50000 with SQLite's
                               ' message text, whereas SQL Server gives each error its own number
                               ' and wording.
                               w.Write(50000)
                               w.Write(New Byte() {1, 16})
                               w.Write(CUShort(message.Length))
                               w.Write(Encoding.Unicode.GetBytes(message))
                               BVarChar(w, "stand-in")
                               BVarChar(w, "")
                               w.Write(1)
                           End Sub)
        Done(reply, doneToken, DoneError, 0, 0)
    End Sub

    Private Shared Sub Done(reply As BinaryWriter, token As Integer, status As Integer, current As Integer, count As Long)
        reply.Write(CByte(token))
        reply.Write(CUShort(status))
        reply.Write(CUShort(current))
        reply.Write(count)
    End Sub

    ' A token with a USHORT length before its body.
    Private Shared Sub Token(reply As BinaryWriter, token As Integer, write As Action(Of BinaryWriter))
        Dim body As New BinaryWriter(New MemoryStream())
        write(body)
        Dim bytes = CType(body.BaseStream, MemoryStream).ToArray()
        reply.Write(CByte(token))
        reply.Write(CUShort(bytes.Length))
        reply.Write(bytes)
    End Sub

    Private Shared Sub BVarChar(writer As BinaryWriter, text As String)
        writer.Write(CByte(text.Length))
        writer.Write(Encoding.Unicode.GetBytes(text))
    End Sub
End Class
