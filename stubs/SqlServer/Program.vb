' Stand-in for Microsoft SQL Server: listens on 127.0.0.1 for the program's System.Data.SqlClient
' (TDS 7.4, see TdsSession.vb) and hands every SQL statement to SQLite through Microsoft.Data.Sqlite.
' Usage: SqlServerStandIn [port=1433] [database-file=bdelite.db] [schema=BDELite.sql next to the program]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Data.Sqlite

Module Program
    Private Db As SqliteConnection
    Private ReadOnly DbLock As New Object()

    Function Main(args As String()) As Integer
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 1433)
        Dim dbFile As String = Path.GetFullPath(If(args.Length > 1, args(1), "bdelite.db"))
        Dim schema As String = If(args.Length > 2, args(2), Path.Combine(AppContext.BaseDirectory, "BDELite.sql"))
        Dim isNew As Boolean = Not File.Exists(dbFile) OrElse New FileInfo(dbFile).Length = 0
        If isNew AndAlso Not File.Exists(schema) Then
            Console.Error.WriteLine("schema file not found: " & schema)
            Return 1
        End If
        Db = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = dbFile}.ToString())
        Db.Open()
        If isNew Then
            Using cmd = Db.CreateCommand()
                cmd.CommandText = File.ReadAllText(schema)
                cmd.ExecuteNonQuery()
            End Using
            Console.WriteLine("created " & dbFile & " from " & schema)
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim th As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    Private Sub Serve(client As TcpClient)
        Try
            Using client
                client.NoDelay = True
                Dim session As New TdsSession(client.GetStream())
                session.Run()
            End Using
        Catch ex As IOException
            ' client went away
        Catch ex As Exception
            Console.Error.WriteLine("connection dropped: " & ex.Message)
        End Try
    End Sub

    ''' <summary>One result set, buffered: column names, declared SQLite types (Nothing for expressions), rows.</summary>
    Friend Class ResultSet
        Public Names As String(), Decl As String()
        Public Rows As New List(Of Object())
    End Class

    Friend Class Outcome
        Public Sets As New List(Of ResultSet)
        Public Affected As Integer = -1
        Public ErrorText As String
    End Class

    ''' <summary>Runs SQL text (one or more statements) with named parameters on the shared SQLite connection.</summary>
    Friend Function RunSql(sql As String, pars As IEnumerable(Of KeyValuePair(Of String, Object))) As Outcome
        Dim o As New Outcome()
        ' Each client thread runs its statements under this one lock on a single SQLite
        ' connection. Requests from different connections therefore execute one at a time, unlike
        ' SQL Server, which runs sessions concurrently.
        SyncLock DbLock
            Try
                Using cmd = Db.CreateCommand()
                    cmd.CommandText = sql
                    For Each p In pars
                        cmd.Parameters.AddWithValue(If(p.Key.StartsWith("@"), p.Key, "@" & p.Key), If(p.Value, DBNull.Value))
                    Next
                    Dim before = SQLitePCL.raw.sqlite3_total_changes(Db.Handle)
                    Using r = cmd.ExecuteReader()
                        Do
                            If r.FieldCount > 0 Then o.Sets.Add(ReadSet(r))
                        Loop While r.NextResult()
                        ' RecordsAffected < 0: only SELECTs; otherwise count rows really changed (DDL would show a stale count)
                        If r.RecordsAffected >= 0 Then o.Affected = SQLitePCL.raw.sqlite3_total_changes(Db.Handle) - before
                    End Using
                End Using
            Catch ex As Exception
                o.ErrorText = ex.Message
            End Try
        End SyncLock
        Return o
    End Function

    Private Function ReadSet(r As SqliteDataReader) As ResultSet
        Dim n = r.FieldCount
        Dim rs As New ResultSet With {.Names = New String(n - 1) {}, .Decl = New String(n - 1) {}}
        ' GetDataTypeName drops "(18, 4)", so take the full declared type from the column's table.
        Dim schema = r.GetSchemaTable()
        For i = 0 To n - 1
            rs.Names(i) = r.GetName(i)
            Dim row = schema.Rows(i)
            If Not IsDBNull(row("BaseTableName")) AndAlso Not IsDBNull(row("BaseColumnName")) Then
                Dim declType As String = Nothing, collSeq As String = Nothing
                Dim notNull, primaryKey, autoInc As Integer
                If SQLitePCL.raw.sqlite3_table_column_metadata(Db.Handle, Nothing, CStr(row("BaseTableName")),
                        CStr(row("BaseColumnName")), declType, collSeq, notNull, primaryKey, autoInc) = 0 Then rs.Decl(i) = declType
            End If
        Next
        ' Every row of each result set is read into memory before RunSql returns, whereas SQL
        ' Server streams rows to the client as the query produces them.
        While r.Read()
            Dim vals(n - 1) As Object
            r.GetValues(vals)
            rs.Rows.Add(vals)
        End While
        Return rs
    End Function
End Module
