Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>The SQL Server stand-in from stubs/, started once for the run on a free port with a fresh database file.</summary>
Public Module Sql
    ''' <summary>
    ''' Stays Nothing until the first read of ConnectionString, then serves the whole run.
    ''' </summary>
    Private Server As Process
    Private Connection As String

    Public ReadOnly Property ConnectionString As String
        Get
            If Server Is Nothing Then Start()
            Return Connection
        End Get
    End Property

    Private Sub Start()
        ' Binding to port 0 lets the OS pick a free port. The listener is stopped at once so the
        ' server process can bind the same port.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim root = UI.ProgramFolder
        ' Walks up from the program folder until a folder holding stubs is found.
        While Not Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root)
        End While
        Dim dll = Directory.GetFiles(Path.Combine(root, "stubs", "SqlServer", "bin"), "SqlServerStandIn.dll", SearchOption.AllDirectories)(0)
        Dim db = Path.Combine(Path.GetTempPath(), "bde-" & Guid.NewGuid().ToString("N") & ".db")
        Server = Process.Start(New ProcessStartInfo("dotnet", String.Format("""{0}"" {1} ""{2}""", dll, port, db)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the server prints a line starting with "listening", so no connection is
        ' tried before it accepts.
        Do
        Loop Until Server.StandardOutput.ReadLine().StartsWith("listening")
        ' The server process is killed when the test process exits.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Server.Kill()
        Connection = String.Format("Data Source=127.0.0.1,{0};Initial Catalog=BDELite;User ID=sa;Password=bde", port)
    End Sub

    ''' <summary>Runs a statement whose values are @p0, @p1 …; gives the count of rows it touched.</summary>
    Public Function Execute(text As String, ParamArray values() As Object) As Integer
        Using cn As New SqlConnection(ConnectionString), cmd As New SqlCommand(text, cn)
            For i = 0 To values.Length - 1
                ' Each value becomes @p0, @p1 and so on by position. AddWithValue infers the SQL
                ' type from the .NET value, so 5001L binds as a bigint.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Query(text As String, ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using cn As New SqlConnection(ConnectionString), cmd As New SqlCommand(text, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            ' The adapter opens and closes the connection itself, which is why there is no cn.Open
            ' here.
            Call New SqlDataAdapter(cmd).Fill(table)
        End Using
        Return table
    End Function
End Module
