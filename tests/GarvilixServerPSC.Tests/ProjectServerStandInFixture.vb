Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Xml.Linq

' The connector converts task notes with a WinForms RichTextBox, which Mono does not allow on
' several threads at once: the test classes run one after the other.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the Project Server stand-in (stubs/ProjectServer, run with dotnet) on a free loopback
''' port with a copy of its store, and connects the PSI connector to it through the PSI web
''' services (component 12: ASMX; components 14 and 15: the Statusing WCF service).
''' </summary>
Public Class ProjectServerStandInFixture
    Implements IDisposable

    Public Shared ReadOnly Jana As New Guid("7a2d3b20-0000-4000-8000-000000000001")
    Public Shared ReadOnly Tom As New Guid("7a2d3b20-0000-4000-8000-000000000002")
    Public Shared ReadOnly WebsiteRelaunch As New Guid("6f1c2a10-0000-4000-8000-000000000001")
    Public Shared ReadOnly DesignReviewTask As New Guid("8b3e4c30-0000-4000-8000-000000000001")
    Public Shared ReadOnly DesignReview As New Guid("9c4f5d40-0000-4000-8000-000000000001")
    Public Shared ReadOnly ContentMigration As New Guid("9c4f5d40-0000-4000-8000-000000000002")
    Public Shared ReadOnly DataCleansing As New Guid("9c4f5d40-0000-4000-8000-000000000003")
    Public Shared ReadOnly KeyUserTraining As New Guid("9c4f5d40-0000-4000-8000-000000000004")
    Public Const JanaAccount As String = "garvilix\jberg"

    Public ReadOnly PwaUrl As String
    Private ReadOnly _server As Process
    Private ReadOnly _storeFile As String

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "Garvilix.sln"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c, "\"c))
        Loop
        Dim standIn = Path.Combine(root, "stubs", "ProjectServer")

        _storeFile = Path.GetTempFileName()
        File.Copy(Path.Combine(standIn, "store.json"), _storeFile, True)

        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        Dim start As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --store ""{2}""",
                                                                  Path.Combine(standIn, "bin", "Debug", "ProjectServerStandIn.dll"), port, _storeFile)) With {
            .UseShellExecute = False,
            .RedirectStandardOutput = True
        }
        _server = Process.Start(start)
        _server.StandardOutput.ReadLine()
        PwaUrl = String.Format("http://127.0.0.1:{0}/pwa", port)
    End Sub

    ''' <summary>
    ''' Server settings of a Project Server with claims-based accounts, read through PSI as the
    ''' given component (12, 14 or 15), with the "Garrofen" body layout (task notes and the
    ''' Location field).
    ''' </summary>
    Public Function Settings(component As PSCType) As ConfigData.ConfigRow
        Dim config As New ConfigData
        Dim row = config.Config.NewConfigRow
        row.PwaUrl = PwaUrl
        row.SspUrl = PwaUrl
        row.PwaSiteGuid = "0c4f5d40-0000-4000-8000-0000000000ff"
        row.PwaUsername = JanaAccount
        row.PwaPassword = "secret"
        row.ProjectServerComponent = component
        row.ClaimsBasedAuthenticationEnabled = True
        row.WriteBack = True
        row.BodyLayoutFor = "Garrofen"
        row.MyTaskMode = MyTaskMode.AssignmentOwnerOnly
        row.UpdateMode = UpdateMode.StartRemWorkLastMidnight
        row.BottomUpPlanningMode = BottomUpPlanningMode.Unlimited
        row.BottomUpPlanningLimitDays = 0
        row.SendUpdateForAllUsers = False
        row.LogSensitiveData = True
        config.Config.AddConfigRow(row)
        Return row
    End Function

    Public Function Connect(settings As ConfigData.ConfigRow) As IPSC
        Dim traceLog As ITraceLog = New TraceLog(Caller.Test)
        traceLog.Init(False, LogEntryType.Error)
        Dim psc As IPSC = New PSI()
        psc.Init(traceLog, settings, True)
        Return psc
    End Function

    Public Shared Function User(userGuid As Guid, windowsAccount As String) As datasetUsers.UsersRow
        Dim users As New datasetUsers
        Dim row = users.Users.NewUsersRow
        row.UserGUID = userGuid
        row.WindowsAccount = windowsAccount
        row.Username = windowsAccount
        users.Users.AddUsersRow(row)
        Return row
    End Function

    Public Shared Function UserSettings(windowsAccount As String) As ClientConfiguration.ClientConfigurationRow
        Dim settings As New ClientConfiguration
        Dim row = settings._ClientConfiguration.NewClientConfigurationRow
        row.WindowsAccount = windowsAccount
        Return row
    End Function

    ''' <summary>The abo of one of Jana's assignments as the engine keeps it.</summary>
    Public Function Abo(psc As IPSC, assignment As Guid) As datasetAbos.AbosRow
        Return psc.AssignmentsRead(User(Jana, JanaAccount), UserSettings(JanaAccount), String.Empty).Abos.First(Function(a) a.AssnGUID = assignment)
    End Function

    ''' <summary>
    ''' The stand-in's store as it is now (with what the connector wrote), as XML: its JSON read
    ''' with the JSON reader of System.Runtime.Serialization.
    ''' </summary>
    Public Function Store() As XElement
        Using client As New WebClient()
            Dim bytes = client.DownloadData(PwaUrl & "/_standin/store")
            Using reader = System.Runtime.Serialization.Json.JsonReaderWriterFactory.CreateJsonReader(bytes, New System.Xml.XmlDictionaryReaderQuotas())
                Return XElement.Load(reader)
            End Using
        End Using
    End Function

    Public Function StoreAssignment(assignment As Guid) As XElement
        Return Store().Element("Assignments").Elements().First(Function(a) New Guid(a.Element("Id").Value) = assignment)
    End Function

    Public Function StatusUpdates(assignment As Guid) As List(Of XElement)
        Return Store().Element("StatusUpdates").Elements().Where(Function(u) New Guid(u.Element("AssignmentId").Value) = assignment).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _server.Kill()
        _server.WaitForExit(5000)
        File.Delete(_storeFile)
    End Sub
End Class
