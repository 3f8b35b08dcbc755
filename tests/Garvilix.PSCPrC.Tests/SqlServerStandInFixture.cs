/*
 * Provides the shared database for the PrC tests and builds the inputs those tests pass to the
 * connector and the service. The base class starts the server in the constructor. The fixture then
 * hands out settings rows built on its connection string, new PrC connectors and services, users
 * inserted straight into dbo.Users, and user and client rows that are never stored. Plan describes
 * one small project whose GUIDs are new per instance, and State turns it into the datasetPrC that
 * PublishProjectEvent stores. Connectors and services are new on every call, and callers dispose
 * them.
 */
using System;
using Garvilix.Server;
using Garvilix.Tests;

namespace Garvilix.Server.PSC.Tests
{
    /// <summary>
    /// Starts the SQL Server stand-in (stubs/SqlServer, run with dotnet) on a free loopback port with
    /// a fresh database made from the project's schema script, and builds plans and settings for it.
    /// </summary>
    public class SqlServerStandInFixture : SqlServerStandIn
    {
        /// <summary>
        /// Start runs once per fixture instance, and xUnit creates one instance for the whole
        /// collection.
        /// </summary>
        public SqlServerStandInFixture()
        {
            Start();
        }

        /// <summary>
        /// Each call creates a new ConfigData, so rows from different calls share nothing.
        /// writeBack is the only value a caller can choose.
        /// </summary>
        public ConfigData.ConfigRow Settings(bool writeBack = true)
        {
            var config = new ConfigData();
            var row = config.Config.NewConfigRow();
            row.ConnectionStringGarvilixServerDB = ConnectionString;
            row.PwaUrl = "http://127.0.0.1/prc";
            row.ClaimsBasedAuthenticationEnabled = false;
            row.WriteBack = writeBack;
            row.AbsenceTaskSendOnly = false;
            row.AbsenceFilterProjNameLike = "Absence";
            row.BodyLayoutFor = "Standard";
            row.PrCESCTaskStartFinishModificationEnabled = false;
            row.UpdateMode = 0;
            // The row is added to its table so that it belongs to its ConfigData rather than
            // staying detached.
            config.Config.AddConfigRow(row);
            return row;
        }

        /// <summary>
        /// Without settings, the default Settings() row is used. The connector comes back already
        /// initialised, and the tests dispose it with using.
        /// </summary>
        public IPSC Connect(ConfigData.ConfigRow settings = null)
        {
            ITraceLog traceLog = TraceLog();
            IPSC psc = new PrC();
            psc.Init(ref traceLog, settings ?? Settings(), true);
            return psc;
        }

        public IPrCService Service()
        {
            ITraceLog traceLog = TraceLog();
            // Each call gives a new service over the same database. The tests open one per step,
            // so each step sees what earlier steps stored.
            return new PrCServiceFactory().GetPrCService(ref traceLog, Settings());
        }

        private static ITraceLog TraceLog()
        {
            ITraceLog traceLog = new TraceLog(Caller.Test);
            // The Error level keeps test runs quiet except for errors.
            traceLog.Init(false, LogEntryType.Error);
            return traceLog;
        }

        public void AddUser(Guid userGuid, string name, string windowsAccount)
        {
            // The user is inserted with SQL so that it exists before publishing. ADGUID and RESUID
            // get the same values for every user.
            Execute("INSERT INTO dbo.Users (UserGUID, Username, ADGUID, WindowsAccount, RESUID) VALUES (@p0, @p1, '', @p2, -1)", userGuid, name, windowsAccount);
        }

        /// <summary>
        /// Builds a row that is never written to the database. It is added to its table only so
        /// that it belongs to a datasetUsers.
        /// </summary>
        public static datasetUsers.UsersRow User(Guid userGuid, string name, string windowsAccount)
        {
            var users = new datasetUsers();
            var row = users.Users.NewUsersRow();
            row.UserGUID = userGuid;
            row.Username = name;
            row.WindowsAccount = windowsAccount;
            users.Users.AddUsersRow(row);
            return row;
        }

        /// <summary>
        /// Client settings of a user who syncs appointments (0) or tasks (1).
        /// </summary>
        public static ClientConfiguration.ClientConfigurationRow UserSettings(int outlookType)
        {
            var settings = new ClientConfiguration();
            var row = settings._ClientConfiguration.NewClientConfigurationRow();
            // Only the Outlook type is set; connector tests pass 0 or 1 to choose appointment or
            // task mode.
            row.CreateTaskAsOutlookType = outlookType;
            return row;
        }
    }

