' Stand-in for the activation database server (SQL Server, database intelliActivation), for this machine only.
' It listens on 127.0.0.1:1533 and speaks as much TDS as Mono's SqlClient needs for the program's calls:
' PRELOGIN (answered "encryption not supported"), LOGIN7 (any login is taken), SQL batch and RPC sp_executesql
' with NVARCHAR parameters, answered with one result column, its rows and a row count, or an error.
' The statements run against the tables of Database.vb, kept in the data file named as the first argument.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim dataFile As String = If(args.Length > 0, args(0), "activation.data")
        Dim db As New Database(dataFile)
        Dim listener As New TcpListener(IPAddress.Loopback, 1533)
        listener.Start()
        Console.WriteLine("activation server: listening on 127.0.0.1:1533, data in " & dataFile)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, db)
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub
End Module

Friend Class TdsSession
    Private Const PacketSize As Integer = 4096
    Private Const SpExecuteSql As Integer = 10
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly db As Database

    Public Sub New(client As TcpClient, db As Database)
        Me.client = client
        Me.stream = client.GetStream()
        Me.db = db
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim message As Byte() = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : Send(PreLoginResponse())
                    Case &H10 : Send(LoginResponse())
                    Case &H1 : Send(Answer(SqlBatchText(message), New Dictionary(Of String, String), False))
                    Case &H3 : Send(AnswerRpc(message))
                    Case &H6 : Send(Done(&HFD, &H20, 0, 0))
                End Select
            Loop
        Catch ex As Exception
            ' A connection that breaks, or sends what is not served here, ends alone; the server goes on.
        Finally
            client.Close()
        End Try
    End Sub

    ' A message is one or more packets; the last has status bit 0x01 (end of message).
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Do
            Dim header As Byte() = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            message.Write(ReadExactly(length - 8), 0, length - 8)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        While done < count
            Dim n As Integer = stream.Read(buffer, done, count - done)
            If n = 0 Then Return Nothing
            done += n
        End While
        Return buffer
    End Function

    Private Sub Send(payload As Byte())
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last As Boolean = offset + size >= payload.Length
            Dim packet(size + 7) As Byte
            packet(0) = &H4
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            ' Bytes 4 and 5 stay zero in every packet, where SQL Server puts the session's SPID
            ' there.
            packet(6) = packetId
            Buffer.BlockCopy(payload, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    ' Options VERSION, ENCRYPTION (2: not supported), INSTOPT (0: ok), THREADID, MARS (0: off), then their data.
    Private Shared Function PreLoginResponse() As Byte()
        Dim options As Byte()() = {New Byte() {10, 0, 6, 64, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim w As New MemoryStream()
        Dim dataOffset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            w.Write(New Byte() {CByte(i), CByte(dataOffset >> 8), CByte(dataOffset And &HFF), 0, CByte(options(i).Length)}, 0, 5)
            dataOffset += options(i).Length
        Next
        w.WriteByte(&HFF)
        For Each data As Byte() In options
            w.Write(data, 0, data.Length)
        Next
        Return w.ToArray()
    End Function

    Private Shared Function LoginResponse() As Byte()
        Dim w As New MemoryStream()
        Dim ack As New MemoryStream()
        ack.WriteByte(1)
        ack.Write(New Byte() {&H74, 0, 0, 4}, 0, 4)
        WriteBVarChar(ack, "Activation stand-in")
        ack.Write(New Byte() {10, 0, 6, 64}, 0, 4)
        WriteToken(w, &HAD, ack.ToArray())
        WriteEnvChange(w, 1, BVarChar("intelliActivation"), BVarChar("master"))
        WriteEnvChange(w, 7, New Byte() {5, 9, 4, &HD0, 0, &H34}, New Byte() {0})
        WriteEnvChange(w, 2, BVarChar("us_english"), BVarChar(""))
        ' The packet size stays 4096 whatever the client asked for, since the LOGIN7 message is
        ' never read, while SQL Server takes the size the client asks for.
        WriteEnvChange(w, 4, BVarChar(PacketSize.ToString()), BVarChar(PacketSize.ToString()))
        Dim doneToken As Byte() = Done(&HFD, 0, 0, 0)
        w.Write(doneToken, 0, doneToken.Length)
        Return w.ToArray()
    End Function

    Private Shared Function SqlBatchText(message As Byte()) As String
        Dim headers As Integer = BitConverter.ToInt32(message, 0)
        Return Encoding.Unicode.GetString(message, headers, message.Length - headers)
    End Function

    ' sp_executesql: the statement, the parameter declarations, then the named values.
    Private Function AnswerRpc(message As Byte()) As Byte()
        Dim pos As Integer = BitConverter.ToInt32(message, 0)
        Dim nameLength As Integer = BitConverter.ToUInt16(message, pos)
        pos += 2
        Dim procId As Integer = -1
        If nameLength = &HFFFF Then
            procId = BitConverter.ToUInt16(message, pos)
            pos += 2
        ElseIf Encoding.Unicode.GetString(message, pos, nameLength * 2).Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            procId = SpExecuteSql
            pos += nameLength * 2
        End If
        If procId <> SpExecuteSql Then Return ErrorAnswer("Only sp_executesql is served here.", True)
        ' The RPC option flags are skipped unread, where SQL Server acts on them.
        pos += 2
        Dim values As New List(Of KeyValuePair(Of String, String))
        Try
            While pos < message.Length
                Dim name As String = Encoding.Unicode.GetString(message, pos + 1, message(pos) * 2)
                pos += 1 + message(pos) * 2 + 1
                values.Add(New KeyValuePair(Of String, String)(name, ReadNVarChar(message, pos)))
            End While
        Catch ex As NotSupportedException
            Return ErrorAnswer(ex.Message, True)
        End Try
        Dim parameters As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each value As KeyValuePair(Of String, String) In values.Skip(2)
            parameters(value.Key) = value.Value
        Next
        Return Answer(values(0).Value, parameters, True)
    End Function

    Private Shared Function ReadNVarChar(message As Byte(), ByRef pos As Integer) As String
        If message(pos) <> &HE7 AndAlso message(pos) <> &HEF Then
            Throw New NotSupportedException("Only NVARCHAR parameters are served here.")
        End If
        Dim maxLength As Integer = BitConverter.ToUInt16(message, pos + 1)
        pos += 1 + 2 + 5
        If maxLength = &HFFFF Then
            Dim total As Long = BitConverter.ToInt64(message, pos)
            pos += 8
            If total = -1 Then Return Nothing
            Dim text As New MemoryStream()
            Do
                Dim chunk As Integer = BitConverter.ToInt32(message, pos)
                pos += 4
                If chunk = 0 Then Exit Do
                text.Write(message, pos, chunk)
                pos += chunk
            Loop
            Return Encoding.Unicode.GetString(text.ToArray())
        End If
        Dim length As Integer = BitConverter.ToUInt16(message, pos)
        pos += 2
        If length = &HFFFF Then Return Nothing
        pos += length
        Return Encoding.Unicode.GetString(message, pos - length, length)
    End Function

    ' COLMETADATA, ROW per row and a DONE with the row count; inside an RPC the DONE is a DONEINPROC
    ' followed by RETURNSTATUS and DONEPROC.
    Private Function Answer(sql As String, parameters As Dictionary(Of String, String), inProc As Boolean) As Byte()
        Dim result As QueryResult
        Try
            result = db.Execute(sql, parameters)
        Catch ex As Exception
            Return ErrorAnswer(ex.Message, inProc)
        End Try
        Dim w As New MemoryStream()
        If result.IsSelect Then
            Dim meta As New MemoryStream()
            meta.Write(New Byte() {1, 0, 0, 0, 0, 0, 1, 0}, 0, 8)
            If result.ColumnIsInt Then
                meta.Write(New Byte() {&H26, 4}, 0, 2)
            Else
                meta.Write(New Byte() {&HE7, &H40, &H1F, 9, 4, &HD0, 0, &H34}, 0, 8)
            End If
            WriteBVarChar(meta, result.ColumnName)
            w.WriteByte(&H81)
            w.Write(meta.ToArray(), 0, CInt(meta.Length))
            For Each value As Object In result.Rows
                w.WriteByte(&HD1)
                If result.ColumnIsInt Then
                    w.WriteByte(If(value Is Nothing, CByte(0), CByte(4)))
                    If value IsNot Nothing Then w.Write(BitConverter.GetBytes(CInt(value)), 0, 4)
                ElseIf value Is Nothing Then
                    w.Write(New Byte() {&HFF, &HFF}, 0, 2)
                Else
                    Dim text As Byte() = Encoding.Unicode.GetBytes(CStr(value))
                    w.Write(BitConverter.GetBytes(CUShort(text.Length)), 0, 2)
                    w.Write(text, 0, text.Length)
                End If
            Next
        End If
        Dim tail As Byte() = If(inProc, ProcTail(&H10, result.RowCount), Done(&HFD, &H10, 0, result.RowCount))
        w.Write(tail, 0, tail.Length)
        Return w.ToArray()
    End Function

    ' ERROR token (number 50000, class 16) and a DONE with the error bit.
    Private Shared Function ErrorAnswer(text As String, inProc As Boolean) As Byte()
        Dim w As New MemoryStream()
        Dim body As New MemoryStream()
        ' Every error carries the number 50000, while SQL Server gives each of these messages its
        ' own number, so here only the text tells the errors apart.
        body.Write(BitConverter.GetBytes(50000), 0, 4)
        body.Write(New Byte() {1, 16}, 0, 2)
        body.Write(BitConverter.GetBytes(CUShort(text.Length)), 0, 2)
        body.Write(Encoding.Unicode.GetBytes(text), 0, text.Length * 2)
        WriteBVarChar(body, "activation")
        WriteBVarChar(body, "")
        body.Write(BitConverter.GetBytes(1), 0, 4)
        WriteToken(w, &HAA, body.ToArray())
        Dim tail As Byte() = If(inProc, ProcTail(&H2, 0), Done(&HFD, &H2, 0, 0))
        w.Write(tail, 0, tail.Length)
        Return w.ToArray()
    End Function

    Private Shared Function ProcTail(status As Integer, rowCount As Integer) As Byte()
        Dim w As New MemoryStream()
        Dim inProc As Byte() = Done(&HFF, status Or 1, 0, rowCount)
        w.Write(inProc, 0, inProc.Length)
        w.WriteByte(&H79)
        w.Write(BitConverter.GetBytes(0), 0, 4)
        Dim proc As Byte() = Done(&HFE, status And &H2, 0, 0)
        w.Write(proc, 0, proc.Length)
        Return w.ToArray()
    End Function

    ''' <summary>
    ''' Every caller passes 0 as the command, where SQL Server names the kind of statement that ran.
    ''' </summary>
    Private Shared Function Done(token As Byte, status As Integer, command As Integer, rowCount As Long) As Byte()
        Dim w As New MemoryStream()
        w.WriteByte(token)
        w.Write(BitConverter.GetBytes(CUShort(status)), 0, 2)
        w.Write(BitConverter.GetBytes(CUShort(command)), 0, 2)
        w.Write(BitConverter.GetBytes(rowCount), 0, 8)
        Return w.ToArray()
    End Function

    Private Shared Sub WriteEnvChange(w As MemoryStream, type As Byte, newValue As Byte(), oldValue As Byte())
        WriteToken(w, &HE3, New Byte() {type}.Concat(newValue).Concat(oldValue).ToArray())
    End Sub

    Private Shared Sub WriteToken(w As MemoryStream, token As Byte, body As Byte())
        w.WriteByte(token)
        w.Write(BitConverter.GetBytes(CUShort(body.Length)), 0, 2)
        w.Write(body, 0, body.Length)
    End Sub

    Private Shared Function BVarChar(text As String) As Byte()
        Dim w As New MemoryStream()
        WriteBVarChar(w, text)
        Return w.ToArray()
    End Function

    Private Shared Sub WriteBVarChar(w As MemoryStream, text As String)
        w.WriteByte(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text), 0, text.Length * 2)
    End Sub
End Class
