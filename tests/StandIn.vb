' StandIn starts one database server under mono for the whole test collection, with the CUBE
' schema, the settings script and a second catalog. It copies the report definitions into a
' reports folder of its own and points ConSettings and the settings row at the server.
' Construction waits until the server accepts the settings update. Execute and Query open a fresh
' connection per call. Dispose stops the server and deletes everything under Root.
Imports System.Data.SqlClient
Imports System.Threading
Imports CUBEOfflineReports

''' <summary>
''' Starts the stand-in SQL Server once for the test run with the CUBE schema, the settings row and
''' the RightFax tables, and points the service's settings at it and at a folder of its own.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public Const Port As Integer = 14331
    ''' <summary>
    ''' The process ID in the folder name keeps concurrent test runs on one machine from sharing
    ''' files.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "cube-tests-" & Process.GetCurrentProcess().Id)
    Public Shared ReadOnly ExcelFolder As String = Path.Combine(Root, "Excel")
    Public Shared ReadOnly ReportsFolder As String = Path.Combine(Root, "Reports") & "/"
    ''' <summary>
    ''' With pooling off, each Open makes its own connection to the server.
    ''' </summary>
    Public Shared ReadOnly Cube As String = "Data Source=127.0.0.1," & Port & ";Initial Catalog=CUBE;User ID=cube;Password=cube;Encrypt=False;Pooling=False"
    Private ReadOnly server As Process

    Public Sub New()
        ' Climbs four levels up from the test assembly's folder to reach the repository root.
        Dim repo As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(StandIn).Assembly.Location), "..", "..", "..", ".."))
        Dim exe As String = Path.Combine(repo, "stubs", "SqlServer", "bin", "Release", "net48", "SqlServer.exe")
        ' Arguments are the port, the data folder, then catalog=script pairs. The CUBE catalog
        ' gets two scripts, run in the order given.
        server = Process.Start(New ProcessStartInfo("mono", String.Join(" ", {exe, Port.ToString, Path.Combine(Root, "data"),
            "CUBE=" & Path.Combine(repo, "src", "Database", "CUBE.sql"), "CUBE=" & Path.Combine(repo, "src", "Database", "Settings.sql"),
            "RightFax=" & Path.Combine(repo, "stubs", "SqlServer", "RightFax.sql")})) With {.UseShellExecute = False})
        Directory.CreateDirectory(ReportsFolder)
        ' The report definition files are copied, overwriting older copies, into the folder the
        ' service is told to read reports from.
        For Each rdlc In Directory.GetFiles(Path.Combine(repo, "src", "Reports"))
            File.Copy(rdlc, Path.Combine(ReportsFolder, Path.GetFileName(rdlc)), True)
        Next
        ConSettings.Ccnn = Cube
        ' Retries every 200 ms, up to about 20 seconds, until the server answers. The filter stops
        ' catching on attempt 100, so a server that never comes up fails the fixture with its last
        ' SqlException.
        For attempt As Integer = 1 To 100
            Try
                Execute("UPDATE Settings_Global SET RightFaxServerIP = @ip, OffineExcelPath = @excel, ReportFilesPath = @reports",
                        New SqlParameter("@ip", "127.0.0.1," & Port), New SqlParameter("@excel", ExcelFolder), New SqlParameter("@reports", ReportsFolder))
                Exit For
            Catch ex As SqlException When attempt < 100
                Thread.Sleep(200)
            End Try
        Next
    End Sub

    Public Shared Function Execute(ByVal sql As String, ByVal ParamArray parameters As SqlParameter()) As Integer
        Using cn As New SqlConnection(Cube), cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddRange(parameters)
            cn.Open()
            ' Returns the number of rows the statement affected.
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Shared Function Query(ByVal sql As String, ByVal ParamArray parameters As SqlParameter()) As DataTable
        Using cn As New SqlConnection(Cube), cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddRange(parameters)
            Dim table As New DataTable
            Using da As New SqlDataAdapter(cmd)
                da.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server is killed before Root is deleted, so its data files are no longer in use.
        server.Kill()
        server.WaitForExit()
        Directory.Delete(Root, True)
    End Sub

End Class

<CollectionDefinition("stand-in")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandIn)
End Class
