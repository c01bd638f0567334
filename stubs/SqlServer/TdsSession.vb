' Part of the SQL Server stand-in (see Program.vb): one client connection, spoken in TDS 7.4 as far
' as the program's SqlClient uses it: PRELOGIN without encryption, LOGIN7, SQL batches, RPC calls of
' sp_executesql, and transaction begin, commit and rollback.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite

Public Class TdsSession
    ''' <summary>
    ''' Replies always go out in packets of at most this size, whatever packet size the client asked
    ''' for in LOGIN7. SQL Server uses the negotiated size.
    ''' </summary>
    Private Const PacketSize As Integer = 4096
    ' The SQL collation SQL_Latin1_General_CP1_CI_AS: code page 1252.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Latin As Encoding = Encoding.GetEncoding(1252)
    Private Shared ReadOnly SqlEpoch As New DateTime(1900, 1, 1)

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _db As Database
    Private ReadOnly _connection As SqliteConnection
    Private _transaction As SqliteTransaction
    Private _transactionCount As Long
    Private _out As New MemoryStream

    Private Class Column
        Public Name As String
        Public Kind As String   ' int, bigint, smalldatetime, varchar, nvarchar
    End Class

    Public Sub New(ByVal client As TcpClient, ByVal db As Database)
        _client = client
        _stream = client.GetStream()
        _connection = db.Open()
        _db = db
    End Sub

    Public Sub Run()
        Try
            Dim type As Byte
            Dim message As Byte() = Nothing
            While ReadMessage(type, message)
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login()
                    Case &H1 : Batch(message)
                    Case &H3 : Rpc(message)
                    Case &HE : TransactionRequest(message)
                    Case &H6 : Done(&HFD, &H20, 0, 0)
                    Case Else : Throw New InvalidDataException("TDS packet type " & type & " is not served")
                End Select
                Send()
            End While
        Catch ex As Exception
            Console.Error.WriteLine("SqlServer stand-in: " & ex.Message)
        Finally
            _transaction?.Dispose()
            _connection.Dispose()
            _client.Close()
        End Try
    End Sub

    ' ---- packets ----

    Private Function ReadMessage(ByRef type As Byte, ByRef message As Byte()) As Boolean
        Dim body As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadExactly(header) Then Return False
            type = header(0)
            Dim payload(((CInt(header(2)) << 8) Or header(3)) - 9) As Byte
            If Not ReadExactly(payload) Then Return False
            body.Write(payload, 0, payload.Length)
        Loop Until (header(1) And 1) = 1
        message = body.ToArray()
        Return True
    End Function

    Private Function ReadExactly(ByVal buffer As Byte()) As Boolean
        Dim read = 0
        While read < buffer.Length
            Dim n = _stream.Read(buffer, read, buffer.Length - read)
            If n = 0 Then Return False
            read += n
        End While
        Return True
    End Function

    ''' <summary>Sends what was written as a tabular result, in packets of at most 4096 bytes.</summary>
    Private Sub Send()
        Dim data = _out.ToArray()
        _out = New MemoryStream
        Dim offset = 0
        Dim packetId As Byte = 1
        Do
            Dim size = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last = offset + size = data.Length
            Dim header As Byte() = {4, If(last, CByte(1), CByte(0)), CByte((size + 8) >> 8), CByte((size + 8) And &HFF), 0, 0, packetId, 0}
            _stream.Write(header, 0, 8)
            _stream.Write(data, offset, size)
            offset += size
            packetId = CByte((packetId + 1) Mod 256)
        Loop Until offset = data.Length
    End Sub

    ' ---- writing tokens ----

    Private Sub Put(ParamArray bytes As Byte())
        _out.Write(bytes, 0, bytes.Length)
    End Sub

    Private Sub PutUShort(ByVal value As Integer)
        Put(BitConverter.GetBytes(CUShort(value)))
    End Sub

    Private Sub PutBVarChar(ByVal text As String)
        Put(CByte(text.Length))
        Put(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>ENVCHANGE; both values come with their length prefix.</summary>
    Private Sub EnvChange(ByVal type As Byte, ByVal newValue As Byte(), ByVal oldValue As Byte())
        Put(&HE3)
        PutUShort(1 + newValue.Length + oldValue.Length)
        Put(type)
        Put(newValue)
        Put(oldValue)
    End Sub

    Private Sub Done(ByVal token As Byte, ByVal status As Integer, ByVal command As Integer, ByVal count As Long)
        Put(token)
        PutUShort(status)
        PutUShort(command)
        Put(BitConverter.GetBytes(count))
    End Sub

    Private Sub ErrorToken(ByVal text As String)
        Dim body As New MemoryStream
        Dim saved = _out
        _out = body
        ' Every error goes out with number 50000, severity 16 and state 1, carrying SQLite's
        ' message text. SQL Server sends each error's own number and severity, so a client of this
        ' stub cannot tell errors apart by number.
        Put(BitConverter.GetBytes(50000))
        Put(1, 16)
        PutUShort(text.Length)
        Put(Encoding.Unicode.GetBytes(text))
        PutBVarChar("localhost")
        PutBVarChar("")
        Put(BitConverter.GetBytes(1))
        _out = saved
        Put(&HAA)
        PutUShort(CInt(body.Length))
        Put(body.ToArray())
    End Sub

    ' ---- login ----

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION = not supported, INSTOPT = 0, MARS = off.
        Put(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF)
        Put(15, 0, 7, &HD0, 0, 0, 2, 0, 0)
    End Sub

    ''' <summary>
    ''' The LOGIN7 message is not read at all, so any user and password are accepted and the
    ''' database is always AppointmentExample. SQL Server checks the credentials and switches to the
    ''' requested database.
    ''' </summary>
    Private Sub Login()
        Dim database = Encoding.Unicode.GetBytes("AppointmentExample")
        EnvChange(1, New Byte() {CByte(database.Length \ 2)}.Concat(database).ToArray(), New Byte() {0})
        EnvChange(7, New Byte() {5}.Concat(Collation).ToArray(), New Byte() {0})
        Dim program = Encoding.Unicode.GetBytes("SqlServer stand-in")
        Put(&HAD)
        PutUShort(1 + 4 + 1 + program.Length + 4)
        Put(1, &H74, 0, 0, 4, CByte(program.Length \ 2))
        Put(program)
        Put(15, 0, 7, &HD0)
        Done(&HFD, 0, 0, 0)
    End Sub

    ' ---- requests ----

    Private Shared Function SkipAllHeaders(ByVal message As Byte()) As Integer
        Return BitConverter.ToInt32(message, 0)
    End Function

    Private Sub Batch(ByVal message As Byte())
        Dim start = SkipAllHeaders(message)
        Execute(Encoding.Unicode.GetString(message, start, message.Length - start), New Dictionary(Of String, Object), &HFD)
        Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>An RPC call of sp_executesql (proc id 10): @stmt, @params, then the parameters.</summary>
    Private Sub Rpc(ByVal message As Byte())
        Dim reader As New BinaryReader(New MemoryStream(message))
        reader.BaseStream.Position = SkipAllHeaders(message)
        ' Only sp_executesql is served. A call of any other procedure, by id or by name, throws,
        ' and Run then closes the connection, whereas SQL Server would run it.
        If reader.ReadUInt16() <> &HFFFF OrElse reader.ReadUInt16() <> 10 Then
            Throw New InvalidDataException("only sp_executesql is served")
        End If
        reader.ReadUInt16()
        Dim statement As String = Nothing
        Dim parameters As New Dictionary(Of String, Object)
        Dim index = 0
        While reader.BaseStream.Position < message.Length
            Dim name = Encoding.Unicode.GetString(reader.ReadBytes(reader.ReadByte() * 2))
            reader.ReadByte()
            Dim value = ReadValue(reader)
            If index = 0 Then
                statement = CStr(value)
            ElseIf index > 1 Then
                parameters(name) = value
            End If
            index += 1
        End While
        Execute(statement, parameters, &HFF)
        Put(&H79)
        Put(BitConverter.GetBytes(0))
        Done(&HFE, 0, &HE0, 0)
    End Sub

    ''' <summary>Reads a TYPE_INFO and the value after it: int, smalldatetime, varchar, nvarchar.</summary>
    Private Shared Function ReadValue(ByVal reader As BinaryReader) As Object
        Dim type = reader.ReadByte()
        Select Case type
            Case &H26, &H6F
                reader.ReadByte()
                Dim bytes = reader.ReadBytes(reader.ReadByte())
                If bytes.Length = 0 Then Return DBNull.Value
                If type = &H26 Then
                    Return If(bytes.Length = 8, BitConverter.ToInt64(bytes, 0), CLng(BitConverter.ToInt32(bytes.Concat(New Byte(3) {}).ToArray(), 0)))
                End If
                Dim time = If(bytes.Length = 4,
                    SqlEpoch.AddDays(BitConverter.ToUInt16(bytes, 0)).AddMinutes(BitConverter.ToUInt16(bytes, 2)),
                    SqlEpoch.AddDays(BitConverter.ToInt32(bytes, 0)).AddMilliseconds(BitConverter.ToInt32(bytes, 4) * 10 / 3))
                Return time.ToString("yyyy-MM-dd HH:mm:ss")
            Case &HA7, &HAF, &HE7, &HEF
                Dim maxLength = reader.ReadUInt16()
                reader.ReadBytes(5)
                Dim bytes As Byte()
                If maxLength = &HFFFF Then
                    If reader.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
                    Dim chunks As New MemoryStream
                    Dim chunk = reader.ReadInt32()
                    While chunk > 0
                        chunks.Write(reader.ReadBytes(chunk), 0, chunk)
                        chunk = reader.ReadInt32()
                    End While
                    bytes = chunks.ToArray()
                Else
                    Dim length = reader.ReadUInt16()
                    If length = &HFFFF Then Return DBNull.Value
                    bytes = reader.ReadBytes(length)
                End If
                Return If(type >= &HE7, Encoding.Unicode.GetString(bytes), Latin.GetString(bytes))
            Case Else
                Throw New NotSupportedException("parameter type 0x" & type.ToString("X2") & " is not served")
        End Select
    End Function

    Private Sub TransactionRequest(ByVal message As Byte())
        Dim request = BitConverter.ToUInt16(message, SkipAllHeaders(message))
        Select Case request
            Case 5
                ' The isolation level and name carried in the begin request are not read, so every
                ' transaction is a plain SQLite transaction. SQL Server honours the requested
                ' level.
                _transaction = _connection.BeginTransaction(deferred:=False)
                _transactionCount += 1
                EnvChange(8, TransactionDescriptor(), New Byte() {0})
            Case 7, 8
                If request = 7 Then _transaction?.Commit() Else _transaction?.Rollback()
                _transaction?.Dispose()
                _transaction = Nothing
                EnvChange(CByte(request + 2), New Byte() {0}, TransactionDescriptor())
            Case Else
                Throw New InvalidDataException("transaction request " & request & " is not served")
        End Select
        Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>The 8-byte descriptor of the connection's current transaction, with its length.</summary>
    Private Function TransactionDescriptor() As Byte()
        Return New Byte() {8}.Concat(BitConverter.GetBytes(_transactionCount)).ToArray()
    End Function

    ' ---- statements and results ----

    ''' <summary>
    ''' Runs each statement of the batch and answers with its rows or its count, ending each with a
    ''' DONE (doneToken) that has DONE_MORE set; a failing statement ends the batch with an ERROR.
    ''' </summary>
    Private Sub Execute(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal doneToken As Byte)
        Try
            For Each statement In TSql.Translate(sql, _db.TextColumns)
                Using command As New SqliteCommand(statement, _connection, _transaction)
                    For Each parameter In parameters
                        command.Parameters.AddWithValue(parameter.Key, parameter.Value)
                    Next
                    Using reader = command.ExecuteReader()
                        If reader.FieldCount > 0 Then
                            Done(doneToken, &H11, &HC1, WriteResult(reader))
                        Else
                            Dim verb = statement.Split(" "c)(0).ToUpperInvariant()
                            Dim code = Array.IndexOf(New String() {"INSERT", "DELETE", "UPDATE"}, verb)
                            Done(doneToken, &H11, If(code < 0, 0, &HC3 + code), Math.Max(reader.RecordsAffected, 0))
                        End If
                    End Using
                End Using
            Next
        Catch ex As Exception
            ErrorToken(ex.Message)
            Done(doneToken, &H3, 0, 0)
        End Try
    End Sub

    ''' <summary>Writes COLMETADATA and a ROW for each row; returns the number of rows.</summary>
    Private Function WriteResult(ByVal reader As SqliteDataReader) As Integer
        Dim rows As New List(Of Object())
        Dim columns(reader.FieldCount - 1) As Column
        For i = 0 To columns.Length - 1
            columns(i) = New Column With {.Name = reader.GetName(i)}
        Next
        While reader.Read()
            Dim values(columns.Length - 1) As Object
            reader.GetValues(values)
            rows.Add(values)
            For i = 0 To columns.Length - 1
                If columns(i).Kind Is Nothing AndAlso Not IsDBNull(values(i)) Then columns(i).Kind = ColumnKind(reader.GetDataTypeName(i))
            Next
        End While
        Put(&H81)
        PutUShort(columns.Length)
        For Each column In columns
            ' A column whose values are all null is described as nvarchar whatever its declared
            ' type, because the kind comes only from a non-null value. SQL Server always sends the
            ' declared type.
            If column.Kind Is Nothing Then column.Kind = "nvarchar"
            ' Every column is flagged nullable and every character column gets a maximum length of
            ' 8000. SQL Server reports each column's declared nullability and length.
            Put(0, 0, 0, 0, 1, 0)
            Select Case column.Kind
                Case "int" : Put(&H26, 4)
                Case "bigint" : Put(&H26, 8)
                Case "smalldatetime" : Put(&H6F, 4)
                Case Else
                    Put(If(column.Kind = "varchar", CByte(&HA7), CByte(&HE7)))
                    PutUShort(8000)
                    Put(Collation)
            End Select
            PutBVarChar(column.Name)
        Next
        For Each values In rows
            Put(&HD1)
            For i = 0 To columns.Length - 1
                WriteValue(columns(i).Kind, values(i))
            Next
        Next
        Return rows.Count
    End Function

    Private Shared Function ColumnKind(ByVal declared As String) As String
        declared = declared.ToLowerInvariant()
        ' Every declared type containing "date" is sent as smalldatetime, so values lose their
        ' seconds: 10:30:40 gives 630.67 minutes, which CInt rounds to 631, read back as 10:31.
        ' SQL Server sends datetime columns at their own precision.
        If declared.Contains("date") Then Return "smalldatetime"
        If declared.Contains("bigint") Then Return "bigint"
        If declared.Contains("int") Then Return "int"
        If declared.Contains("char") OrElse declared = "text" Then Return If(declared.StartsWith("n"), "nvarchar", "varchar")
        Return "nvarchar"
    End Function

    Private Sub WriteValue(ByVal kind As String, ByVal value As Object)
        Dim isNull = IsDBNull(value)
        Select Case kind
            Case "int", "bigint"
                If isNull Then
                    Put(0)
                ElseIf kind = "int" Then
                    Put(4)
                    Put(BitConverter.GetBytes(CInt(value)))
                Else
                    Put(8)
                    Put(BitConverter.GetBytes(CLng(value)))
                End If
            Case "smalldatetime"
                If isNull Then
                    Put(0)
                Else
                    Dim time = DateTime.Parse(CStr(value), Globalization.CultureInfo.InvariantCulture)
                    Put(4)
                    PutUShort((time.Date - SqlEpoch).Days)
                    PutUShort(CInt(time.TimeOfDay.TotalMinutes))
                End If
            Case Else
                If isNull Then
                    PutUShort(&HFFFF)
                Else
                    Dim bytes = If(kind = "varchar", Latin.GetBytes(CStr(value)), Encoding.Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)))
                    PutUShort(bytes.Length)
                    Put(bytes)
                End If
        End Select
    End Sub
End Class
