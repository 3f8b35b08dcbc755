''' <summary>
''' The PSI connector as component 15: Statusing goes through the WCF service ProjectServer.svc
''' (basicHttp, XmlSerializer), whose DataSets PSI merges into the component 12 DataSets.
''' </summary>
Public Class PsiWcfTests
    Implements IClassFixture(Of ProjectServerStandInFixture)

    Private ReadOnly _fixture As ProjectServerStandInFixture
    Private ReadOnly _settings As ConfigData.ConfigRow
    Private ReadOnly _psc As IPSC

    Public Sub New(fixture As ProjectServerStandInFixture)
        _fixture = fixture
        _settings = fixture.Settings(PSCType.PSI15)
        _psc = fixture.Connect(_settings)
    End Sub

    Private Shared ReadOnly Property Jana As datasetUsers.UsersRow
        Get
            Return ProjectServerStandInFixture.User(ProjectServerStandInFixture.Jana, ProjectServerStandInFixture.JanaAccount)
        End Get
    End Property

    Private Shared ReadOnly Property JanaSettings As ClientConfiguration.ClientConfigurationRow
        Get
            Return ProjectServerStandInFixture.UserSettings(ProjectServerStandInFixture.JanaAccount)
        End Get
    End Property

    <Fact>
    Public Sub AssignmentsRead_GivesTheUsersAssignmentsAsAbos()
        Dim abos = _psc.AssignmentsRead(Jana, JanaSettings, String.Empty).Abos.ToList()

        Assert.Equal(3, abos.Count)
        Dim designReview = abos.Single(Function(a) a.AssnGUID = ProjectServerStandInFixture.DesignReview)
        Assert.Equal("Design review", designReview.TaskName)
        Assert.Equal(720000D, designReview.ASSN_WORK - designReview.ASSN_ACT_WORK)
        Assert.Equal("Berlin", designReview.Location)
    End Sub

    <Fact>
    Public Sub AssignmentReadTD_GivesTheScheduledWorkOfEachDay()
        Dim abo = _fixture.Abo(_psc, ProjectServerStandInFixture.DataCleansing)

        Dim days = _psc.AssignmentReadTD(Jana, JanaSettings, abo, WorkType.SchWork).MSP_WEB_WORK.ToList()

        Assert.Equal({New Date(2026, 12, 9), New Date(2026, 12, 10)}, days.Select(Function(d) d.WWORK_START))
        Assert.All(days, Sub(d) Assert.Equal(120000D, d.WWORK_VALUE))
    End Sub

    <Fact>
    Public Sub AssignmentUpdate_WritesTheWorkAndSubmitsItForAllUsers()
        _settings.SendUpdateForAllUsers = True
        Dim abo = _fixture.Abo(_psc, ProjectServerStandInFixture.DesignReview)
        abo.ASSN_ACT_WORK = 600000D

        _psc.AssignmentUpdate(Jana, JanaSettings, abo)

        Dim stored = _fixture.StoreAssignment(ProjectServerStandInFixture.DesignReview)
        Assert.Equal("10", stored.Element("ActualWork").Value)
        Assert.Equal("10", stored.Element("RemainingWork").Value)
        Dim updates = _fixture.StatusUpdates(ProjectServerStandInFixture.DesignReview)
        Assert.Equal({"Update", "Submit"}, updates.Select(Function(u) u.Element("Action").Value))
        Assert.StartsWith("Total Actual Work: 10h, Remaining Work: 10h;", updates(1).Element("Comment").Value)
    End Sub

    <Fact>
    Public Sub AssignmentsRead_WithTaskNotes_EndsOnAThreadWithoutMessageLoop()
        ' The service syncs on a timer thread, which pumps no messages. Each read of Jana's
        ' assignments reads her status through WCF and turns the task notes into text on that
        ' thread; a cycle reads again and again, and every read must end.
        Dim cycle = Threading.Tasks.Task.Run(
            Sub()
                For i = 1 To 30
                    Assert.Equal(3, _psc.AssignmentsRead(Jana, JanaSettings, String.Empty).Abos.Count)
                Next
            End Sub)

        Assert.True(cycle.Wait(TimeSpan.FromSeconds(60)), "Reading the assignments did not end within 60 s.")
    End Sub
End Class
