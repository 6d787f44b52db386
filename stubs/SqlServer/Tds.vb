' The stand-in SQL Server's TDS encoding: result columns, parameters, and the reader and writer of
' the token stream.

Public Class Column
    ' A T-SQL type name without length: INT, BIGINT, BIT, FLOAT, MONEY, DATETIME, UNIQUEIDENTIFIER,
    ' NVARCHAR, NVARCHARMAX or VARBINARY.
    Public Property Type As String
    Public Property Name As String
End Class

Public Class Result
    Public Property Columns As List(Of Column)
    Public Property Rows As New List(Of Object())
    Public Property RowsAffected As Integer
End Class

Public Class Parameter
    Public Property Name As String
    Public Property Status As Integer
    Public Property SqlType As String
    Public Property Value As Object
End Class

Public Class TdsWriter

    Private ReadOnly data As New MemoryStream
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Epoch As New Date(1900, 1, 1)

    Public ReadOnly Property Length As Integer
        Get
            Return CInt(data.Length)
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return data.ToArray()
    End Function

    Public Sub [Byte](ByVal value As Integer)
        data.WriteByte(CByte(value))
    End Sub

    Public Sub Bytes(ByVal value As Byte())
        data.Write(value, 0, value.Length)
    End Sub

    Public Sub WriteUShort(ByVal value As Integer)
        Bytes(BitConverter.GetBytes(CUShort(value)))
    End Sub

    Public Sub Int(ByVal value As Integer)
        Bytes(BitConverter.GetBytes(value))
    End Sub

    Public Sub BVarChar(ByVal value As String)
        [Byte](value.Length)
        Bytes(Encoding.Unicode.GetBytes(value))
    End Sub

    Public Sub Done(ByVal token As Integer, ByVal status As Integer, ByVal count As Long)
        [Byte](token) : WriteUShort(status) : WriteUShort(0) : Bytes(BitConverter.GetBytes(count))
    End Sub

    Public Sub TypeInfo(ByVal c As Column)
        Select Case c.Type
            Case "INT" : [Byte](&H26) : [Byte](4)
            Case "BIGINT" : [Byte](&H26) : [Byte](8)
            Case "SMALLINT" : [Byte](&H26) : [Byte](2)
            Case "TINYINT" : [Byte](&H26) : [Byte](1)
            Case "BIT" : [Byte](&H68) : [Byte](1)
            Case "FLOAT" : [Byte](&H6D) : [Byte](8)
            Case "MONEY" : [Byte](&H6E) : [Byte](8)
            Case "DATETIME" : [Byte](&H6F) : [Byte](8)
            Case "UNIQUEIDENTIFIER" : [Byte](&H24) : [Byte](16)
            Case "NVARCHAR" : [Byte](&HE7) : WriteUShort(8000) : Bytes(Collation)
            Case "NVARCHARMAX" : [Byte](&HE7) : WriteUShort(&HFFFF) : Bytes(Collation)
            Case "VARBINARY" : [Byte](&HA5) : WriteUShort(&HFFFF)
            ' Only these column types can be sent. A result column of any other type, such as
            ' DECIMAL or DATE, raises an error here, where SQL Server would send it.
            Case Else : Throw New NotSupportedException("column type " & c.Type)
        End Select
    End Sub

    Public Sub Value(ByVal c As Column, ByVal v As Object)
        Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Type
            Case "INT", "BIGINT", "SMALLINT", "TINYINT"
                Dim size As Integer = If(c.Type = "INT", 4, If(c.Type = "BIGINT", 8, If(c.Type = "SMALLINT", 2, 1)))
                If isNull Then [Byte](0) : Return
                [Byte](size)
                data.Write(BitConverter.GetBytes(Convert.ToInt64(v)), 0, size)
            Case "BIT"
                If isNull Then [Byte](0) : Return
                [Byte](1) : [Byte](If(Convert.ToBoolean(v), 1, 0))
            Case "FLOAT"
                If isNull Then [Byte](0) : Return
                [Byte](8) : Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case "MONEY"
                If isNull Then [Byte](0) : Return
                Dim scaled As Long = CLng(Math.Round(Convert.ToDecimal(v) * 10000D))
                [Byte](8) : Int(CInt(scaled >> 32)) : Bytes(BitConverter.GetBytes(CUInt(scaled And &HFFFFFFFFL)))
            Case "DATETIME"
                If isNull Then [Byte](0) : Return
                Dim d As Date = Engine.ToDate(v)
                Dim days As Integer = (d.Date - Epoch).Days
                Dim ticks As UInteger = CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                [Byte](8) : Int(days) : Bytes(BitConverter.GetBytes(ticks))
            Case "UNIQUEIDENTIFIER"
                If isNull Then [Byte](0) : Return
                [Byte](16) : Bytes(If(TypeOf v Is Guid, DirectCast(v, Guid), Guid.Parse(v.ToString)).ToByteArray())
            Case "NVARCHAR"
                If isNull Then WriteUShort(&HFFFF) : Return
                Dim b As Byte() = Encoding.Unicode.GetBytes(Engine.ToText(v))
                If b.Length > 8000 Then ReDim Preserve b(7999)
                WriteUShort(b.Length) : Bytes(b)
            Case "NVARCHARMAX", "VARBINARY"
                If isNull Then Bytes(BitConverter.GetBytes(ULong.MaxValue)) : Return
                Dim b As Byte() = If(TypeOf v Is Byte(), DirectCast(v, Byte()), Encoding.Unicode.GetBytes(Engine.ToText(v)))
                Bytes(BitConverter.GetBytes(CULng(b.Length)))
                If b.Length > 0 Then Int(b.Length) : Bytes(b)
                Int(0)
        End Select
    End Sub