    /// <summary>
    /// A project plan as the PrC client sends it (PrC_SubmitProjectPlan): one project with one
    /// resource, one task and one assignment of 8 hours on each of three days from Monday 2030-03-04.
    /// </summary>
    public class Plan
    {
        /// <summary>
        /// Every plan shares this start, so every plan's day rows fall on Plan.Start and the two
        /// days after it.
        /// </summary>
        public static readonly DateTime Start = new DateTime(2030, 3, 4);

        /// <summary>
        /// New GUIDs per Plan instance keep each test's project, resource, task and assignment
        /// apart in the shared database.
        /// </summary>
        public readonly Guid ProjectGuid = Guid.NewGuid();
        public readonly Guid ResourceGuid = Guid.NewGuid();
        public readonly Guid TaskGuid = Guid.NewGuid();
        public readonly Guid AssignmentGuid = Guid.NewGuid();
        public readonly string Account;
        public readonly string Email;
        public readonly string ResourceName;

        public Plan(string login)
        {
            // Account, e-mail and resource name all derive from the login, so a distinct login
            // gives each test distinct values to look up.
            Account = "garvilix\\" + login;
            Email = login + "@garvilix.example";
            ResourceName = "Resource " + login;
        }

        /// <summary>
        /// Adds the project, then the resource, the tasks, the assignment and its day rows. Each
        /// extraTasks GUID becomes a task of the same project without an assignment.
        /// </summary>
        public datasetPrC State(params Guid[] extraTasks)
        {
            var state = new datasetPrC();
            state.Projects.AddProjectsRow(NewProject(state));
            var resource = (datasetPrC.ResourcesRow)state.Resources.NewRow();
            resource.ResourceGUID = ResourceGuid;
            resource.ProjectGUID = ProjectGuid;
            resource.ResourceName = ResourceName;
            resource.ResourceWindowsAccount = Account;
            resource.ResourceEmailAddress = Email;
            state.Resources.Rows.Add(resource);
            AddTask(state, TaskGuid, "Build " + ResourceName);
            foreach (var task in extraTasks) { AddTask(state, task, "Extra " + task); }
            var assignment = (datasetPrC.AssignmentsRow)state.Assignments.NewRow();
            assignment.AssignmentGUID = AssignmentGuid;
            assignment.TaskGUID = TaskGuid;
            assignment.ResourceGUID = ResourceGuid;
            assignment.ProjectGUID = ProjectGuid;
            // The assignment runs from 8:00 on the first day to 17:00 on the third. Its 24 hours
            // equal three day rows of 8 hours; nothing is actual yet, so the remaining work is the
            // full 24.
            assignment.AssignmentStartDate = Start.AddHours(8);
            assignment.AssignmentFinishDate = Start.AddDays(2).AddHours(17);
            assignment.AssignmentWork = 24;
            assignment.AssignmentActualWork = 0;
            assignment.AssignmentRemainingWork = 24;
            assignment.AssignmentCustomFields = "<Fields><StatusManager></StatusManager></Fields>";
            state.Assignments.Rows.Add(assignment);
            for (int day = 0; day < 3; day++)
            {
                var td = (datasetPrC.AssignmentTDsRow)state.AssignmentTDs.NewRow();
                td.AssignmentTDGUID = Guid.NewGuid();
                td.AssignmentGUID = AssignmentGuid;
                td.AssignmentTDDate = Start.AddDays(day);
                // Each day carries 8 planned hours, not actual work; the connector reports this
                // value as 8000.
                td.AssignmentTDWorkValue = 8;
                td.IsActual = false;
                state.AssignmentTDs.Rows.Add(td);
            }
            return state;
        }

        private datasetPrC.ProjectsRow NewProject(datasetPrC state)
        {
            var project = state.Projects.NewProjectsRow();
            project.ProjectGUID = ProjectGuid;
            project.ProjectName = "Plan of " + ResourceName;
            project.ProjectOwnerName = "Owner";
            project.ProjectInformation = "";
            // These values are fixed, so every published project has the same owner and publish
            // data in every run.
            project.ProjectLastPublished = new DateTime(2030, 3, 1, 12, 0, 0);
            project.ProjectLastPublishedBy = "garvilix\\owner";
            return project;
        }

        private void AddTask(datasetPrC state, Guid taskGuid, string name)
        {
            var task = (datasetPrC.TasksRow)state.Tasks.NewRow();
            task.TaskGUID = taskGuid;
            task.ProjectGUID = ProjectGuid;
            task.TaskName = name;
            // Every task shares the assignment's span and its 24 hours of work, and is marked
            // published.
            task.TaskStartDate = Start.AddHours(8);
            task.TaskFinishDate = Start.AddDays(2).AddHours(17);
            task.TaskWork = 24;
            task.TaskIsPublished = true;
            task.TaskNotes = "";
            task.WebAppDone = false;
            state.Tasks.Rows.Add(task);
        }
    }
}
