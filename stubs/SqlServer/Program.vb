' Stand-in for Microsoft SQL Server, which can't run on these machines. It listens on TCP 1433 on
' loopback and speaks the part of TDS 7.4 that the program's SqlClient uses (PRELOGIN without
' encryption, LOGIN7, SQL batches and sp_executesql RPCs), handing each statement and its
' parameters on to SQLite. Usage: SqlServer <script.sql> <database file>; a new file is created
' from the script.
Module Program

    ' Collation SQL_Latin1_General_CP1_CI_AS: LCID 0x0409 with its flags, sort id 52.
    ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Const PacketSize As Integer = 4096

    Sub Main(ByVal args As String())
        Dim strkoneksi = "Data Source=" & args(1)
        If Not File.Exists(args(1)) Then
            Using cn As New SqliteConnection(strkoneksi), cmd = cn.CreateCommand()
                cn.Open()
                cmd.CommandText = File.ReadAllText(args(0))
                cmd.ExecuteNonQuery()
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:1433, data in " & args(1))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim serve As New Thread(Sub() Layani(client, strkoneksi))
            serve.IsBackground = True
            serve.Start()
        Loop
    End Sub

    ' One connection: reads each message and answers it, until the client hangs up.
    Sub Layani(ByVal client As TcpClient, ByVal strkoneksi As String)
        Using cn As New SqliteConnection(strkoneksi), stream = client.GetStream()
            cn.Open()
            Try
                Do
                    Dim type As Byte
                    Dim msg = BacaPesan(stream, type)
                    If msg Is Nothing Then Exit Do
                    Dim w As New BinaryWriter(New MemoryStream())
                    Select Case type
                        Case &H12 ' PRELOGIN: version 11.0.2100, encryption not supported
                            w.Write(New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 11, 0, &H8, &H34, 0, 0, 2})
                        Case &H10 ' LOGIN7
                            JawabLogin(msg, w)
                        Case &H1 ' SQL batch after ALL_HEADERS
                            Dim h = BitConverter.ToInt32(msg, 0)
                            Jalankan(cn, Encoding.Unicode.GetString(msg, h, msg.Length - h), New Dictionary(Of String, Object), w)
                        Case &H3 ' RPC
                            JawabRpc(cn, msg, w)
                        Case &H6 ' attention: every answer has been sent in full already
                            TulisDone(w, &H20, 0)
                    End Select
                    KirimPesan(stream, CType(w.BaseStream, MemoryStream).ToArray())
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ' Reads the packets of one message up to the one marked end of message.
    Function BacaPesan(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim msg As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not BacaPenuh(stream, header, 8) Then Return Nothing
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not BacaPenuh(stream, body, body.Length) Then Return Nothing
            msg.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return msg.ToArray()
    End Function

    Function BacaPenuh(ByVal stream As Stream, ByVal buffer As Byte(), ByVal count As Integer) As Boolean
        Dim n = 0
        While n < count
            Dim got = stream.Read(buffer, n, count - n)
            If got = 0 Then Return False
            n += got
        End While
        Return True
    End Function

    ' Sends a tabular result as packets of at most PacketSize bytes.
    Sub KirimPesan(ByVal stream As Stream, ByVal data As Byte())
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last = pos + n = data.Length
            Dim header As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, CByte(id And &HFF), 0}
            stream.Write(header, 0, 8)
            stream.Write(data, pos, n)
            pos += n
            id += 1
            If last Then Exit Do
        Loop
    End Sub

    ' Any login is taken; the database is the one LOGIN7 names.
    Sub JawabLogin(ByVal msg As Byte(), ByVal w As BinaryWriter)
        ' Whatever catalog LOGIN7 names is accepted and reported back as the current database, but
        ' every connection reads and writes the one SQLite file given on the command line. SQL
        ' Server would refuse a catalog that does not exist.
        Dim database = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        TulisEnvChange(w, 1, BVarchar(database), BVarchar("master"))
        TulisEnvChange(w, 7, New Byte() {5}.Concat(Collation).ToArray(), New Byte() {0})
        ' The packet size is fixed at 4096 whatever size LOGIN7 asks for, while SQL Server takes
        ' the size the client requests.
        TulisEnvChange(w, 4, BVarchar(PacketSize.ToString()), BVarchar(PacketSize.ToString()))
        Dim ack As New MemoryStream()
        ack.WriteByte(1)
        ack.Write(New Byte() {&H74, 0, 0, 4}, 0, 4)
        Dim name = BVarchar("Microsoft SQL Server")
        ack.Write(name, 0, name.Length)
        ack.Write(New Byte() {11, 0, 8, &H34}, 0, 4)
        w.Write(CByte(&HAD))
        w.Write(CUShort(ack.Length))
        w.Write(ack.ToArray())
        TulisDone(w, 0, 0)
    End Sub

    ' sp_executesql: the statement, its declarations, then the named parameters.
    Sub JawabRpc(ByVal cn As SqliteConnection, ByVal msg As Byte(), ByVal w As BinaryWriter)
        Dim pos = BitConverter.ToInt32(msg, 0)
        Dim nameLength = BitConverter.ToUInt16(msg, pos)
        pos += If(nameLength = &HFFFF, 4, 2 + nameLength * 2) + 2
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While pos < msg.Length
            Dim name = Encoding.Unicode.GetString(msg, pos + 1, msg(pos) * 2)
            pos += 2 + msg(pos) * 2
            values.Add(New KeyValuePair(Of String, Object)(name, BacaNilai(msg, pos)))
        End While
        Dim parameters As New Dictionary(Of String, Object)
        For Each p In values.Skip(2)
            parameters(p.Key) = p.Value
        Next
        Jalankan(cn, values(0).Value.ToString(), parameters, w)
    End Sub

    ' A parameter's TYPE_INFO and value: INTN, FLTN and NVARCHAR, as AddWithValue sends them.
    Function BacaNilai(ByVal msg As Byte(), ByRef pos As Integer) As Object
        Dim type = msg(pos)
        Select Case type
            Case &H26, &H6D
                Dim length = msg(pos + 2)
                pos += 3 + length
                If length = 0 Then Return DBNull.Value
                If type = &H6D Then Return BitConverter.ToDouble(msg, pos - 8)
                Return If(length = 4, CLng(BitConverter.ToInt32(msg, pos - 4)), BitConverter.ToInt64(msg, pos - 8))
            Case &HE7
                Dim length = BitConverter.ToUInt16(msg, pos + 8)
                pos += 10
                If length = &HFFFF Then Return DBNull.Value
                pos += length
                Return Encoding.Unicode.GetString(msg, pos - length, length)
        End Select
        Throw New NotSupportedException("TDS type 0x" & type.ToString("X2"))
    End Function

    ' Runs a statement on SQLite and writes its result sets, its row count or its error.
    Sub Jalankan(ByVal cn As SqliteConnection, ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal w As BinaryWriter)
        Try
            Using cmd = cn.CreateCommand()
                cmd.CommandText = sql
                For Each p In parameters
                    cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
                Using reader = cmd.ExecuteReader()
                    Do
                        If reader.FieldCount > 0 Then TulisHasil(reader, w)
                    Loop While reader.NextResult()
                    TulisDone(w, If(reader.RecordsAffected >= 0, &H10, 0), Math.Max(0, reader.RecordsAffected))
                End Using
            End Using
        Catch ex As Exception
            Dim text = Encoding.Unicode.GetBytes(ex.Message)
            Dim server = BVarchar(Environment.MachineName)
            w.Write(CByte(&HAA))
            w.Write(CUShort(4 + 1 + 1 + 2 + text.Length + server.Length + 1 + 4))
            ' Every failure goes out with this same error number, state 1 and severity 16, and
            ' only SQLite's message differs. SQL Server gives each kind of error its own number,
            ' so code that tests SqlException.Number sees just this one here.
            w.Write(50000)
            w.Write(CByte(1))
            w.Write(CByte(16))
            w.Write(CUShort(text.Length / 2))
            w.Write(text)
            w.Write(server)
            w.Write(CByte(0))
            w.Write(1)
            TulisDone(w, 2, 0)
        End Try
    End Sub

    ' COLMETADATA, ROWs and DONE. A column is bigint, float or nvarchar by its declared type,
    ' else by its first value.
    Sub TulisHasil(ByVal reader As SqliteDataReader, ByVal w As BinaryWriter)
        Dim rows As New List(Of Object())
        Dim declared(reader.FieldCount - 1) As String
        For i = 0 To reader.FieldCount - 1
            declared(i) = reader.GetDataTypeName(i).ToUpperInvariant()
        Next
        While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            reader.GetValues(row)
            rows.Add(row)
        End While
        Dim types(reader.FieldCount - 1) As Byte
        w.Write(CByte(&H81))
        w.Write(CUShort(reader.FieldCount))
        For i = 0 To reader.FieldCount - 1
            Dim column = i
            Dim first = rows.Select(Function(r) r(column)).FirstOrDefault(Function(v) Not IsDBNull(v))
            ' Any integer column is sent as an 8-byte integer, so SqlClient reads Int64 where a
            ' SQL Server int column would give Int32.
            If declared(i).Contains("INT") OrElse (declared(i) = "" AndAlso TypeOf first Is Long) Then
                types(i) = &H26
            ElseIf declared(i).Contains("REAL") OrElse declared(i).Contains("FLOA") OrElse declared(i).Contains("DOUB") OrElse (declared(i) = "" AndAlso TypeOf first Is Double) Then
                types(i) = &H6D
            Else
                ' Every other column, decimal and date columns included, is sent as nvarchar text,
                ' where SQL Server keeps each column's own type.
                types(i) = &HE7
            End If
            w.Write(0)
            w.Write(CUShort(1))
            w.Write(types(i))
            If types(i) = &HE7 Then
                w.Write(CUShort(8000))
                w.Write(Collation)
            Else
                w.Write(CByte(8))
            End If
            w.Write(BVarchar(reader.GetName(i)))
        Next
        For Each row In rows
            w.Write(CByte(&HD1))
            For i = 0 To row.Length - 1
                If IsDBNull(row(i)) Then
                    If types(i) = &HE7 Then w.Write(CUShort(&HFFFF)) Else w.Write(CByte(0))
                ElseIf types(i) = &H26 Then
                    w.Write(CByte(8))
                    w.Write(Convert.ToInt64(row(i)))
                ElseIf types(i) = &H6D Then
                    w.Write(CByte(8))
                    w.Write(Convert.ToDouble(row(i)))
                Else
                    Dim text = Encoding.Unicode.GetBytes(Convert.ToString(row(i), Globalization.CultureInfo.InvariantCulture))
                    w.Write(CUShort(text.Length))
                    w.Write(text)
                End If
            Next
        Next
        TulisDone(w, &H11, rows.Count)
    End Sub

    Sub TulisDone(ByVal w As BinaryWriter, ByVal status As Integer, ByVal count As Long)
        w.Write(CByte(&HFD))
        w.Write(CUShort(status))
        w.Write(CUShort(0))
        w.Write(count)
    End Sub

    Sub TulisEnvChange(ByVal w As BinaryWriter, ByVal type As Byte, ByVal newValue As Byte(), ByVal oldValue As Byte())
        w.Write(CByte(&HE3))
        w.Write(CUShort(1 + newValue.Length + oldValue.Length))
        w.Write(type)
        w.Write(newValue)
        w.Write(oldValue)
    End Sub

    ' B_VARCHAR: a length in characters, then UCS-2.
    Function BVarchar(ByVal text As String) As Byte()
        Return New Byte() {CByte(text.Length)}.Concat(Encoding.Unicode.GetBytes(text)).ToArray()
    End Function

End Module