End Class

Public Class TdsReader

    Private ReadOnly data As Byte()
    Public Property Position As Integer

    Public Sub New(ByVal data As Byte(), ByVal position As Integer)
        Me.data = data
        Me.Position = position
    End Sub

    Public Function [Byte]() As Integer
        Position += 1
        Return data(Position - 1)
    End Function

    Public Function Bytes(ByVal count As Integer) As Byte()
        Dim b(count - 1) As Byte
        Array.Copy(data, Position, b, 0, count)
        Position += count
        Return b
    End Function

    Public Function ReadUShort() As Integer
        Position += 2
        Return BitConverter.ToUInt16(data, Position - 2)
    End Function

    Public Function UInt() As Long
        Position += 4
        Return BitConverter.ToUInt32(data, Position - 4)
    End Function

    Public Function UsVarChar() As String
        Return Encoding.Unicode.GetString(Bytes(ReadUShort() * 2))
    End Function

    ' An integer of 1 to 8 bytes, little-endian.
    Private Shared Function ToLong(ByVal b As Byte()) As Long
        Dim full(7) As Byte
        Array.Copy(b, full, b.Length)
        If b.Length < 8 AndAlso (b(b.Length - 1) And &H80) <> 0 Then
            For i As Integer = b.Length To 7 : full(i) = &HFF : Next
        End If
        Return BitConverter.ToInt64(full, 0)
    End Function

    Private Function Plp() As Byte()
        Dim total As ULong = BitConverter.ToUInt64(data, Position)
        Position += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim all As New MemoryStream
        Do
            Dim chunk As Integer = CInt(UInt())
            If chunk = 0 Then Exit Do
            all.Write(Bytes(chunk), 0, chunk)
        Loop
        Return all.ToArray()
    End Function

    ' One RPC parameter: name, status, TYPE_INFO and value.
    Public Function Param() As Parameter
        Dim p As New Parameter
        p.Name = Encoding.Unicode.GetString(Bytes([Byte]() * 2))
        p.Status = [Byte]()
        Dim type As Integer = [Byte]()
        Select Case type
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                [Byte]()
                Dim len As Integer = [Byte]()
                Dim b As Byte() = Bytes(len)
                Select Case type
                    Case &H26 : p.SqlType = "BIGINT" : If len > 0 Then p.Value = ToLong(b)
                    Case &H68 : p.SqlType = "BIT" : If len > 0 Then p.Value = b(0) <> 0
                    Case &H6D : p.SqlType = "FLOAT" : If len = 8 Then p.Value = BitConverter.ToDouble(b, 0) Else If len = 4 Then p.Value = CDbl(BitConverter.ToSingle(b, 0))
                    Case &H6E
                        p.SqlType = "MONEY"
                        If len = 8 Then p.Value = ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
                        If len = 4 Then p.Value = BitConverter.ToInt32(b, 0) / 10000D
                    Case &H6F
                        p.SqlType = "DATETIME"
                        If len = 8 Then p.Value = New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
                        If len = 4 Then p.Value = New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                    Case &H24 : p.SqlType = "UNIQUEIDENTIFIER" : If len > 0 Then p.Value = New Guid(b)
                End Select
                ' Integer parameters of 1, 2 or 8 bytes all get type BIGINT and only 4-byte ones
                ' get INT. So a SMALLINT or TINYINT output parameter goes back to the client as
                ' BIGINT, while SQL Server keeps the declared type.
                If type = &H26 AndAlso len = 4 Then p.SqlType = "INT"
            ' DECIMAL and NUMERIC parameters become MONEY here. Their declared precision and scale
            ' are dropped, and an output value returns with four decimal places, unlike SQL
            ' Server, which keeps the DECIMAL type.
            Case &H6A, &H6C
                [Byte]()
                [Byte]()
                Dim scale As Integer = [Byte]()
                p.SqlType = "MONEY"
                Dim len As Integer = [Byte]()
                If len > 0 Then
                    Dim sign As Integer = [Byte]()
                    Dim magnitude As Byte() = Bytes(len - 1)
                    Dim value As Decimal = 0
                    For i As Integer = magnitude.Length - 1 To 0 Step -1
                        value = value * 256D + magnitude(i)
                    Next
                    value /= CDec(Math.Pow(10, scale))
                    p.Value = If(sign = 1, value, -value)
                End If
            Case &H28
                p.SqlType = "DATETIME"
                If [Byte]() = 3 Then
                    Dim b As Byte() = Bytes(3)
                    p.Value = New Date(1, 1, 1).AddDays(b(0) Or (b(1) << 8) Or (b(2) << 16))
                End If
            ' DATETIME2 parameters are narrowed to DATETIME. An output value therefore returns
            ' rounded to DATETIME's 1/300-second steps, where SQL Server keeps the full precision.
            Case &H2A
                Dim scale As Integer = [Byte]()
                p.SqlType = "DATETIME"
                Dim len As Integer = [Byte]()
                If len > 0 Then
                    Dim b As Byte() = Bytes(len)
                    Dim time As Long = ToLong(b.Take(len - 3).Concat({CByte(0)}).ToArray())
                    Dim days As Integer = b(len - 3) Or (b(len - 2) << 8) Or (b(len - 1) << 16)
                    p.Value = New Date(1, 1, 1).AddDays(days).AddTicks(CLng(time * Math.Pow(10, 7 - scale)))
                End If
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim maxLength As Integer = ReadUShort()
                Dim isText As Boolean = type <> &HA5 AndAlso type <> &HAD
                If isText Then Bytes(5)
                Dim b As Byte()
                If maxLength = &HFFFF Then
                    b = Plp()
                Else
                    Dim len As Integer = ReadUShort()
                    b = If(len = &HFFFF, Nothing, Bytes(len))
                End If
                p.SqlType = If(isText, "NVARCHAR", "VARBINARY")
                ' Non-Unicode text is always decoded as Latin-1 (code page 28591), whatever
                ' collation the client sent, while SQL Server uses the code page of that
                ' collation.
                If b IsNot Nothing Then p.Value = If(Not isText, CObj(b), If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(b), Encoding.GetEncoding(28591).GetString(b)))
            Case &H63, &H23, &H22
                UInt()
                If type <> &H22 Then Bytes(5)
                Dim len As Long = UInt()
                p.SqlType = If(type = &H22, "VARBINARY", "NVARCHAR")
                If len <> &HFFFFFFFFL Then
                    Dim b As Byte() = Bytes(CInt(len))
                    p.Value = If(type = &H22, CObj(b), If(type = &H63, Encoding.Unicode.GetString(b), Encoding.GetEncoding(28591).GetString(b)))
                End If
            Case Else
                ' Any other type, such as DATETIMEOFFSET, SQL_VARIANT or a table-valued parameter,
                ' fails the whole request here, though SQL Server accepts them.
                Throw New NotSupportedException("parameter type 0x" & type.ToString("X2"))
        End Select
        Return p
    End Function

End Class
