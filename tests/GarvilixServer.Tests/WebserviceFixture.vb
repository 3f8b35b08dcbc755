Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer, run with dotnet) on a free loopback port with
''' the schema of 007 and writes the config.xml the web service reads into the test's bin, which is
''' also the plug-in folder (AppPath). The project server component is the PrC plug-in.
''' </summary>
Public Class WebserviceFixture
    Implements IDisposable

    ''' <summary>
    ''' Connection string for the SQL server process this fixture starts; Execute uses it, and it is
    ''' also written into the config row, so the web service and direct set-up statements reach the
    ''' same database.
    ''' </summary>
    Public ReadOnly ConnectionString As String
    ''' <summary>
    ''' The database server child process: its standard error is read until it reports readiness,
    ''' then drained on a thread, and Dispose kills it.
    ''' </summary>
    Private ReadOnly _server As Process
    ''' <summary>
    ''' Database file in the temp folder, named with a new GUID so concurrent runs never share it;
    ''' Dispose deletes it.
    ''' </summary>
    Private ReadOnly _dbFile As String
    Private ReadOnly _configFile As String

    Public Sub New()
        ' Walks up from the test bin folder until a folder holding Garvilix.sln is found; if none
        ' does, GetDirectoryName returns Nothing at the root and Path.Combine throws.
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "Garvilix.sln"))
            ' TrimEnd is needed because BaseDirectory ends with a separator, and GetDirectoryName
            ' of a path ending in a separator only strips that separator, so without the trim the
            ' first pass would not move up.
            root = Path.GetDirectoryName(root.TrimEnd("/"c, "\"c))
        Loop

        ' Binding to port 0 lets the OS pick a free loopback port; the listener is stopped right
        ' after reading the number so the child process can bind it.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        _dbFile = Path.Combine(Path.GetTempPath(), "garvilix-webservice-tests-" & Guid.NewGuid.ToString & ".db")
        ' Each path is quoted so folders with spaces stay one argument; standard error is
        ' redirected because readiness is read from it.
        Dim start As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --schema ""{2}"" --db ""{3}""",
                                                                  Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"), port,
                                                                  Path.Combine(root, "007_GarvilixServerHDA", "sql", "GarvilixServer.sql"), _dbFile)) With {
            .UseShellExecute = False,
            .RedirectStandardError = True
        }
        _server = Process.Start(start)
        Dim line As String
        ' Blocks until a line containing "listening" arrives; a Nothing line means standard error
        ' closed before that, so start-up failed.
        Do
            line = _server.StandardError.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("The SQL Server stand-in did not start.")
        Loop Until line.Contains("listening")
        ' Keeps reading standard error so a full pipe buffer cannot block the child; IsBackground
        ' lets the test host exit without joining it.
        Dim drain As New Thread(Sub()
                                    Do While _server.StandardError.ReadLine() IsNot Nothing
                                    Loop
                                End Sub) With {.IsBackground = True}
        drain.Start()

        ConnectionString = String.Format("Data Source=127.0.0.1,{0};Initial Catalog=GarvilixServer;User ID=sa;Password=Garvilix", port)

        ' One config row, saved as XML under AppPath, is what every Webservice created by the
        ' tests reads; the tests check Category, BodyLayoutFor and the ESC flag against these
        ' values.
        Dim configData As New ConfigData
        Dim config = configData.Config.NewConfigRow
        config.ConnectionStringGarvilixServerDB = ConnectionString
        config.AppPath = Helper.GetAppPath()
        config.ProjectServerComponent = 2
        config.GarvilixIntervallSec = 300
        config.SyncWorkType = 0
        config.LogLevel = LogEntryType.Warning
        config.CommandTimeout = 30
        config.ToAddress = "garvilix-admin@corp.example"
        config.FromAddress = "garvilix@corp.example"
        config.SmtpServer = "127.0.0.1"
        config.Category = "Garvilix"
        config.BodyLayoutFor = "Standard"
        config.UserManagementClientUserCreationEnabled = True
        config.AbsenceTaskSendOnly = False
        config.ClaimsBasedAuthenticationEnabled = False
        config.PrCESCTaskStartFinishModificationEnabled = False
        config.DisableClients = False
        config.ServerIsReadOnly = False
        config.LogSensitiveData = False
        config.DisableClientsOnlyVersionAndBelow = 0
        configData.Config.AddConfigRow(config)
        _configFile = Path.Combine(Helper.GetAppPath(), Helper.CONFIG_FILE_NAME)
        configData.WriteXml(_configFile)
    End Sub

    ''' <summary>
    ''' Runs one statement with parameters against the stand-in (test set-up only).
    ''' </summary>
    Public Sub Execute(sql As String, ParamArray parameters As Object())
        ' Opens a new connection per call and binds arguments by position as @p0, @p1 and so on,
        ' so Execute("... @p0 ... @p1", a, b) binds a to @p0 and b to @p1.
        Using connection As New SqlConnection(ConnectionString)
            connection.Open()
            Using command As New SqlCommand(sql, connection)
                For i = 0 To parameters.Length - 1
                    command.Parameters.AddWithValue("@p" & i, parameters(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Errors from killing or waiting are swallowed so the file deletes below still run;
            ' File.Delete does not throw when a file is already gone.
            If Not _server.HasExited Then _server.Kill()
            _server.WaitForExit(5000)
        Catch
        End Try
        File.Delete(_configFile)
        File.Delete(_dbFile)
    End Sub

End Class
