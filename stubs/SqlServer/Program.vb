' Stand-in SQL Server for this machine, where no SQL Server runs: it listens on a loopback port,
' speaks the part of TDS 7.4 that Mono's SqlClient and LINQ to SQL use, and runs the T-SQL on
' SQLite, one file per database name in the data folder.
'
' SqlServer.exe <port> <data folder> [<database>=<script.sql> ...]
' The scripts run in order, into a new, empty file for each database, before the server listens.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Sub Main(ByVal args As String())
        Dim port As Integer = CInt(args(0))
        Database.Folder = args(1)
        Directory.CreateDirectory(Database.Folder)
        Dim loaded As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each load In args.Skip(2)
            Dim parts = load.Split({"="c}, 2)
            Dim db = Database.Open(parts(0), loaded.Add(parts(0)))
            Using session As New Engine(db)
                session.UseWriteAheadLog()
                session.RunScript(File.ReadAllText(parts(1)))
            End Using
            Console.WriteLine("loaded " & parts(1) & " into " & parts(0))
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Call New TdsSession(client).Run())
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

End Module
