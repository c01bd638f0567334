' Stand-in for SQL Server, for running and testing CustomAppointment where no SQL Server can run.
' It listens on localhost, speaks as much TDS as the program's SqlClient uses (TdsSession.vb) and
' runs each T-SQL statement, translated by TSql.vb, on a fresh SQLite database that it fills from
' the given script at start.
'   usage: SqlServer [script.sql [port]]     (defaults: src/AppointmentExample.sql, 1433)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.Data.Sqlite

Public Module Program

    Public Function Main(ByVal args As String()) As Integer
        Dim script = If(args.Length > 0, args(0), Path.Combine("src", "AppointmentExample.sql"))
        Dim port = If(args.Length > 1, Integer.Parse(args(1)), 1433)
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
        Dim db As New Database(File.ReadAllText(script))
        Dim listening = 0
        For Each address In New IPAddress() {IPAddress.Loopback, IPAddress.IPv6Loopback}
            Dim listener As New TcpListener(address, port)
            Try
                listener.Start()
            Catch ex As SocketException
                Continue For
            End Try
            listening += 1
            Dim acceptLoop As New Thread(
                Sub()
                    While True
                        Dim client = listener.AcceptTcpClient()
                        Dim session As New Thread(Sub() Call New TdsSession(client, db).Run())
                        session.IsBackground = True
                        session.Start()
                    End While
                End Sub)
            acceptLoop.Start()
        Next
        If listening = 0 Then
            Console.Error.WriteLine("SqlServer stand-in: port " & port & " is not free")
            Return 1
        End If
        Console.WriteLine("SqlServer stand-in: " & script & " loaded, listening on localhost:" & port)
        Return 0
    End Function
End Module

''' <summary>The SQLite database behind the stand-in, in a new file for each start.</summary>
Public Class Database
    Private ReadOnly _connectionString As String

    ''' <summary>Columns of a character type, for the translation of + between strings.</summary>
    Public ReadOnly TextColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal script As String)
        Dim file = Path.Combine(Path.GetTempPath(), "sqlserver-standin-" & Environment.ProcessId & ".db")
        For Each leftover In {file, file & "-wal", file & "-shm"}
            IO.File.Delete(leftover)
        Next
        _connectionString = New SqliteConnectionStringBuilder With {.DataSource = file, .Pooling = False}.ToString()
        Using connection = Open()
            Execute(connection, "PRAGMA journal_mode=WAL")
            For Each statement In TSql.Translate(script, TextColumns)
                Execute(connection, statement)
            Next
            Using reader = New SqliteCommand("SELECT p.name, p.type FROM sqlite_master AS m, pragma_table_info(m.name) AS p WHERE m.type = 'table'", connection).ExecuteReader()
                While reader.Read()
                    If reader.GetString(1).ToLowerInvariant().Contains("char") Then TextColumns.Add(reader.GetString(0))
                End While
            End Using
        End Using
    End Sub

    Public Function Open() As SqliteConnection
        Dim connection As New SqliteConnection(_connectionString)
        connection.Open()
        Execute(connection, "PRAGMA foreign_keys = ON")
        Return connection
    End Function

    Private Shared Sub Execute(ByVal connection As SqliteConnection, ByVal sql As String)
        Using command As New SqliteCommand(sql, connection)
            command.ExecuteNonQuery()
        End Using
    End Sub
End Class
