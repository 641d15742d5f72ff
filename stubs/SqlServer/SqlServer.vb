' Stand-in for SQL Server, for XsMenu's runs and tests; not part of XsMenu. It speaks just enough TDS 7.4 for
' Mono's System.Data.SqlClient: PRELOGIN (no TLS), LOGIN7 (any login is accepted), SQL batches and sp_executesql
' RPC calls. Each statement goes to SQLite through Mono.Data.Sqlite, whose results and errors go back as TDS.
' The data lives in baking6.db in the working folder, made from src/T_SYS_MENU.sql when absent.
' Usage: mono SqlServer.exe [port]   (1433 unless given)
Module SqlServer
    ReadOnly Collation() As Byte = {9, 4, &HD0, 0, &H34}
    Dim db As SqliteConnection

    Sub Main(ByVal args() As String)
        Dim isNew As Boolean = Not File.Exists("baking6.db")
        db = New SqliteConnection("Data Source=baking6.db")
        db.Open()
        If isNew Then
            Using create As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "T_SYS_MENU.sql")), db)
                create.ExecuteNonQuery()
            End Using
        End If
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 1433)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim thread As New Threading.Thread(Sub() Serve(client.GetStream()))
            thread.IsBackground = True
            thread.Start()
        Loop
    End Sub

    Sub Serve(ByVal stream As NetworkStream)
        Try
            Do
                Dim type As Byte
                Dim msg() As Byte = ReadMessage(stream, type)
                Dim reply As New MemoryStream
                Dim w As New BinaryWriter(reply, Encoding.Unicode)
                Select Case type
                    Case &H12 ' PRELOGIN: VERSION, ENCRYPTION = not supported
                        w.Write(New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2})
                    Case &H10 ' LOGIN7
                        Token(w, &HE3, Sub(b)
                                           b.Write(CByte(1))
                                           BVarChar(b, "baking6")
                                           BVarChar(b, "master")
                                       End Sub)
                        Token(w, &HE3, Sub(b)
                                           b.Write(New Byte() {7, 5})
                                           b.Write(Collation)
                                           b.Write(CByte(0))
                                       End Sub)
                        Token(w, &HAD, Sub(b)
                                           b.Write(New Byte() {1, &H74, 0, 0, 4})
                                           BVarChar(b, "SQL Server stand-in")
                                           b.Write(New Byte() {15, 0, 0, 0})
                                       End Sub)
                        Done(w, &HFD, 0, 0, 0)
                    Case &H1 ' SQL batch: ALL_HEADERS, then the statement
                        Dim headers As Integer = BitConverter.ToInt32(msg, 0)
                        Run(w, Encoding.Unicode.GetString(msg, headers, msg.Length - headers), New List(Of SqliteParameter), &HFD)
                    Case &H3 ' RPC of sp_executesql
                        Rpc(w, New BinaryReader(New MemoryStream(msg), Encoding.Unicode))
                End Select
                Send(stream, reply.ToArray())
            Loop
        Catch ex As IOException ' the client went away
        End Try
        stream.Close()
    End Sub

    Sub Rpc(ByVal w As BinaryWriter, ByVal r As BinaryReader)
        r.ReadBytes(r.ReadInt32() - 4) ' ALL_HEADERS
        ' The procedure id is skipped without being read, so every RPC runs as sp_executesql,
        ' whereas SQL Server runs whichever procedure the request names.
        r.ReadBytes(6) ' 0xFFFF, procedure id 10 (sp_executesql), option flags
        Dim values As New List(Of SqliteParameter)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim name As New String(r.ReadChars(r.ReadByte()))
            r.ReadByte() ' status
            values.Add(New SqliteParameter(name, ReadValue(r)))
        End While
        ' The statement, the declarations, then the named values.
        Run(w, values(0).Value, values.GetRange(2, values.Count - 2), &HFF)
        Done(w, &HFE, 0, 0, 0)
    End Sub

    Function ReadValue(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        If type = &HE7 Then ' NVARCHAR: max length, collation, byte count
            r.ReadBytes(7)
            Dim count As UShort = r.ReadUInt16()
            Return If(count = &HFFFF, DBNull.Value, Encoding.Unicode.GetString(r.ReadBytes(count)))
        End If
        r.ReadByte() ' INTN, DATETIMN: the length in TYPE_INFO, then the value's own
        Dim v() As Byte = r.ReadBytes(r.ReadByte())
        If v.Length = 0 Then Return DBNull.Value
        Select Case type
            Case &H26
                Return BitConverter.ToInt32(v, 0)
            Case &H6F
                Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(v, 0)).AddTicks(BitConverter.ToUInt32(v, 4) * TimeSpan.TicksPerSecond \ 300)
        End Select
        ' Parameters of any other TDS type, or an integer that is not 4 bytes long, fail here,
        ' whereas SQL Server accepts the other types its protocol defines.
        Throw New NotSupportedException("TDS type " & type)
    End Function

    ' Runs one statement on SQLite and writes its result set or row count, or its error, ending with a DONE of
    ' the given token: DONE (0xFD) for a batch, DONEINPROC (0xFF) inside an RPC.
    Sub Run(ByVal w As BinaryWriter, ByVal sql As String, ByVal values As List(Of SqliteParameter), ByVal doneToken As Byte)
        Dim more As UShort = If(doneToken = &HFF, 1, 0)
        Dim start As Long = w.BaseStream.Position
        SyncLock db
            Try
                Using command As New SqliteCommand(sql, db)
                    command.Parameters.AddRange(values.ToArray())
                    Using r As SqliteDataReader = command.ExecuteReader()
                        If r.FieldCount = 0 Then
                            r.Close()
                            Done(w, doneToken, &H10 Or more, &HC3, r.RecordsAffected) ' a command other than SELECT
                        Else
                            Done(w, doneToken, &H10 Or more, &HC1, WriteRows(w, r))
                        End If
                    End Using
                End Using
            Catch ex As Exception
                w.BaseStream.SetLength(start)
                ' Every failure goes back as error 50000, severity 16, carrying the SQLite message
                ' (for example "UNIQUE constraint failed"), unlike SQL Server, which sends each
                ' error's own number, severity and wording.
                Token(w, &HAA, Sub(b)
                                   b.Write(50000)
                                   b.Write(New Byte() {1, 16})
                                   b.Write(CUShort(ex.Message.Length))
                                   b.Write(ex.Message.ToCharArray())
                                   BVarChar(b, "SqlServer")
                                   BVarChar(b, "")
                                   b.Write(1)
                               End Sub)
                Done(w, doneToken, 2 Or more, 0, 0)
            End Try
        End SyncLock
    End Sub

    ' COLMETADATA, then a ROW for each row; returns the number of rows.
    Function WriteRows(ByVal w As BinaryWriter, ByVal r As SqliteDataReader) As Long
        Dim codes(r.FieldCount - 1) As TypeCode
        w.Write(CByte(&H81))
        w.Write(CUShort(r.FieldCount))
        For i As Integer = 0 To r.FieldCount - 1
            codes(i) = Type.GetTypeCode(r.GetFieldType(i))
            w.Write(0UI) ' user type
            w.Write(CUShort(1)) ' nullable
            Select Case codes(i)
                Case TypeCode.Int32
                    w.Write(New Byte() {&H26, 4})
                Case TypeCode.DateTime
                    w.Write(New Byte() {&H6F, 8})
                ' Any column that is neither a 32-bit integer nor a date goes out as
                ' NVARCHAR(4000) text, unlike SQL Server, which describes each column by its
                ' declared type.
                Case Else
                    w.Write(CByte(&HE7))
                    w.Write(CUShort(8000))
                    w.Write(Collation)
            End Select
            BVarChar(w, r.GetName(i))
        Next
        Dim count As Long = 0
        While r.Read()
            w.Write(CByte(&HD1))
            For i As Integer = 0 To r.FieldCount - 1
                Dim value As Object = r.GetValue(i)
                If IsDBNull(value) Then
                    If codes(i) = TypeCode.Int32 OrElse codes(i) = TypeCode.DateTime Then
                        w.Write(CByte(0))
                    Else
                        w.Write(&HFFFFUS)
                    End If
                    Continue For
                End If
                Select Case codes(i)
                    Case TypeCode.Int32
                        w.Write(CByte(4))
                        w.Write(Convert.ToInt32(value))
                    Case TypeCode.DateTime
                        Dim d As Date = value
                        w.Write(CByte(8))
                        w.Write(CInt((d.Date - New Date(1900, 1, 1)).TotalDays))
                        w.Write(CUInt(d.TimeOfDay.Ticks * 300 \ TimeSpan.TicksPerSecond))
                    Case Else
                        Dim text As String = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
                        w.Write(CUShort(text.Length * 2))
                        w.Write(text.ToCharArray())
                End Select
            Next
            count += 1
        End While
        Return count
    End Function

    Sub Token(ByVal w As BinaryWriter, ByVal type As Byte, ByVal body As Action(Of BinaryWriter))
        Dim m As New MemoryStream
        body(New BinaryWriter(m, Encoding.Unicode))
        w.Write(type)
        w.Write(CUShort(m.Length))
        w.Write(m.ToArray())
    End Sub

    Sub Done(ByVal w As BinaryWriter, ByVal token As Byte, ByVal status As UShort, ByVal command As UShort, ByVal count As Long)
        w.Write(token)
        w.Write(status)
        w.Write(command)
        w.Write(count)
    End Sub

    Sub BVarChar(ByVal w As BinaryWriter, ByVal text As String)
        w.Write(CByte(text.Length))
        w.Write(text.ToCharArray())
    End Sub

    ' Gathers the packets of one message until the end-of-message status bit.
    Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim m As New MemoryStream
        Dim header() As Byte
        Do
            header = ReadExact(stream, 8)
            type = header(0)
            m.Write(ReadExact(stream, header(2) * 256 + header(3) - 8), 0, header(2) * 256 + header(3) - 8)
        Loop Until (header(1) And 1) = 1
        Return m.ToArray()
    End Function

    Function ReadExact(ByVal stream As Stream, ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = stream.Read(buffer, got, count - got)
            If n = 0 Then Throw New EndOfStreamException
            got += n
        End While
        Return buffer
    End Function

    ' Replies go in packets of type 0x04, 4096 bytes at most.
    Sub Send(ByVal stream As Stream, ByVal data() As Byte)
        Dim offset As Integer = 0
        Dim id As Integer = 1
        Do
            Dim n As Integer = Math.Min(4088, data.Length - offset)
            Dim last As Boolean = offset + n = data.Length
            stream.Write(New Byte() {4, If(last, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, id Mod 256, 0}, 0, 8)
            stream.Write(data, offset, n)
            offset += n
            id += 1
            If last Then Exit Do
        Loop
    End Sub
End Module
