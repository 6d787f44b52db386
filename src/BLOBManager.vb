' Stores a file's bytes as one row of the BLOBS table under an ID the caller chooses. SaveFileName
' first reads the whole file through ReadFileAsByteArray. It then opens a connection from the
' string kept at construction and runs one parameterized INSERT.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports System.IO

Public Class BLOBManager

    Protected ConnectionStringValue As String

    Public Sub New(ByVal ConnStringValue As String)
        ConnectionStringValue = ConnStringValue
    End Sub

    'Save the file
    Public Sub SaveFileName(blobid As Integer, filePath As String)

        Dim connectionString As String = ConnectionStringValue
        Try
            ' The file is read before any connection opens, so a bad path fails without touching
            ' the database. Any error is rethrown as a new Exception carrying only the message.
            Dim pArray As Array = ReadFileAsByteArray(filePath)
            Dim command As SqlCommand
            Using cn As New SqlConnection(connectionString)
                command = New SqlCommand("INSERT INTO BLOBS (ID, [BLOB]) VALUES (@BLOBID, @pArray)", cn)
                command.Parameters.Add("@BLOBID", SqlDbType.Int).Value = blobid
                command.Parameters.Add("@pArray", SqlDbType.Image).Value = pArray
                cn.Open()
                command.ExecuteNonQuery()
            End Using

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Sub

    Public Function ReadFileAsByteArray(ByVal filename As String) As Array
        Dim objFS As New FileStream(filename, FileMode.Open, FileAccess.Read)
        Dim totBytes As Long = objFS.Length
        Dim n As Integer
        Dim chunksize As Integer = 100

        'Recommended procedure for reading from the file
        Dim objBR As New BinaryReader(objFS)        'To read Bytes
        ' The buffer is sized to the file length, so an empty file gives a zero-length array and
        ' the loop never runs.
        Dim buffer((totBytes) - 1) As Byte
        ReadFileAsByteArray = buffer                'The RHS ByteArray to return
        Try
            Do While totBytes > 0
                ' Each read asks for at most 100 bytes at the first unfilled offset, buffer.Length
                ' - totBytes. For example, a 250-byte file is read as 100 bytes at offset 0, 100
                ' at 100, then 50 at 200.
                n = objBR.Read(buffer, CInt(buffer.Length - totBytes), CInt(Math.Min(chunksize, totBytes)))
                totBytes = totBytes - n
            Loop
        Finally
            objBR.Close()
            objFS.Close()
        End Try
    End Function



End Class
