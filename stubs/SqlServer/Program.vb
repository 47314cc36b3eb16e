' Stands in for Microsoft SQL Server: a small server that speaks TDS to System.Data.SqlClient
' and runs the SQL on one SQLite file. This file starts it: it creates the database from the
' schema folder when the file is missing, listens on a loopback port and gives every client
' connection its own thread and SQLite connection.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServer <port> <sqlite-file> <schema-folder>")
            Return 2
        End If
        Dim port = Integer.Parse(args(0))
        Dim dbFile = Path.GetFullPath(args(1))
        If Not File.Exists(dbFile) Then
            Try
                CreateDatabase(dbFile, args(2))
            Catch ex As Exception
                Console.Error.WriteLine("schema failed: " & ex.Message)
                Microsoft.Data.Sqlite.SqliteConnection.ClearAllPools()
                For Each f In {dbFile, dbFile & "-wal", dbFile & "-shm"}
                    If File.Exists(f) Then File.Delete(f)
                Next
                Return 1
            End Try
        End If

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("ready " & port)
        Dim spid = 50
        Do
            Dim client = listener.AcceptTcpClient()
            spid += 1
            Dim session As New TdsSession(client, dbFile, spid)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Creates the SQLite file and runs every *.sql file of the folder, in name order.</summary>
    Private Sub CreateDatabase(dbFile As String, folder As String)
        Dim dir = Path.GetDirectoryName(dbFile)
        If dir <> "" Then Directory.CreateDirectory(dir)
        Using db As New SqlEngine(dbFile)
            Dim results As New List(Of SqlResult)
            Dim failure = db.Execute("PRAGMA journal_mode=WAL", Nothing, results)
            Dim files = Directory.GetFiles(folder, "*.sql")
            Array.Sort(files, StringComparer.Ordinal)
            For Each f In files
                failure = db.Execute("BEGIN TRANSACTION " & File.ReadAllText(f, Text.Encoding.UTF8) & vbLf & ";COMMIT", Nothing, results)
                If failure IsNot Nothing Then Throw New Exception(Path.GetFileName(f) & ": " & failure.Message)
            Next
        End Using
    End Sub

End Module
