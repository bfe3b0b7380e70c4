' Stands in for SQL Server: a TDS 7.4 listener on 127.0.0.1 that keeps each database in a SQLite file.
' Usage: SqlServer --port N --data DIR --database NAME=script.sql [--database NAME=script.sql ...]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Parses the flags, builds each missing database file from its script, loads ColumnTypes and
''' prints READY. It then serves each accepted connection as a Session on its own background thread.
''' All sessions share Databases and ColumnTypes, which LoadColumnTypes rebuilds under a lock.
''' </summary>
Public Module Program
    ' Database name -> SQLite file, in the order given.
    Public ReadOnly Databases As New List(Of KeyValuePair(Of String, String))
    ' Column name -> SQL Server type, over every table of every database.
    Public ReadOnly ColumnTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Function Main(args As String()) As Integer
        Dim port = 1433, dataDir = "data", scripts As New List(Of String())
        For i = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--data" : dataDir = args(i + 1)
                Case "--database" : scripts.Add(args(i + 1).Split({"="c}, 2))
            End Select
        Next
        Directory.CreateDirectory(dataDir)
        For Each s In scripts
            Dim file = Path.GetFullPath(Path.Combine(dataDir, s(0) & ".db"))
            Databases.Add(New KeyValuePair(Of String, String)(s(0), file))
            If Not IO.File.Exists(file) Then CreateDatabase(file, s(1))
        Next
        LoadColumnTypes()
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("READY")
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            Dim ses As New Session(client)
            Dim th As New Thread(AddressOf ses.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    ' Runs a database's creation script into a new SQLite file; a failed script leaves no file.
    Sub CreateDatabase(file As String, script As String)
        Try
            Using c As New SqliteConnection("Data Source=" & file)
                c.Open()
                For Each st In Translator.Statements(IO.File.ReadAllText(script))
                    Using cmd = c.CreateCommand()
                        cmd.CommandText = Translator.Translate(st, Nothing, Nothing)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "PRAGMA journal_mode=WAL"
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch
            SqliteConnection.ClearAllPools()
            IO.File.Delete(file)
            Throw
        End Try
    End Sub

    ' A SQLite connection with every database attached under its name; the login database first,
    ' so that a table name without a database finds it there.
    Public Function OpenDb(first As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=:memory:")
        c.Open()
        Dim order = Databases.OrderBy(Function(d) If(String.Equals(d.Key, first, StringComparison.OrdinalIgnoreCase), 0, 1)).ToList()
        For Each d In order
            NonQuery(c, "ATTACH DATABASE '" & d.Value.Replace("'", "''") & "' AS [" & d.Key & "]")
        Next
        NonQuery(c, "PRAGMA busy_timeout=15000")
        Return c
    End Function

    Public Sub NonQuery(c As SqliteConnection, sql As String)
        Using cmd = c.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub LoadColumnTypes(Optional own As SqliteConnection = Nothing)
        Dim c = If(own, OpenDb(""))
        Try
            SyncLock ColumnTypes
                ColumnTypes.Clear()
                For Each d In Databases
                    Dim tables As New List(Of String)
                    Using cmd = c.CreateCommand()
                        cmd.CommandText = "SELECT name FROM [" & d.Key & "].sqlite_master WHERE type='table'"
                        Using r = cmd.ExecuteReader()
                            While r.Read() : tables.Add(r.GetString(0)) : End While
                        End Using
                    End Using
                    For Each tb In tables
                        Using cmd = c.CreateCommand()
                            cmd.CommandText = "PRAGMA [" & d.Key & "].table_info([" & tb & "])"
                            Using r = cmd.ExecuteReader()
                                While r.Read()
                                    ' Keyed by column name alone, so when tables share a column
                                    ' name the first one read sets its type for all of them,
                                    ' unlike SQL Server, where each table's column keeps its own
                                    ' type.
                                    If Not ColumnTypes.ContainsKey(r.GetString(1)) Then ColumnTypes(r.GetString(1)) = Translator.SqlType(r.GetString(2))
                                End While
                            End Using
                        End Using
                    Next
                Next
            End SyncLock
        Finally
            If own Is Nothing Then c.Dispose()
        End Try
    End Sub
End Module
