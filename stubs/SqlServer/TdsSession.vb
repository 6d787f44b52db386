' One client connection of the stand-in SQL Server: reads TDS messages, hands their SQL to an
' Engine and writes the answers as TDS tokens.
Imports System.Net.Sockets

Public Class TdsSession

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private engine As Engine

    Public Sub New(ByVal client As TcpClient)
        Me.client = client
        stream = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Integer
                Dim message As Byte() = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Dim reply As New TdsWriter
                Select Case type
                    Case &H12 : PreLogin(reply)
                    Case &H10 : Login(message, reply)
                    Case &H1 : Batch(message, reply)
                    Case &H3 : Rpc(message, reply)
                    Case &HE : Transaction(message, reply)
                    Case &H6 : reply.Done(&HFD, &H20, 0)
                    Case Else : Throw New InvalidDataException("TDS packet type " & type)
                End Select
                Send(reply.ToArray())
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            If engine IsNot Nothing Then engine.Dispose()
            client.Close()
        End Try
    End Sub

    Private Function ReadMessage(ByRef type As Integer) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadExactly(header) Then Return Nothing
            type = header(0)
            Dim body((header(2) * 256 + header(3)) - 8 - 1) As Byte
            If Not ReadExactly(body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadExactly(ByVal buffer As Byte()) As Boolean
        Dim read As Integer = 0
        While read < buffer.Length
            Dim n As Integer = stream.Read(buffer, read, buffer.Length - read)
            If n = 0 Then Return False
            read += n
        End While
        Return True
    End Function

    Private Sub Send(ByVal data As Byte())
        ' Replies are always cut into packets of at most 4096 bytes, and the login reply sends no
        ' packet-size change. SQL Server instead uses the size negotiated at login.
        Const size As Integer = 4096 - 8
        Dim offset As Integer = 0
        Dim packet As Integer = 1
        Do
            Dim n As Integer = Math.Min(size, data.Length - offset)
            Dim last As Boolean = offset + n >= data.Length
            Dim header As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(packet And 255), 0}
            stream.Write(header, 0, 8)
            stream.Write(data, offset, n)
            offset += n
            packet += 1
        Loop Until offset >= data.Length
    End Sub

    Private Sub PreLogin(ByVal reply As TdsWriter)
        ' VERSION at offset 11 (6 bytes), ENCRYPTION at 17 (1 byte): NOT_SUP.
        reply.Bytes({0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 10, 50, 6, 64, 0, 0, 2})
    End Sub

    ''' <summary>
    ''' Only the database name is read from the login. User name and password are never checked,
    ''' unlike SQL Server, which rejects bad credentials.
    ''' </summary>
    Private Sub Login(ByVal message As Byte(), ByVal reply As TdsWriter)
        Dim offset As Integer = BitConverter.ToUInt16(message, 68)
        Dim length As Integer = BitConverter.ToUInt16(message, 70)
        Dim name As String = Encoding.Unicode.GetString(message, offset, length * 2)
        If name = "" Then name = "master"
        engine = New Engine(Database.Open(name, False))
        Dim env As New TdsWriter
        env.Byte(1) : env.BVarChar(name) : env.BVarChar("master")
        reply.Byte(&HE3) : reply.WriteUShort(env.Length) : reply.Bytes(env.ToArray())
        reply.Byte(&HE3) : reply.WriteUShort(8) : reply.Byte(7) : reply.Byte(5) : reply.Bytes(TdsWriter.Collation) : reply.Byte(0)
        Dim ack As New TdsWriter
        ack.Byte(1) : ack.Bytes({&H74, 0, 0, 4}) : ack.BVarChar("Microsoft SQL Server") : ack.Bytes({10, 50, 6, 64})
        reply.Byte(&HAD) : reply.WriteUShort(ack.Length) : reply.Bytes(ack.ToArray())
        reply.Done(&HFD, 0, 0)
    End Sub

    Private Shared Function SkipHeaders(ByVal message As Byte()) As Integer
        Return CInt(BitConverter.ToUInt32(message, 0))
    End Function

    Private Sub Batch(ByVal message As Byte(), ByVal reply As TdsWriter)
        Dim start As Integer = SkipHeaders(message)
        Dim sql As String = Encoding.Unicode.GetString(message, start, message.Length - start)
        Dim results As New List(Of Result)
        Try
            engine.RunBatch(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), results)
            WriteResults(results, reply, &HFD)
            reply.Done(&HFD, 0, 0)
        Catch ex As Exception
            WriteResults(results, reply, &HFD)
            WriteError(ex, reply)
            reply.Done(&HFD, 2, 0)
        End Try
    End Sub

    Private Sub Rpc(ByVal message As Byte(), ByVal reply As TdsWriter)
        Dim r As New TdsReader(message, SkipHeaders(message))
        Dim procedure As String = Nothing
        If r.ReadUShort() = &HFFFF Then
            Dim id As Integer = r.ReadUShort()
            ' Of the numbered system procedures, only id 10 is accepted; any other id fails the
            ' request. SQL Server runs the others as well.
            If id <> 10 Then Throw New InvalidDataException("RPC procedure id " & id)
        Else
            r.Position -= 2
            procedure = r.UsVarChar()
        End If
        r.ReadUShort()
        Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim outputs As New List(Of Parameter)
        Dim positional As New List(Of Object)
        While r.Position < message.Length
            Dim p As Parameter = r.Param()
            If (p.Status And 1) = 1 Then outputs.Add(p)
            If p.Name <> "" Then values(p.Name) = p.Value
            positional.Add(p.Value)
        End While
        Dim results As New List(Of Result)
        Try
            If procedure Is Nothing Then
                engine.RunBatch(CStr(positional(0)), values, results)
            Else
                engine.CallProcedure(procedure, values, results)
            End If
            WriteResults(results, reply, &HFF)
            reply.Byte(&H79) : reply.Int(0)
            Dim ordinal As Integer = 0
            For Each p In outputs
                reply.Byte(&HAC) : reply.WriteUShort(ordinal) : reply.BVarChar(p.Name) : reply.Byte(1) : reply.Int(0) : reply.WriteUShort(0)
                Dim value As Object = Nothing
                values.TryGetValue(p.Name, value)
                Dim column As New Column With {.Type = p.SqlType, .Name = p.Name}
                reply.TypeInfo(column)
                reply.Value(column, value)
                ordinal += 1
            Next
            reply.Done(&HFE, 0, 0)
        Catch ex As Exception
            WriteResults(results, reply, &HFF)
            WriteError(ex, reply)
            reply.Done(&HFE, 2, 0)
        End Try
    End Sub

    Private Sub Transaction(ByVal message As Byte(), ByVal reply As TdsWriter)
        Dim request As Integer = BitConverter.ToUInt16(message, SkipHeaders(message))
        ' Only begin (5), commit (7) and rollback (8) do anything. Any other transaction request
        ' gets a bare DONE and has no effect, where SQL Server would carry it out.
        Select Case request
            Case 5
                engine.Begin()
                reply.Byte(&HE3) : reply.WriteUShort(11) : reply.Byte(8) : reply.Byte(8) : reply.Bytes(BitConverter.GetBytes(engine.TransactionId)) : reply.Byte(0)
            Case 7, 8
                If request = 7 Then engine.Commit() Else engine.Rollback()
                reply.Byte(&HE3) : reply.WriteUShort(11) : reply.Byte(CByte(If(request = 7, 9, 10))) : reply.Byte(0) : reply.Byte(8) : reply.Bytes(BitConverter.GetBytes(engine.TransactionId))
        End Select
        reply.Done(&HFD, 0, 0)
    End Sub

    Private Shared Sub WriteResults(ByVal results As List(Of Result), ByVal reply As TdsWriter, ByVal doneToken As Integer)
        For Each result In results
            If result.Columns IsNot Nothing Then
                reply.Byte(&H81) : reply.WriteUShort(result.Columns.Count)
                For Each c In result.Columns
                    reply.Int(0) : reply.WriteUShort(1)
                    reply.TypeInfo(c)
                    reply.BVarChar(c.Name)
                Next
                For Each row In result.Rows
                    reply.Byte(&HD1)
                    For i As Integer = 0 To result.Columns.Count - 1
                        reply.Value(result.Columns(i), row(i))
                    Next
                Next
                reply.Done(doneToken, &H11, result.Rows.Count)
            Else
                reply.Done(doneToken, &H11, result.RowsAffected)
            End If
        Next
        results.Clear()
    End Sub

    Private Shared Sub WriteError(ByVal ex As Exception, ByVal reply As TdsWriter)
        Console.Error.WriteLine("error: " & ex.Message)
        Dim e As New TdsWriter
        ' Every error goes out as number 50000, state 1, class 16, whatever its cause. Clients
        ' therefore cannot tell errors apart by number as they can with SQL Server.
        e.Int(50000) : e.Byte(1) : e.Byte(16)
        Dim text As String = ex.Message
        If text.Length > 4000 Then text = text.Substring(0, 4000)
        e.WriteUShort(text.Length) : e.Bytes(Encoding.Unicode.GetBytes(text))
        e.BVarChar("stand-in") : e.BVarChar("") : e.Int(1)
        reply.Byte(&HAA) : reply.WriteUShort(e.Length) : reply.Bytes(e.ToArray())
    End Sub

End Class
