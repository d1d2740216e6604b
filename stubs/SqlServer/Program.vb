' Stand-in for Microsoft SQL Server, for running the CRM on one machine: speaks enough TDS 7.4 for
' Mono's System.Data.SqlClient and hands each statement to SQLite, one database file per catalog.
'
' Start it from the repository root:  dotnet run --project stubs/SqlServer -- [--fresh]
' A catalog's file stubs/SqlServer/data/<catalog>.db is created from its script db/<catalog>.sql when it is
' missing; --fresh deletes the files first, so they are made anew from the scripts. The program listens on
' TCP 127.0.0.1:1433 (TDS) and UDP 127.0.0.1:1434 (SQL Server Browser: every instance is on 1433).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Microsoft.Data.Sqlite

Module Program
    ' Catalog name (compared case-insensitively, as SQL Server does) -> SQLite connection string.
    Public ReadOnly Catalogs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Function Main(args As String()) As Integer
        Dim dbDir = "db", dataDir = Path.Combine("stubs", "SqlServer", "data")
        Dim fresh = args.Contains("--fresh")
        If Not Directory.Exists(dbDir) Then
            Console.Error.WriteLine("no folder " & Path.GetFullPath(dbDir) & " (start from the repository root)")
            Return 2
        End If
        Directory.CreateDirectory(dataDir)
        For Each script In Directory.GetFiles(dbDir, "*.sql")
            Dim name = Path.GetFileNameWithoutExtension(script)
            Dim file = Path.GetFullPath(Path.Combine(dataDir, name & ".db"))
            If fresh Then
                For Each suffix In {"", "-wal", "-shm", "-journal"}
                    IO.File.Delete(file & suffix)
                Next
            End If
            If Not IO.File.Exists(file) Then CreateDatabase(file, IO.File.ReadAllText(script))
            Catalogs(name) = "Data Source=" & file & ";Mode=ReadWrite"
        Next

        Dim browser As New Thread(AddressOf Browse) With {.IsBackground = True}
        browser.Start()
        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:1433, catalogs: " & String.Join(", ", Catalogs.Keys))
        Do
            Dim session As New Session(listener.AcceptTcpClient())
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    ' Runs the script into a new file beside the target and moves it into place once it succeeded.
    Sub CreateDatabase(file As String, script As String)
        Dim temp = file & ".new"
        IO.File.Delete(temp)
        Using db As New SqliteConnection("Data Source=" & temp & ";Pooling=False")
            db.Open()
            Using cmd = db.CreateCommand()
                cmd.CommandText = "PRAGMA journal_mode=WAL; BEGIN;" & script & ";COMMIT;"
                cmd.ExecuteNonQuery()
            End Using
        End Using
        IO.File.Move(temp, file)
    End Sub

    ' SQL Server Browser (SSRP): 0x03 (all instances) or 0x04 + instance name is answered with 0x05,
    ' the length (two bytes, little-endian) and the instance's description.
    Sub Browse()
        Using udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
            Do
                Try
                    Dim remote As IPEndPoint = Nothing
                    Dim request = udp.Receive(remote)
                    If request.Length = 0 OrElse (request(0) <> 3 AndAlso request(0) <> 4) Then Continue Do
                    Dim instance = If(request(0) = 4, Encoding.ASCII.GetString(request, 1, request.Length - 1).TrimEnd(ChrW(0)), "SQLEXPRESS")
                    Dim text = Encoding.ASCII.GetBytes("ServerName;" & Dns.GetHostName() & ";InstanceName;" & instance &
                                                       ";IsClustered;No;Version;15.0.2000.5;tcp;1433;;")
                    Dim reply(text.Length + 2) As Byte
                    reply(0) = 5
                    BitConverter.GetBytes(CUShort(text.Length)).CopyTo(reply, 1)
                    text.CopyTo(reply, 3)
                    udp.Send(reply, reply.Length, remote)
                Catch ex As SocketException
                    ' a client that went away before the answer: ignored
                End Try
            Loop
        End Using
    End Sub
End Module
