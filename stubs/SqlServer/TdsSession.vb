' Stand-in for Microsoft SQL Server: one client connection, speaking TDS 7.2 and later without
' encryption: pre-login, login, SQL batches and sp_executesql calls, answered from SQLite.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite

''' <summary>
''' Serves one client connection on its own thread: Run reads each message, answers pre-login and
''' login, and passes batches and sp_executesql calls through Execute to the SQLite file opened at
''' login, and Send splits each answer into packets; unlike SQL Server, each session reports the
''' same process id and every statement error carries number 50000.
''' </summary>
Public Class TdsSession
    Private Const DoneMore As UShort = &H1, DoneError As UShort = &H2, DoneCount As UShort = &H10, DoneAttention As UShort = &H20
    ' Latin1_General_CI_AS, sent with every character column and parameter.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly client As TcpClient
    Private ReadOnly dataFolder, login, password As String
    Private stream As NetworkStream
    Private db As SqliteConnection
    Private packetSize As Integer = 4096

    Public Sub New(client As TcpClient, dataFolder As String, login As String, password As String)
        Me.client = client
        Me.dataFolder = dataFolder
        Me.login = login
        Me.password = password
    End Sub

    Public Sub Run()
        Try
            stream = client.GetStream()
            Do
                Dim type As Byte
                Dim message = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : Send(PreLoginResponse())
                    Case &H10 : If Not Login7(message) Then Exit Do
                    Case &H1 : Send(Execute(ReadUnicode(message, AllHeadersLength(message), message.Length - AllHeadersLength(message)), New List(Of SqliteParameter), False))
                    Case &H3 : Send(Rpc(message))
                    Case &H6 : Send(Tokens(Sub(w) WriteDone(w, &HFD, DoneAttention, 0, 0)))
                    ' Any other message type closes the connection, including the transaction
                    ' manager requests that SqlClient sends for BeginTransaction, which SQL Server
                    ' answers.
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As IOException
        Finally
            db?.Dispose()
            client.Dispose()
        End Try
    End Sub

    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header = ReadExact(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim body = ReadExact((CInt(header(2)) << 8 Or header(3)) - 8)
            If body Is Nothing Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExact(count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done = 0
        While done < count
            Dim n = stream.Read(buffer, done, count - done)
            If n = 0 Then Return Nothing
            done += n
        End While
        Return buffer
    End Function

    Private Sub Send(payload As Byte())
        Dim offset = 0
        Dim packetId = 1
        Do
            Dim size = Math.Min(packetSize - 8, payload.Length - offset)
            Dim last = offset + size >= payload.Length
            ' The fifth and sixth header bytes give process id 51 on every connection, whereas SQL
            ' Server gives each session its own.
            Dim header As Byte() = {4, If(last, 1, 0), (size + 8) >> 8, (size + 8) And &HFF, 0, 51, packetId Mod 256, 0}
            stream.Write(header, 0, 8)
            stream.Write(payload, offset, size)
            offset += size
            packetId += 1
        Loop Until offset >= payload.Length
    End Sub

    Private Shared Function Tokens(write As Action(Of BinaryWriter)) As Byte()
        Using buffer As New MemoryStream, w As New BinaryWriter(buffer)
            write(w)
            w.Flush()
            Return buffer.ToArray()
        End Using
    End Function

    ''' <summary>Writes a token whose body starts with its length as a USHORT.</summary>
    Private Shared Sub WriteToken(w As BinaryWriter, token As Byte, body As Action(Of BinaryWriter))
        Dim bytes = Tokens(body)
        w.Write(token)
        w.Write(CUShort(bytes.Length))
        w.Write(bytes)
    End Sub

    Private Shared Sub WriteBVarchar(w As BinaryWriter, text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Private Shared Sub WriteDone(w As BinaryWriter, token As Byte, status As UShort, command As UShort, count As Long)
        w.Write(token)
        w.Write(status)
        w.Write(command)
        w.Write(count)
    End Sub

    Private Shared Sub WriteError(w As BinaryWriter, number As Integer, severity As Byte, message As String)
        WriteToken(w, &HAA, Sub(b)
                                b.Write(number)
                                b.Write(CByte(1))
                                b.Write(severity)
                                b.Write(CUShort(message.Length))
                                b.Write(Encoding.Unicode.GetBytes(message))
                                WriteBVarchar(b, "localhost")
                                WriteBVarchar(b, "")
                                b.Write(1)
                            End Sub)
    End Sub

    Private Shared Sub WriteEnvChange(w As BinaryWriter, type As Byte, newValue As String, oldValue As String)
        WriteToken(w, &HE3, Sub(b)
                                b.Write(type)
                                WriteBVarchar(b, newValue)
                                WriteBVarchar(b, oldValue)
                            End Sub)
    End Sub

    Private Shared Function ReadUnicode(data As Byte(), offset As Integer, byteCount As Integer) As String
        Return Encoding.Unicode.GetString(data, offset, byteCount)
    End Function

    Private Shared Function AllHeadersLength(message As Byte()) As Integer
        Return BitConverter.ToInt32(message, 0)
    End Function

    Private Shared Function PreLoginResponse() As Byte()
        ' Options VERSION, ENCRYPTION (not supported), INSTOPT and MARS, then their data.
        Return {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                16, 0, 0, 0, 0, 0, 2, 0, 0}
    End Function

    Private Function Login7(message As Byte()) As Boolean
        Dim field = Function(position As Integer) ReadUnicode(message, BitConverter.ToUInt16(message, position), BitConverter.ToUInt16(message, position + 2) * 2)
        Dim tdsVersion = BitConverter.ToUInt32(message, 4)
        packetSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(message, 8)))
        Dim userName = field(40)
        Dim passwordBytes = message.Skip(BitConverter.ToUInt16(message, 44)).Take(BitConverter.ToUInt16(message, 46) * 2).Select(Function(b) CByte((((b Xor &HA5) << 4) Or ((b Xor &HA5) >> 4)) And &HFF)).ToArray()
        Dim database = If(field(68) = "", "master", field(68))
        Dim file = DatabaseFile(dataFolder, database)

        If Not String.Equals(userName, login, StringComparison.OrdinalIgnoreCase) OrElse Encoding.Unicode.GetString(passwordBytes) <> password Then
            Send(Tokens(Sub(w)
                            WriteError(w, 18456, 14, "Login failed for user '" & userName & "'.")
                            WriteDone(w, &HFD, DoneError, 0, 0)
                        End Sub))
            Return False
        End If
        If Not IO.File.Exists(file) Then
            Send(Tokens(Sub(w)
                            WriteError(w, 4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
                            WriteError(w, 18456, 14, "Login failed for user '" & userName & "'.")
                            WriteDone(w, &HFD, DoneError, 0, 0)
                        End Sub))
            Return False
        End If
        db = OpenDatabase(file)
        Send(Tokens(Sub(w)
                        WriteEnvChange(w, 1, database, "master")
                        WriteToken(w, &HE3, Sub(b)
                                                b.Write(CByte(7))
                                                b.Write(CByte(Collation.Length))
                                                b.Write(Collation)
                                                b.Write(CByte(0))
                                            End Sub)
                        WriteEnvChange(w, 4, packetSize.ToString(), "4096")
                        WriteToken(w, &HAD, Sub(b)
                                                b.Write(CByte(1))
                                                ' The acknowledgment echoes the TDS version the
                                                ' client asked for, where SQL Server answers with
                                                ' the version it settles on.
                                                b.Write(BitConverter.GetBytes(tdsVersion).Reverse().ToArray())
                                                WriteBVarchar(b, "Microsoft SQL Server")
                                                b.Write(New Byte() {16, 0, 0, 0})
                                            End Sub)
                        WriteDone(w, &HFD, 0, 0, 0)
                    End Sub))
        Return True
    End Function

    ''' <summary>Answers a remote procedure call; sp_executesql is the one procedure held.</summary>
    Private Function Rpc(message As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(message))
        r.BaseStream.Position = AllHeadersLength(message)
        Dim nameLength = r.ReadUInt16()
        Dim procedure = If(nameLength = &HFFFF, If(r.ReadUInt16() = 10, "sp_executesql", "?"), Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2)))
        r.ReadUInt16()
        Dim values As New List(Of SqliteParameter)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            values.Add(New SqliteParameter(name, ReadValue(r)))
        End While
        If Not procedure.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Return Tokens(Sub(w)
                              WriteError(w, 2812, 16, "Could not find stored procedure '" & procedure & "'.")
                              WriteDone(w, &HFE, DoneError, 0, 0)
                          End Sub)
        End If
        ' Only the statement text and the values after the declaration list are used; the
        ' declarations are skipped, whereas SQL Server's sp_executesql checks each value against
        ' its declared type.
        Return Execute(CStr(values(0).Value), values.Skip(2).ToList(), True)
    End Function

    Private Shared Function ReadValue(r As BinaryReader) As Object
        Dim type = r.ReadByte()
        Select Case type
            Case &H26 ' INTN
                r.ReadByte()
                Select Case r.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 1 : Return r.ReadByte()
                    Case 2 : Return r.ReadInt16()
                    Case 4 : Return r.ReadInt32()
                    Case Else : Return r.ReadInt64()
                End Select
            Case &HE7 ' NVARCHAR
                Dim maxLength = r.ReadUInt16()
                r.ReadBytes(Collation.Length)
                If maxLength <> &HFFFF Then
                    Dim length = r.ReadUInt16()
                    Return If(length = &HFFFF, DBNull.Value, CObj(Encoding.Unicode.GetString(r.ReadBytes(length))))
                End If
                ' nvarchar(max): a total length, then chunks until one of length 0.
                If r.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
                Dim text As New MemoryStream
                Dim chunk = r.ReadInt32()
                While chunk > 0
                    text.Write(r.ReadBytes(chunk), 0, chunk)
                    chunk = r.ReadInt32()
                End While
                Return Encoding.Unicode.GetString(text.ToArray())
            Case Else
                ' Only INTN and NVARCHAR parameters are read, whereas SQL Server accepts every
                ' data type.
                Throw New NotSupportedException("Parameter type 0x" & type.ToString("X2") & " is not supported.")
        End Select
    End Function

    ''' <summary>
    ''' Runs each statement of a batch on SQLite and answers with its result set or row count;
    ''' a procedure call ends with its return status.
    ''' </summary>
    Private Function Execute(sql As String, parameters As List(Of SqliteParameter), inProcedure As Boolean) As Byte()
        Dim doneToken As Byte = If(inProcedure, &HFF, &HFD)
        Return Tokens(Sub(w)
                          Dim status = 0US
                          Try
                              Dim statements = SplitStatements(Translate(sql))
                              For i = 0 To statements.Count - 1
                                  Dim more = If(inProcedure OrElse i < statements.Count - 1, DoneMore, 0US)
                                  Using cmd = db.CreateCommand()
                                      cmd.CommandText = statements(i)
                                      For Each p In parameters
                                          cmd.Parameters.AddWithValue(p.ParameterName, p.Value)
                                      Next
                                      Using reader = cmd.ExecuteReader()
                                          If reader.FieldCount > 0 Then
                                              WriteDone(w, doneToken, more Or DoneCount, &HC1, WriteResultSet(w, reader))
                                          ElseIf reader.RecordsAffected >= 0 Then
                                              WriteDone(w, doneToken, more Or DoneCount, 0, reader.RecordsAffected)
                                          Else
                                              WriteDone(w, doneToken, more, 0, 0)
                                          End If
                                      End Using
                                  End Using
                              Next
                              If statements.Count = 0 AndAlso Not inProcedure Then WriteDone(w, &HFD, 0, 0, 0)
                          Catch ex As Exception
                              ' Every failure, including SQLite's messages for T-SQL it cannot
                              ' run, comes back as error 50000 with severity 16, where SQL Server
                              ' gives its own error number.
                              WriteError(w, 50000, 16, ex.Message)
                              status = DoneError
                              If Not inProcedure Then WriteDone(w, &HFD, status, 0, 0)
                          End Try
                          If inProcedure Then
                              w.Write(CByte(&H79))
                              w.Write(0)
                              WriteDone(w, &HFE, status, 0, 0)
                          End If
                      End Sub)
    End Function

    ''' <summary>
    ''' Writes the columns (integer columns as int, the rest as nvarchar) and every row;
    ''' returns the number of rows.
    ''' </summary>
    Private Shared Function WriteResultSet(w As BinaryWriter, reader As SqliteDataReader) As Long
        ' Columns are typed only as int, with each value converted to Int32, or as nvarchar(4000),
        ' and all are marked nullable; SQL Server sends each column's declared type, so decimals,
        ' dates and bits reach the client as strings here.
        Dim isInteger = Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader.GetDataTypeName(i).ToUpperInvariant().Contains("INT")).ToArray()
        w.Write(CByte(&H81))
        w.Write(CUShort(reader.FieldCount))
        For i = 0 To reader.FieldCount - 1
            w.Write(0)
            w.Write(CUShort(1))
            If isInteger(i) Then
                w.Write(New Byte() {&H26, 4})
            Else
                w.Write(CByte(&HE7))
                w.Write(CUShort(8000))
                w.Write(Collation)
            End If
            WriteBVarchar(w, reader.GetName(i))
        Next
        Dim count = 0L
        While reader.Read()
            w.Write(CByte(&HD1))
            For i = 0 To reader.FieldCount - 1
                Dim value = reader.GetValue(i)
                If isInteger(i) Then
                    If IsDBNull(value) Then
                        w.Write(CByte(0))
                    Else
                        w.Write(CByte(4))
                        w.Write(Convert.ToInt32(value))
                    End If
                ElseIf IsDBNull(value) Then
                    w.Write(UShort.MaxValue)
                Else
                    Dim text = Encoding.Unicode.GetBytes(Convert.ToString(value))
                    w.Write(CUShort(text.Length))
                    w.Write(text)
                End If
            Next
            count += 1
        End While
        Return count
    End Function
End Class
