''' <summary>
''' The PSI connector as component 12 (every PSI service as ASMX) against the Project Server
''' stand-in: users, e-mail, assignments as abos, timephased work, write back and submit, the
''' manual task link and the FastLane queue. Accounts are claims-based ("i:0#.w|" is left out).
''' </summary>
Public Class PsiTests
    Implements IClassFixture(Of ProjectServerStandInFixture)

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test connects anew. The
    ''' fixture, and with it the server and its store, is shared across the class, so writes made by
    ''' one test stay visible to the tests after it.
    ''' </summary>
    Private ReadOnly _fixture As ProjectServerStandInFixture
    Private ReadOnly _psc As IPSC

    Public Sub New(fixture As ProjectServerStandInFixture)
        _fixture = fixture
        _psc = fixture.Connect(fixture.Settings(PSCType.PSI12))
    End Sub

    ''' <summary>
    ''' Each access builds a fresh row in a new dataset, so a test cannot alter the user seen by
    ''' another test.
    ''' </summary>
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
    Public Sub UsersRead_ListsTheWindowsUsersWithoutTheClaimsPrefix()
        ' Sorted by name because the test does not rely on the order UsersRead returns.
        Dim users = _psc.UsersRead().Users.OrderBy(Function(u) u.Username).ToList()

        Assert.Equal({"Jana Berg", "Tom Keller"}, users.Select(Function(u) u.Username))
        Assert.Equal("garvilix\jberg", users(0).WindowsAccount)
        Assert.Equal(ProjectServerStandInFixture.Jana, users(0).UserGUID)
    End Sub

    <Fact>
    Public Sub GetEMailAddress_ReturnsTheResourcesAddressAndNothingForAnUnknownAccount()
        Assert.Equal("tom.keller@garvilix.example", _psc.GetEMailAddress("garvilix\tkeller"))
        ' An account with no matching resource gives Nothing rather than an exception.
        Assert.Null(_psc.GetEMailAddress("garvilix\nobody"))
    End Sub

    <Fact>
    Public Sub AssignmentsRead_GivesTheUsersAssignmentsAsAbosWithTaskNotesAndCustomFields()
        Dim abos = _psc.AssignmentsRead(Jana, JanaSettings, String.Empty).Abos.ToList()

        ' The abos are compared in the order returned, which is not the order of their GUIDs.
        Assert.Equal({ProjectServerStandInFixture.DesignReview, ProjectServerStandInFixture.DataCleansing, ProjectServerStandInFixture.ContentMigration},
                     abos.Select(Function(a) a.AssnGUID))
        Dim designReview = abos(0)
        Assert.Equal("Design review", designReview.TaskName)
        Assert.Equal("Website Relaunch", designReview.ProjectName)
        Assert.Equal("Jana Berg", designReview.ResourceName)
        ' Work is in units of 60000 per hour: 1200000 is 20 h of work, 480000 is 8 h actual,
        ' leaving 720000 (12 h), as PsiWcfTests also checks.
        Assert.Equal(1200000D, designReview.ASSN_WORK)
        Assert.Equal(480000D, designReview.ASSN_ACT_WORK)
        Assert.Equal("Berlin", designReview.Location)
        Assert.Equal("Review the new page layouts with marketing.", designReview.TaskNotes.Trim())
        Assert.True(designReview.IsMyTask)
    End Sub

    <Fact>
    Public Sub AssignmentReadTD_GivesTheActualWorkOfEachDay()
        Dim abo = _fixture.Abo(_psc, ProjectServerStandInFixture.DesignReview)

        Dim days = _psc.AssignmentReadTD(Jana, JanaSettings, abo, WorkType.ActWork).MSP_WEB_WORK.ToList()

        ' Two days of 240000 (4 h) each add up to the 480000 actual work the abo reports.
        Assert.Equal({New Date(2026, 12, 7), New Date(2026, 12, 8)}, days.Select(Function(d) d.WWORK_START))
        Assert.All(days, Sub(d) Assert.Equal(240000D, d.WWORK_VALUE))
    End Sub

    <Fact>
    Public Sub AssignmentReadTD_OfAnAssignmentTheUserCannotSee_GivesNoDays()
        ' Project Server denies access to the assignment (GeneralSecurityAccessDenied), which
        ' component 12 takes as an assignment deleted meanwhile.
        Dim abo = _fixture.Abo(_psc, ProjectServerStandInFixture.DesignReview)
        ' Only the assignment GUID is changed, to one outside the user's assignments. The read
        ' must come back as an empty table rather than throw.
        abo.AssnGUID = ProjectServerStandInFixture.KeyUserTraining

        Assert.Empty(_psc.AssignmentReadTD(Jana, JanaSettings, abo, WorkType.ActWork).MSP_WEB_WORK)
    End Sub

    <Fact>
    Public Sub AssignmentUpdateWithTD_WritesTheDaysActualWorkAndTheRemainingWorkThroughAChangeList()
        Dim abo = _fixture.Abo(_psc, ProjectServerStandInFixture.DataCleansing)

        _psc.AssignmentUpdateWithTD(Jana, JanaSettings, abo, 180000D, 60000D, New Date(2026, 12, 10), 180000D, New Date(2026, 12, 9), False, True)

        Dim stored = _fixture.StoreAssignment(ProjectServerStandInFixture.DataCleansing)
        Assert.Equal("3", stored.Element("ActualWork").Value)
        Assert.Equal("1", stored.Element("RemainingWork").Value)
        Assert.Equal("true", stored.Element("UpdateNeeded").Value)
        Dim update = Assert.Single(_fixture.StatusUpdates(ProjectServerStandInFixture.DataCleansing))
        Assert.Equal("Update", update.Element("Action").Value)
        Assert.Equal("3", stored.Element("Days").Elements().First(Function(d) d.Element("Date").Value.StartsWith("2026-12-09")).Element("ActualWork").Value)
    End Sub

    <Fact>
    Public Sub StatusSubmit_SubmitsTheSavedUpdatesToTheStatusManager()
        Dim abo = _fixture.Abo(_psc, ProjectServerStandInFixture.ContentMigration)
        ' 120000 is 2 h, which the store shows as "2" after the submit.
        abo.ASSN_ACT_WORK = 120000D
        _psc.AssignmentUpdate(Jana, JanaSettings, abo)

        _psc.StatusSubmit(Nothing, JanaSettings, "sent by Garvilix Server")

        Dim updates = _fixture.StatusUpdates(ProjectServerStandInFixture.ContentMigration)
        ' The saved Update precedes the Submit in the log, and the comment passed to StatusSubmit
        ' lands on the Submit entry.
        Assert.Equal({"Update", "Submit"}, updates.Select(Function(u) u.Element("Action").Value))
        Assert.Equal("sent by Garvilix Server", updates(1).Element("Comment").Value)
        Assert.Equal("2", _fixture.StoreAssignment(ProjectServerStandInFixture.ContentMigration).Element("ActualWork").Value)
    End Sub

    <Fact>
    Public Sub WebTaskRead_ReadsAManuallyLinkedTaskFromThePublishedProject()
        Dim abos As New datasetAbos
        Dim link = abos.Abos.NewAbosRow
        link.AboGUID = Guid.NewGuid
        link.ProjGUID = ProjectServerStandInFixture.WebsiteRelaunch
        link.TaskGUID = ProjectServerStandInFixture.DesignReviewTask
        link.UserGUID = ProjectServerStandInFixture.Jana

        Dim task = _psc.WebTaskRead(link)

        Assert.Equal("Design review", task.TaskName)
        Assert.Equal("Website Relaunch", task.ProjectName)
        Assert.Equal("Jana Berg", task.ResourceName)
        ' The start keeps its time of day, not just the date.
        Assert.Equal(New Date(2026, 12, 7, 8, 0, 0), task.StartDate)
        Assert.True(task.IsAssnGUIDNull)
    End Sub

    <Fact>
    Public Sub FastLaneUsersReadAndDeleteQueue_GivesTheAccountsOfTheProjectsPublishedInTheSpan()
        Dim users = _psc.FastLaneUsersReadAndDeleteQueue(New Date(2026, 12, 1), New Date(2026, 12, 2))

        ' The result is a non-generic collection, hence Cast. It is sorted because its order is
        ' not asserted.
        Assert.Equal({"garvilix\jberg", "garvilix\tkeller"}, users.Cast(Of String)().OrderBy(Function(u) u))
    End Sub

    <Fact>
    Public Sub ProjectsRead_ListsTheProjectsSavedAfterTheirLastPublish()
        Dim projects = _psc.ProjectsRead()

        ' Exactly one project is expected back.
        Assert.Equal({"Website Relaunch"}, projects.Select(Function(p) p.ProjName))
    End Sub
End Class
