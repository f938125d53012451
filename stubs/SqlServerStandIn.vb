' SQL Server stand-in (stubs/): not SQL Server, but a small TDS listener on 127.0.0.1 for the
' managed System.Data.SqlClient of Mono. It answers PRELOGIN (no encryption), LOGIN7 (any login)
' and SQL batches. Each batch's SQL text runs in an in-memory SQLite database made from the
' schema file and the data file; the rows that SQLite computes go back as INTN, FLTN or NVARCHAR
' columns, typed from the declared column types.
' Usage: dotnet SqlServerStandIn.dll PORT SCHEMA.sql DATA.sql
Module SqlServerStandIn

    Const PACKET_SIZE As Integer = 4096

    Sub Main(ByVal args As String())

        Dim db As New SqliteConnection("Data Source=:memory:")
        db.Open()
        For Each strPath As String In {args(1), args(2)}
            Using cmd As SqliteCommand = db.CreateCommand()
                cmd.CommandText = File.ReadAllText(strPath)
                cmd.ExecuteNonQuery()
            End Using
        Next

        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0))

        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim thread As New Thread(Sub() Serve(client, db))
            thread.IsBackground = True
            thread.Start()
        Loop

    End Sub

    Private Sub Serve(ByVal client As TcpClient, ByVal db As SqliteConnection)

        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim bytType As Byte
                    Dim message As Byte() = ReadMessage(stream, bytType)
                    Select Case bytType
                        Case &H12   'PRELOGIN: version 16.0, encryption not supported
                            Send(stream, New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 16, 0, 0, 0, 0, 0, 2})
                        Case &H10   'LOGIN7
                            Send(stream, LoginReply())
                        Case &H1    'SQL batch
                            SyncLock db
                                Send(stream, BatchReply(db, message))
                            End SyncLock
                    End Select
                Loop
            Catch ex As IOException
                ' The client has closed the connection.
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Reads the packets of one message up to the one whose status marks it the last.
    ''' </summary>
    Private Function ReadMessage(ByVal stream As Stream, ByRef bytType As Byte) As Byte()

        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            stream.ReadExactly(header, 0, 8)
            bytType = header(0)
            Dim data((header(2) * 256 + header(3)) - 8 - 1) As Byte
            stream.ReadExactly(data, 0, data.Length)
            message.Write(data, 0, data.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()

    End Function

    ''' <summary>
    ''' Sends a reply as tabular result packets (type 0x04) of at most PACKET_SIZE bytes.
    ''' </summary>
    Private Sub Send(ByVal stream As Stream, ByVal reply As Byte())

        Dim intPos As Integer = 0
        Dim bytPacketId As Byte = 1
        Do
            Dim intCount As Integer = Math.Min(PACKET_SIZE - 8, reply.Length - intPos)
            Dim bytLast As Byte = If(intPos + intCount = reply.Length, CByte(1), CByte(0))
            Dim intLength As Integer = intCount + 8
            stream.Write(New Byte() {4, bytLast, CByte(intLength >> 8), CByte(intLength And &HFF), 0, 0, bytPacketId, 0}, 0, 8)
            stream.Write(reply, intPos, intCount)
            intPos += intCount
            bytPacketId = CByte((bytPacketId + 1) And &HFF)
        Loop While intPos < reply.Length

    End Sub

    Private Function LoginReply() As Byte()

        Dim reply As New MemoryStream
        Dim w As New BinaryWriter(reply)

        ' ENVCHANGE: the database
        Dim env As New MemoryStream
        Dim envWriter As New BinaryWriter(env)
        envWriter.Write(CByte(1))
        WriteBVarChar(envWriter, "master")
        WriteBVarChar(envWriter, "master")
        WriteToken(w, &HE3, env.ToArray())

        ' LOGINACK: TDS 7.4
        Dim ack As New MemoryStream
        Dim ackWriter As New BinaryWriter(ack)
        ackWriter.Write(New Byte() {1, &H74, 0, 0, 4})
        WriteBVarChar(ackWriter, "SQL Server stand-in")
        ackWriter.Write(New Byte() {16, 0, 0, 0})
        WriteToken(w, &HAD, ack.ToArray())

        WriteDone(w, 0, 0, 0)
        Return reply.ToArray()

    End Function

    ''' <summary>
    ''' Runs the SQL text after ALL_HEADERS in SQLite and answers with its rows.
    ''' </summary>
    Private Function BatchReply(ByVal db As SqliteConnection, ByVal message As Byte()) As Byte()

        Dim reply As New MemoryStream
        Dim w As New BinaryWriter(reply)
        Dim intHeaders As Integer = BitConverter.ToInt32(message, 0)
        Dim strSql As String = Encoding.Unicode.GetString(message, intHeaders, message.Length - intHeaders)

        Using cmd As SqliteCommand = db.CreateCommand()
            cmd.CommandText = strSql
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                ' COLMETADATA
                Dim types(reader.FieldCount - 1) As Byte
                w.Write(CByte(&H81))
                w.Write(CUShort(reader.FieldCount))
                For i As Integer = 0 To reader.FieldCount - 1
                    types(i) = ColumnType(reader.GetDataTypeName(i))
                    w.Write(0UI)            'UserType
                    w.Write(CUShort(1))     'Flags: nullable
                    w.Write(types(i))
                    Select Case types(i)
                        Case &H26 : w.Write(CByte(4))
                        Case &H6D : w.Write(CByte(8))
                        Case Else
                            w.Write(CUShort(8000))
                            w.Write(New Byte() {&H9, &H4, &HD0, 0, &H34})   'SQL_Latin1_General_CP1_CI_AS
                    End Select
                    WriteBVarChar(w, reader.GetName(i))
                Next

                ' ROW
                Dim lngRows As Long = 0
                Do While reader.Read()
                    w.Write(CByte(&HD1))
                    For i As Integer = 0 To reader.FieldCount - 1
                        Dim blnNull As Boolean = reader.IsDBNull(i)
                        Select Case types(i)
                            Case &H26
                                w.Write(CByte(If(blnNull, 0, 4)))
                                If Not blnNull Then w.Write(CInt(reader.GetInt64(i)))
                            Case &H6D
                                w.Write(CByte(If(blnNull, 0, 8)))
                                If Not blnNull Then w.Write(reader.GetDouble(i))
                            Case Else
                                If blnNull Then
                                    w.Write(&HFFFFUS)
                                Else
                                    Dim text As Byte() = Encoding.Unicode.GetBytes(reader.GetString(i))
                                    w.Write(CUShort(text.Length))
                                    w.Write(text)
                                End If
                        End Select
                    Next
                    lngRows += 1
                Loop
                WriteDone(w, &H10, &HC1, lngRows)
            End Using
        End Using
        Return reply.ToArray()

    End Function

    ''' <summary>
    ''' INTN, FLTN or NVARCHAR from a declared type, by the order of SQLite's affinity rules.
    ''' </summary>
    Private Function ColumnType(ByVal strDeclared As String) As Byte
        strDeclared = strDeclared.ToUpperInvariant()
        If strDeclared.Contains("INT") Then Return &H26
        If strDeclared.Contains("CHAR") OrElse strDeclared.Contains("CLOB") OrElse strDeclared.Contains("TEXT") Then Return &HE7
        If strDeclared.Contains("REAL") OrElse strDeclared.Contains("FLOA") OrElse strDeclared.Contains("DOUB") Then Return &H6D
        Return &HE7
    End Function

    Private Sub WriteToken(ByVal w As BinaryWriter, ByVal bytToken As Byte, ByVal body As Byte())
        w.Write(bytToken)
        w.Write(CUShort(body.Length))
        w.Write(body)
    End Sub

    Private Sub WriteDone(ByVal w As BinaryWriter, ByVal intStatus As Integer, ByVal intCommand As Integer, ByVal lngRows As Long)
        w.Write(CByte(&HFD))
        w.Write(CUShort(intStatus))
        w.Write(CUShort(intCommand))
        w.Write(lngRows)
    End Sub

    Private Sub WriteBVarChar(ByVal w As BinaryWriter, ByVal strValue As String)
        w.Write(CByte(strValue.Length))
        w.Write(Encoding.Unicode.GetBytes(strValue))
    End Sub

End Module
