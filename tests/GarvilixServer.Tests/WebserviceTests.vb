''' <summary>
''' The jobs of the web service (017), called on the Webservice class as ASP.NET would, against the
''' HDA in the SQL Server stand-in. Each test uses accounts and GUIDs of its own.
''' </summary>
Public Class WebserviceTests
    Implements IClassFixture(Of WebserviceFixture)

    ''' <summary>
    ''' xUnit creates the fixture once for the class and passes the same instance to each test's
    ''' constructor; tests use it only for direct SQL set-up through Execute.
    ''' </summary>
    Private ReadOnly _fixture As WebserviceFixture

    Public Sub New(fixture As WebserviceFixture)
        _fixture = fixture
    End Sub

    ''' <summary>
    ''' Reads table 0 of the account's subscription data and takes the TaskGUID column in the order
    ''' returned, so callers sort before comparing with expected sets.
    ''' </summary>
    Private Shared Function SubscribedTasks(ws As Webservice, windowsAccount As String) As List(Of Guid)
        Return ws.GetSubscriptionInfos(windowsAccount).Tables(0).AsEnumerable.
            Select(Function(row) row.Field(Of Guid)("TaskGUID")).ToList
    End Function

#Region "Handshake and settings"

    <Fact>
    Public Sub HandshakeGivesVersionsAndServerSettings()
        Dim ws As New Webservice

        ' ServerSettingsRead must expose Category and BodyLayoutFor with the values the fixture
        ' wrote; Single fails if a setting is missing or listed twice.
        Assert.Equal("v4.0.30319", ws.Version())
        Assert.Equal("15", ws.HDBVersion())
        Dim settings = ws.ServerSettingsRead()
        Assert.Equal("Garvilix", settings.Single(Function(s) s.Name = "Category").Value)
        Assert.Equal("Standard", settings.Single(Function(s) s.Name = "BodyLayoutFor").Value)
    End Sub

    <Fact>
    Public Sub ClientIsToldTheServerHasNoValidLicence()
        Dim ws As New Webservice

        ' The call returns an integer code, hence the CInt on the enum; a new profile GUID and
        ' account are expected to get LicenseExpired.
        Dim result = ws.ReadyToReceiveChanges(Guid.NewGuid.ToString, "CORP\handshake", "2024-01-01")

        Assert.Equal(CInt(ReadyToReceiveChangesResult.LicenseExpired), result)
    End Sub

    <Fact>
    Public Sub ClientConfigurationIsStoredAndReadBack()
        Dim ws As New Webservice
        ' Subscribing first registers the account; row 0 of its configuration is changed and sent
        ' back whole, and the read-back checks the new interval and that UserGUID matches
        ' GetUserGUID for the same account.
        ws.SubscribeTasks2("CORP\settings", "settings@corp.example", Guid.NewGuid, {Guid.NewGuid})
        Dim uploaded = ws.GetClientConfiguration("CORP\settings")
        uploaded._ClientConfiguration(0).SyncIntervall = 17
        uploaded._ClientConfiguration(0).SendUpdate = True

        Assert.True(ws.SetClientConfiguration(uploaded))

        Dim stored = ws.GetClientConfiguration("CORP\settings")._ClientConfiguration(0)
        Assert.Equal(17, stored.SyncIntervall)
        Assert.Equal(ws.GetUserGUID("CORP\settings"), stored.UserGUID)
    End Sub

#End Region

