' Stand-in for Microsoft SQL Server, which cannot run here: listens on localhost (port 1433 unless
' the first argument names another), answers TDS 7.4 as SqlClient speaks it, and runs the SQL on
' SQLite. Each attached database is one SQLite file; master.db in the data folder (the second
' argument, "data" by default) lists them in sysdatabases.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.Data.Sqlite

Module Program
    Public MasterFile As String

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 1433)
        Dim folder As String = Path.GetFullPath(If(args.Length > 1, args(1), "data"))
        Directory.CreateDirectory(folder)
        MasterFile = Path.Combine(folder, "master.db")
        Using con As New SqliteConnection("Data Source=" & MasterFile)
            con.Open()
            Using cmd = con.CreateCommand()
                cmd.CommandText = "CREATE TABLE IF NOT EXISTS sysdatabases (name NVARCHAR(128) PRIMARY KEY COLLATE NOCASE, filename NVARCHAR(260))"
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & ", data in " & folder)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Call New Session(client).Run())
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    ''' <summary>The SQLite file of a database named in sysdatabases, or Nothing.</summary>
    Public Function DatabaseFile(name As String) As String
        If String.Equals(name, "master", StringComparison.OrdinalIgnoreCase) Then Return MasterFile
        Using con As New SqliteConnection("Data Source=" & MasterFile)
            con.Open()
            Using cmd = con.CreateCommand()
                cmd.CommandText = "SELECT filename FROM sysdatabases WHERE name = @name"
                cmd.Parameters.AddWithValue("@name", name)
                Return TryCast(cmd.ExecuteScalar(), String)
            End Using
        End Using
    End Function
End Module