#Region "Users and subscriptions"

    <Fact>
    Public Sub UserGuidIsFoundForRegisteredAccountsOnly()
        Dim ws As New Webservice
        ' An unknown account yields Guid.Empty instead of an exception, so callers must test for
        ' the empty GUID.
        ws.SubscribeTasks2("CORP\registered", "registered@corp.example", Guid.NewGuid, {Guid.NewGuid})

        Assert.NotEqual(Guid.Empty, ws.GetUserGUID("CORP\registered"))
        Assert.Equal(Guid.Empty, ws.GetUserGUID("CORP\nobody"))
    End Sub

    <Fact>
    Public Sub SubscribeTasks2CreatesEachAboOnce()
        Dim ws As New Webservice
        Dim projGuid = Guid.NewGuid
        Dim tasks = {Guid.NewGuid, Guid.NewGuid}

        ' Subscribing the same two tasks twice must still list exactly two tasks; both sides are
        ' sorted because the listing order is not fixed.
        ws.SubscribeTasks2("CORP\subscriber", "subscriber@corp.example", projGuid, tasks)
        ws.SubscribeTasks2("CORP\subscriber", "subscriber@corp.example", projGuid, tasks)

        Assert.Equal(tasks.OrderBy(Function(g) g), SubscribedTasks(ws, "CORP\subscriber").OrderBy(Function(g) g))
    End Sub

    <Fact>
    Public Sub SubscribeTasksForMultipleUsersGivesEveryUserTheTask()
        Dim ws As New Webservice
        Dim task = Guid.NewGuid

        ' Accounts and addresses are paired by index; the second account carries the "i:0#.w|"
        ' prefix, yet its subscription is found under the plain account, so the prefix is removed
        ' on the way in.
        ws.SubscribeTasksForMultipleUsers({"CORP\team1", "i:0#.w|CORP\team2"}, {"team1@corp.example", "team2@corp.example"},
                                          Guid.NewGuid, {task})

        Assert.Equal({task}, SubscribedTasks(ws, "CORP\team1"))
        Assert.Equal({task}, SubscribedTasks(ws, "CORP\team2"))
    End Sub

    <Fact>
    Public Sub SubscribeAssignmentsStopsAtTheLicenceCheck()
        Dim ws As New Webservice

        ' The exact message text is asserted, so any change to its wording fails this test.
        Assert.Equal("This service has no valid license. Please contact your administrator.",
                     ws.SubscribeAssignments("CORP\assignments", "4711"))
    End Sub

    <Fact>
    Public Sub FailedAssignAbosNamesTheAssignees()
        Dim ws As New Webservice
        ' The abo GUID exists nowhere, so AssignAbos fails; the exception message must contain "->
        ' " followed by the assignee name given in the second column of the assignee row.
        Dim request As New datasetAboRequest
        request.AboGuids.Rows.Add(Guid.NewGuid.ToString)
        request.Assignees.Rows.Add("1", "CORP\assignee", NameHint.WindowsAccount)

        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() ws.AssignAbos(request))

        Assert.Contains("-> CORP\assignee", ex.Message)
    End Sub

    <Fact>
    Public Sub SubscriptionsAreListedByDateRange()
        Dim ws As New Webservice
        Dim task = Guid.NewGuid
        ws.SubscribeTasks2("CORP\ranger", "ranger@corp.example", Guid.NewGuid, {task})

        ' A range from one day before to one day after today covers the new subscription, while a
        ' range far in the past returns no rows.
        Dim current = ws.GetSubscriptionInfosRange("CORP\ranger", Date.Today.AddDays(-1), Date.Today.AddDays(1))
        Dim past = ws.GetSubscriptionInfosRange("CORP\ranger", New Date(2001, 1, 1), New Date(2001, 2, 1))

        Assert.Equal(task, current.Tables(0).Rows(0)("TaskGUID"))
        Assert.Equal(0, past.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub CancelledSubscriptionIsGone()
        Dim ws As New Webservice
        ws.SubscribeTasks2("CORP\canceller", "canceller@corp.example", Guid.NewGuid, {Guid.NewGuid, Guid.NewGuid})
        ' Two tasks give two abos; after the first is cancelled, cancelling it again by abo GUID
        ' and cancelling by an unknown app GUID both report DoNotExists, and one abo is left.
        Dim aboGuids = ws.GetSubscriptionInfos("CORP\canceller").Tables(0).AsEnumerable.
            Select(Function(row) row.Field(Of Guid)("AboGUID")).ToList

        Assert.True(ws.CancelSubscription("CORP\canceller", aboGuids(0)))
        Assert.Equal(CancelSubscriptionResult.DoNotExists, ws.CancelSubscription_by_AboGuid("CORP\canceller", aboGuids(0)))
        Assert.Equal(CancelSubscriptionResult.DoNotExists, ws.CancelSubscription_by_AppGuid("CORP\canceller", Guid.NewGuid))
        Assert.Equal(1, ws.GetSubscriptionInfos("CORP\canceller").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub AppointmentsOfAProjectAreListedPerAssignment()
        Dim ws As New Webservice
        Dim projGuid = Guid.NewGuid
        Dim assnGuid = Guid.NewGuid
        ws.SubscribeTasks2("CORP\planner", "planner@corp.example", projGuid, {Guid.NewGuid})
        ' AssnGUID is set directly in the Abos table so the project listing has an assignment to
        ' group by; the listing holds one entry for that assignment.
        _fixture.Execute("UPDATE Abos SET AssnGUID = @p0 WHERE ProjGUID = @p1", assnGuid, projGuid)

        Dim list = ws.GetAllAppointmentsOfProject(projGuid)

        Assert.Equal(projGuid, list.ProjectGuid)
        Assert.Equal(assnGuid, list.AssnAppsList.Single.AssnGuid)
    End Sub

#End Region

#Region "Outlook client item channel"

    <Fact>
    Public Sub ItemsSentByTheClientAreReadBack()
        Dim ws As New Webservice
        ' GetUserGUID after subscribing gives a registered user for ALL_UserGuid; the item is read
        ' back by account only after a mapping row of app GUID, a new abo GUID and that user GUID
        ' is added.
        ws.SubscribeTasks2("CORP\outlook", "outlook@corp.example", Guid.NewGuid, {Guid.NewGuid})
        Dim changes As New datasetApps
        Dim app = changes.Apps.NewAppsRow
        app.APP_GUID = Guid.NewGuid
        app.APP_SUBJECT = "Design review"
        app.APP_START = New Date(2024, 3, 4, 9, 0, 0)
        app.APP_END = New Date(2024, 3, 4, 11, 0, 0)
        app.ALL_WindowsAccount = "CORP\outlook"
        app.ALL_UserGuid = ws.GetUserGUID("CORP\outlook")
        changes.Apps.AddAppsRow(app)

        Assert.True(ws.SendChangesToServer(Guid.NewGuid.ToString, changes))
        Dim map As New datasetMappings
        map.Mappings.Rows.Add(app.APP_GUID, Guid.NewGuid, app.ALL_UserGuid)
        ws.MappingAdd(map)

        Dim read = ws.ODBGetAppsbyWindowsAccount("CORP\outlook")
        Assert.Equal("Design review", read.Apps.Single(Function(a) a.APP_GUID = app.APP_GUID).APP_SUBJECT)
    End Sub

    <Fact>
    Public Sub ItemWithoutMappingDoesNotHideTheMappedItems()
        Dim ws As New Webservice
        ws.SubscribeTasks2("CORP\unmapped", "unmapped@corp.example", Guid.NewGuid, {Guid.NewGuid})
        Dim changes As New datasetApps
        ' Three items are sent but only two get mappings; the read must return exactly the two
        ' mapped subjects, so the unmapped item is left out without dropping the others.
        For Each subject In {"Kick-off", "Review", "Unmapped"}
            Dim app = changes.Apps.NewAppsRow
            app.APP_GUID = Guid.NewGuid
            app.APP_SUBJECT = subject
            app.APP_START = New Date(2024, 3, 4, 9, 0, 0)
            app.APP_END = New Date(2024, 3, 4, 10, 0, 0)
            app.ALL_WindowsAccount = "CORP\unmapped"
            app.ALL_UserGuid = ws.GetUserGUID("CORP\unmapped")
            changes.Apps.AddAppsRow(app)
        Next
        Assert.True(ws.SendChangesToServer(Guid.NewGuid.ToString, changes))
        For Each app In changes.Apps.Where(Function(a) a.APP_SUBJECT <> "Unmapped")
            Dim map As New datasetMappings
            map.Mappings.Rows.Add(app.APP_GUID, Guid.NewGuid, app.ALL_UserGuid)
            ws.MappingAdd(map)
        Next

        Dim read = ws.ODBGetAppsbyWindowsAccount("CORP\unmapped")

        Assert.Equal({"Kick-off", "Review"}, read.Apps.Select(Function(a) a.APP_SUBJECT).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub ItemOfAnotherUserIsStrippedAndQueuedOnce()
        Dim ws As New Webservice
        ws.SubscribeTasks2("CORP\stripped", "stripped@corp.example", Guid.NewGuid, {Guid.NewGuid})
        Dim changes As New datasetApps
        ' Both items carry their own GUID as billing information and the category the fixture
        ' configured; the two mappings below differ only in the user GUID.
        For Each subject In {"Own review", "Review of another user"}
            Dim app = changes.Apps.NewAppsRow
            app.APP_GUID = Guid.NewGuid
            app.APP_SUBJECT = subject
            app.APP_START = New Date(2024, 3, 4, 9, 0, 0)
            app.APP_END = New Date(2024, 3, 4, 10, 0, 0)
            app.APP_BILLING_INFORMATION = app.APP_GUID.ToString
            app.APP_CATEGORIES = "Garvilix"
            app.ALL_WindowsAccount = "CORP\stripped"
            app.ALL_UserGuid = ws.GetUserGUID("CORP\stripped")
            changes.Apps.AddAppsRow(app)
        Next
        Assert.True(ws.SendChangesToServer(Guid.NewGuid.ToString, changes))
        ' The first item's mapping names the user, the second's another user.
        For i = 0 To 1
            Dim map As New datasetMappings
            map.Mappings.Rows.Add(changes.Apps(i).APP_GUID, Guid.NewGuid, If(i = 0, changes.Apps(i).ALL_UserGuid, Guid.NewGuid))
            ws.MappingAdd(map)
        Next

        ' The account is read twice; the second read still returns only the item mapped to this
        ' user, and exactly one Update action for the other item is open, so repeated reads do not
        ' queue it again.
        ws.ODBGetAppsbyWindowsAccount("CORP\stripped")
        Dim read = ws.ODBGetAppsbyWindowsAccount("CORP\stripped")

        Assert.Equal("Own review", read.Apps.Single.APP_SUBJECT)
        Dim open = ws.SendActionsToClient("CORP\stripped", Guid.NewGuid.ToString, "").OpenActions
        Assert.Single(open.Where(Function(a) a.AppGuid = changes.Apps(1).APP_GUID AndAlso a.ActionType = ActionTypes.Update))
    End Sub

    <Fact>
    Public Sub ActionDoneIsNotSentToTheSameProfileAgain()
        Dim ws As New Webservice
        ws.SubscribeTasks2("CORP\actions", "actions@corp.example", Guid.NewGuid, {Guid.NewGuid})
        Dim appGuid = Guid.NewGuid
        ' Inserts one action for the user's GUID and this app GUID straight through the stored
        ' procedure, bypassing the web methods.
        _fixture.Execute("EXEC odb_InsertAction @p0, @p1, @p2, @p3", ws.GetUserGUID("CORP\actions"), appGuid, 1, 0)
        Dim profile = Guid.NewGuid.ToString

        ' Done is recorded per profile: after SetActionDone with this profile string it gets no
        ' more actions, while a new profile still receives the same one.
        Dim open = ws.SendActionsToClient("CORP\actions", profile, "")
        ws.SetActionDone(open.OpenActions.Single.ActionGuid.ToString, profile)

        Assert.Equal(appGuid, open.OpenActions.Single.AppGuid)
        Assert.Equal(0, ws.SendActionsToClient("CORP\actions", profile, "").OpenActions.Count)
        Assert.Equal(1, ws.SendActionsToClient("CORP\actions", Guid.NewGuid.ToString, "").OpenActions.Count)
    End Sub

    <Fact>
    Public Sub MappingsAreAddedUpdatedAndDeleted()
        Dim ws As New Webservice
        Dim appGuid = Guid.NewGuid
        Dim map As New datasetMappings
        ' Mapping rows are app GUID, abo GUID and user GUID in that order; the row is read by app
        ' GUID, its AboGUID changed and written back, then deleted, which leaves no rows.
        map.Mappings.Rows.Add(appGuid, Guid.NewGuid, Guid.NewGuid)

        ws.MappingAdd(map)
        Dim read = ws.MappingRead(appGuid)
        Dim newAbo = Guid.NewGuid
        read.Mappings(0).AboGUID = newAbo
        ws.MappingUpdate(read)

        Assert.Equal(newAbo, ws.MappingRead(appGuid).Mappings(0).AboGUID)
        ws.MappingDelete(appGuid)
        Assert.Equal(0, ws.MappingRead(appGuid).Mappings.Count)
    End Sub

    <Fact>
    Public Sub MappingWithoutUserIsRefused()
        Dim ws As New Webservice
        Dim map As New datasetMappings
        ' Guid.Empty in the user column makes MappingAdd throw; ThrowsAny accepts any exception
        ' type.
        map.Mappings.Rows.Add(Guid.NewGuid, Guid.NewGuid, Guid.Empty)

        Assert.ThrowsAny(Of Exception)(Sub() ws.MappingAdd(map))
    End Sub

#End Region

#Region "PrC project plans and status updates"

    ''' <summary>
    ''' Builds a plan with one project row and every column set; the name includes the GUID so each
    ''' plan is distinct, and the owner account is what PrC_GetProjectsForUser is queried with.
    ''' </summary>
    Private Shared Function PlanOf(projectGuid As Guid) As datasetPrC
        Dim plan As New datasetPrC
        Dim project = plan.Projects.NewProjectsRow
        project.ProjectGUID = projectGuid
        project.ProjectName = "Migration " & projectGuid.ToString
        project.ProjectOwnerName = "Jana Planer"
        project.ProjectOwnerWindowsAccount = "CORP\jplaner"
        project.ProjectOwnerEmailAddress = "jplaner@corp.example"
        project.ProjectFileLocation = "\\files\plans\migration.mpp"
        project.ProjectNotes = ""
        project.ProjectCustomFields = ""
        project.ProjectInformation = ""
        project.ProjectLastPublished = New Date(2024, 3, 1)
        project.ProjectLastPublishedBy = "CORP\jplaner"
        plan.Projects.AddProjectsRow(project)
        Return plan
    End Function

    <Fact>
    Public Sub PublishedProjectPlanIsListedUntilDeleted()
        Dim ws As New Webservice
        Dim projectGuid = Guid.NewGuid

        ' Submitting makes the project published and listed for its owner account; deleting the
        ' plan makes PrC_IsProjectPublished false again.
        ws.PrC_SubmitProjectPlan(PlanOf(projectGuid))

        Assert.True(ws.PrC_IsProjectPublished(projectGuid))
        Assert.Equal("Jana Planer", ws.PrC_GetProjectsForUser("CORP\jplaner").Single(Function(p) p.ProjectGUID = projectGuid).ProjectOwnerName)
        ws.PrC_DeleteProjectPlan(projectGuid)
        Assert.False(ws.PrC_IsProjectPublished(projectGuid))
    End Sub

    <Fact>
    Public Sub ConfirmedStatusUpdateMovesToTheHistory()
        Dim ws As New Webservice
        Dim projectGuid = Guid.NewGuid
        Dim assignmentGuid = Guid.NewGuid
        ' One status update with Status 0 is submitted and read as pending; the same row is then
        ' set to Status 1 and submitted again.
        Dim updates As New datasetPrC.StatusingDataTable
        Dim update = updates.NewStatusingRow
        update.StatusUpdateGuid = Guid.NewGuid
        update.AboGuid = Guid.NewGuid
        update.AssignmentGuid = assignmentGuid
        update.ProjectGuid = projectGuid
        update.TaskGuid = Guid.NewGuid
        update.ResourceGuid = Guid.NewGuid
        update.IsAppointment = True
        update.TdDate = New Date(2024, 3, 4)
        update.WorkValue = 480
        update.IsActual = True
        update.PercentWorkComplete = 50
        update.AppStart = New Date(2024, 3, 4, 8, 0, 0)
        update.AppEnd = New Date(2024, 3, 4, 16, 0, 0)
        update.Status = 0
        update.SendDate = New Date(2024, 3, 5)
        update.ProjectName = "Migration"
        update.TaskName = "Design review"
        update.ResourceName = "Tom Werker"
        update.WorkValueOld = 240
        update.PercentWorkCompleteOld = 25
        update.CustomFields = ""
        update.Type = 0
        updates.AddStatusingRow(update)

        ws.PrC_SubmitStatusUpdates(updates)
        Dim pending = ws.PrC_GetStatusUpdatesForProject(projectGuid, New Date(2024, 3, 1), New Date(2024, 3, 31))
        update.Status = 1
        ws.PrC_SubmitStatusUpdates(updates)

        ' The pending list was captured before the second submit; afterwards the project's pending
        ' list is empty and the assignment history holds this update with Status 1, a Short, hence
        ' 1S.
        Assert.Equal(480D, pending.Single.WorkValue)
        Assert.Empty(ws.PrC_GetStatusUpdatesForProject(projectGuid, New Date(2024, 3, 1), New Date(2024, 3, 31)))
        Dim history = ws.PrC_GetStatusUpdateHistoryForAssignment(assignmentGuid)
        Assert.Equal(update.StatusUpdateGuid, history.Single.StatusUpdateGuid)
        Assert.Equal(1S, history.Single.Status)
    End Sub

    <Fact>
    Public Sub PrCSettingsAreRead()
        Dim ws As New Webservice
        ' The setting is inserted directly into PrC.Configuration and read back through the web
        ' method; the ESC flag is expected false, as the fixture wrote it.
        _fixture.Execute("INSERT INTO PrC.Configuration (SettingKey, SettingValue) VALUES (@p0, @p1)", "StatusingPeriodDays", "14")

        Assert.Equal("14", ws.PrC_GetConfiguration().Single(Function(c) c.SettingKey = "StatusingPeriodDays").SettingValue)
        Assert.Equal(0, ws.PrC_GetEnvironmentType())
        Assert.False(ws.PrC_IsESCTaskStartFinishModificationEnabled())
    End Sub

#End Region

End Class
