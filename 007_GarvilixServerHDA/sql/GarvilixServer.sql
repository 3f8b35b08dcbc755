-- Schema of the Garvilix Server database (the "HDA"): tables, seed rows and stored procedures
-- that Garvilix.HDASQL (007), the web service (017) and the PrC plug-in (004/013) read and write.
-- Run once on an empty database. Batches are separated by GO lines.
-- Identifiers and text compare case-insensitively (the code relies on the default collation).
-- Column names of the dbo tables are the columns of the typed DataSets that the code fills and
-- writes back through SqlCommandBuilder, so a table holds no column its DataSet lacks.

-------------------------------------------------------------------------------------------------
-- dbo tables
-------------------------------------------------------------------------------------------------

-- One row (IniID 1): maintenance and FastLane timestamps.
CREATE TABLE dbo.Ini (
    IniID INT NOT NULL PRIMARY KEY,
    MaintenanceLastRun DATETIME NOT NULL,
    FastLaneLastCheck DATETIME NULL
)
GO

-- The sync-cycle counter behind all_IncrSyncCycle (one row).
CREATE TABLE dbo.SyncCycle (
    CurrentSyncCycle BIGINT NOT NULL
)
GO

CREATE TABLE dbo.Users (
    UserGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    Username NVARCHAR(255) NULL,
    ADGUID NVARCHAR(255) NULL,
    WindowsAccount NVARCHAR(255) NULL,
    RESUID INT NULL
)
GO

-- Column order = the ClientConfiguration DataSet (UserSettingsUpdate2 copies fields by index).
CREATE TABLE dbo.UserClientSettings (
    UserGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    WindowsAccount NVARCHAR(255) NULL,
    EMailAddress NVARCHAR(255) NULL,
    SetByLocalUserProfileGuid UNIQUEIDENTIFIER NULL,
    WebServiceURL NVARCHAR(255) NULL,
    LastSyncDate DATETIME NULL,
    SplitAbos BIT NULL,
    SplitAssignments BIT NULL,
    SyncIntervall INT NULL,
    PollingTimerSeconds INT NULL,
    RegTimerSeconds INT NULL,
    PollingMinutes INT NULL,
    LogLevel INT NULL,
    LastUpdateVersion NVARCHAR(50) NULL,
    ProxyURL NVARCHAR(255) NULL,
    UseIESettings BIT NULL,
    UseProxy BIT NULL,
    ShowAllSubscriptions BIT NULL,
    DayTolerance INT NULL,
    SplitMyTasks BIT NULL,
    SplitOtherTasks BIT NULL,
    SplitMyTasksEnforced BIT NULL,
    SplitOtherTasksEnforced BIT NULL,
    AutoLinkMyTasks BIT NULL,
    AutoLinkDays INT NULL,
    AutoUnlinkMyTasks BIT NULL,
    AutoUnlinkDays INT NULL,
    AutoLinkEnforced BIT NULL,
    AutoUnlinkEnforced BIT NULL,
    CreateTaskAsOutlookType INT NULL,
    GroupwareConnector NVARCHAR(50) NULL,
    KeepOutlookRunning BIT NULL,
    SplitTaskVisible BIT NULL,
    MyTasksBusyStatus INT NULL,
    OtherTasksBusyStatus INT NULL,
    UpdateItemsEnforced BIT NULL,
    SendChangesToServer BIT NULL,
    BookFutureItemsAsActuals BIT NULL,
    AutoUnlinkAsCancel BIT NULL,
    LockUserSettings BIT NULL,
    SendUpdate BIT NULL,
    CleanupEnabled BIT NULL,
    CleanupDays INT NULL,
    SyncMode INT NULL,
    PermissionGrantFailedReason NVARCHAR(1024) NULL,
    PermissionRequestSentOn DATETIME NULL
)
GO

-- Subscriptions (abos). AboUID is the legacy integer id, set by the server.
CREATE TABLE dbo.Abos (
    AboUID INT IDENTITY(1,1) NOT NULL,
    AboGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    UserGUID UNIQUEIDENTIFIER NOT NULL,
    WassnId INT NULL,
    WProjId INT NULL,
    PROJ_ID INT NULL,
    TASK_UID INT NULL,
    ASSN_UID INT NULL,
    RES_EUID INT NULL,
    ProjGUID UNIQUEIDENTIFIER NULL,
    TaskGUID UNIQUEIDENTIFIER NULL,
    AssnGUID UNIQUEIDENTIFIER NULL,
    ResGUID UNIQUEIDENTIFIER NULL,
    TaskName NVARCHAR(255) NULL,
    ProjectName NVARCHAR(255) NULL,
    ResourceName NVARCHAR(MAX) NULL,
    StartDate DATETIME NULL,
    EndDate DATETIME NULL,
    SubscribedOn DATETIME NULL,
    AutoLinkUserGuid UNIQUEIDENTIFIER NULL,
    ManualUnlinked INT NULL,
    UpdateNeeded BIT NULL,
    IsMyTask BIT NULL,
    IgnoreUpdate BIT NULL,
    ASSN_WORK DECIMAL(18,4) NULL,
    ASSN_ACT_WORK DECIMAL(18,4) NULL,
    TaskNotes NVARCHAR(MAX) NULL,
    Location NVARCHAR(255) NULL,
    CustomFields NVARCHAR(MAX) NULL,
    Status NVARCHAR(255) NULL,
    StatusManager NVARCHAR(255) NULL,
    StatusManagerEMailAddress NVARCHAR(255) NULL,
    FaktId NVARCHAR(255) NULL,
    FaktStatus NVARCHAR(255) NULL,
    TimeZone NVARCHAR(255) NULL,
    Requestor NVARCHAR(255) NULL,
    Creator NVARCHAR(255) NULL,
    ModifiedBy NVARCHAR(255) NULL,
    Department NVARCHAR(255) NULL,
    RoomID NVARCHAR(255) NULL,
    CalendarEntryID INT NULL
)
GO

-- The server's mirror of the groupware items it manages.
CREATE TABLE dbo.Apps (
    APP_UID INT NULL,
    APP_GUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    APP_ID INT NULL,
    APP_ENTRY_ID NVARCHAR(255) NULL,
    APP_SUBJECT NVARCHAR(255) NULL,
    APP_BODY NVARCHAR(MAX) NULL,
    APP_START DATETIME NULL,
    APP_END DATETIME NULL,
    APP_DURATION INT NULL,
    APP_ALL_DAY_EVENT BIT NULL,
    APP_BUSY_STATUS INT NULL,
    APP_CATEGORIES NVARCHAR(255) NULL,
    APP_MESSAGE_CLASS NVARCHAR(255) NULL,
    APP_BILLING_INFORMATION NVARCHAR(255) NULL,
    APP_TOTAL_WORK DECIMAL(18,4) NULL,
    APP_ACTUAL_WORK DECIMAL(18,4) NULL,
    APP_PERCENT_COMPLETE DECIMAL(18,4) NULL,
    APP_TYPE INT NULL,
    APP_LASTOCCURRENCE_END DATETIME NULL,
    MSP_WASSN_ID INT NULL,
    MSP_PROJ_ID INT NULL,
    MSP_TASK_UID INT NULL,
    MSP_ASSN_UID INT NULL,
    MSP_RES_EUID INT NULL,
    MSP_TASK_NAME NVARCHAR(255) NULL,
    ALL_ABOGUID UNIQUEIDENTIFIER NULL,
    ALL_UserGuid UNIQUEIDENTIFIER NULL,
    ALL_WindowsAccount NVARCHAR(255) NULL,
    ALL_FLAG BIT NULL,
    ALL_Pos INT NULL
)
GO

-- Split parts of the abos. SPUID is set by the server (SqlBulkCopy leaves it out).
CREATE TABLE dbo.AbosSPs (
    SPUID INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PSGUID UNIQUEIDENTIFIER NULL,
    AboGuid UNIQUEIDENTIFIER NULL,
    AppGuid UNIQUEIDENTIFIER NULL,
    UserGuid UNIQUEIDENTIFIER NULL,
    StartDate DATETIME NULL,
    EndDate DATETIME NULL,
    SyncCycle BIGINT NULL,
    Pos INT NULL,
    PROJ_ID INT NULL,
    TASK_UID INT NULL,
    ASSN_UID INT NULL
)
GO

-- Groupware item to abo.
CREATE TABLE dbo.Mappings (
    AppGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    AboGUID UNIQUEIDENTIFIER NULL,
    UserGUID UNIQUEIDENTIFIER NULL
)
GO

CREATE TABLE dbo.History (
    ActionGuid UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    ActionDate DATETIME NULL,
    ActionType INT NULL,
    AppGuid UNIQUEIDENTIFIER NULL,
    AboGuid UNIQUEIDENTIFIER NULL,
    AssnGuid UNIQUEIDENTIFIER NULL,
    ChangeLogGuid UNIQUEIDENTIFIER NULL,
    ChangeType INT NULL,
    SyncCycle BIGINT NULL,
    SyncWay INT NULL,
    Description NVARCHAR(MAX) NULL,
    DiffGram NVARCHAR(MAX) NULL,
    Done BIT NULL,
    InsertedAt DATETIME NULL,
    LogDate DATETIME NULL,
    NewStart DATETIME NULL,
    NewEnd DATETIME NULL,
    OldStart DATETIME NULL,
    OldEnd DATETIME NULL,
    ProjectGuid UNIQUEIDENTIFIER NULL,
    ProjectName NVARCHAR(255) NULL,
    Subject NVARCHAR(255) NULL,
    TaskName NVARCHAR(255) NULL,
    UserGuid UNIQUEIDENTIFIER NULL,
    WindowsAccount NVARCHAR(255) NULL,
    SendDate DATETIME NULL
)
GO

CREATE TABLE dbo.DiffGramHistory (
    ChangeLogGuid UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    AppGuid UNIQUEIDENTIFIER NULL,
    ChangeType INT NULL,
    DiffGram NVARCHAR(MAX) NULL,
    InsertedAt DATETIME NULL,
    SyncCycle BIGINT NULL,
    SyncWay INT NULL,
    UserGuid UNIQUEIDENTIFIER NULL,
    WindowsAccount NVARCHAR(255) NULL
)
GO

-- One row per validation-error mail sent (insert only).
CREATE TABLE dbo.ValidationErrorsSent (
    AppGuid UNIQUEIDENTIFIER NOT NULL,
    ErrorType INT NOT NULL,
    SentTime DATETIME NOT NULL
)
GO

-- Outlook-client (ODB) channel: the items kept for the Outlook add-in, same columns as Apps.
CREATE TABLE dbo.ODB_Apps (
    APP_UID INT NULL,
    APP_GUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    APP_ID INT NULL,
    APP_ENTRY_ID NVARCHAR(255) NULL,
    APP_SUBJECT NVARCHAR(255) NULL,
    APP_BODY NVARCHAR(MAX) NULL,
    APP_START DATETIME NULL,
    APP_END DATETIME NULL,
    APP_DURATION INT NULL,
    APP_ALL_DAY_EVENT BIT NULL,
    APP_BUSY_STATUS INT NULL,
    APP_CATEGORIES NVARCHAR(255) NULL,
    APP_MESSAGE_CLASS NVARCHAR(255) NULL,
    APP_BILLING_INFORMATION NVARCHAR(255) NULL,
    APP_TOTAL_WORK DECIMAL(18,4) NULL,
    APP_ACTUAL_WORK DECIMAL(18,4) NULL,
    APP_PERCENT_COMPLETE DECIMAL(18,4) NULL,
    APP_TYPE INT NULL,
    APP_LASTOCCURRENCE_END DATETIME NULL,
    MSP_WASSN_ID INT NULL,
    MSP_PROJ_ID INT NULL,
    MSP_TASK_UID INT NULL,
    MSP_ASSN_UID INT NULL,
    MSP_RES_EUID INT NULL,
    MSP_TASK_NAME NVARCHAR(255) NULL,
    ALL_ABOGUID UNIQUEIDENTIFIER NULL,
    ALL_UserGuid UNIQUEIDENTIFIER NULL,
    ALL_WindowsAccount NVARCHAR(255) NULL,
    ALL_FLAG BIT NULL,
    ALL_Pos INT NULL
)
GO

-- Actions the server queues for the Outlook add-in: ActionType 1 create, 2 update, 3 delete
-- (ActionTypes), ItemType as in the ItemType enum.
CREATE TABLE dbo.ODB_Actions (
    ActionGuid UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    UserGuid UNIQUEIDENTIFIER NOT NULL,
    AppGuid UNIQUEIDENTIFIER NOT NULL,
    ActionType INT NOT NULL,
    ItemType INT NULL,
    ActionDate DATETIME NOT NULL
)
GO

-- Which client profile has carried out which action. No UserGuid column here: the user is that of
-- the action.
CREATE TABLE dbo.ODB_ActionsDone (
    ActionGuid UNIQUEIDENTIFIER NOT NULL,
    ProfileGuid UNIQUEIDENTIFIER NULL,
    ClientIPAddress NVARCHAR(50) NULL,
    ClientHostName NVARCHAR(255) NULL,
    DoneDate DATETIME NULL
)
GO

-------------------------------------------------------------------------------------------------
-- PrC tables (entity model of Garvilix.DBModelFramework)
-------------------------------------------------------------------------------------------------

CREATE SCHEMA PrC
GO

CREATE TABLE PrC.Projects (
    ProjectGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    ProjectName NVARCHAR(MAX) NULL,
    ProjectOwnerName NVARCHAR(MAX) NULL,
    ProjectOwnerWindowsAccount NVARCHAR(MAX) NULL,
    ProjectOwnerEmailAddress NVARCHAR(MAX) NULL,
    ProjectFileLocation NVARCHAR(MAX) NULL,
    ProjectNotes NVARCHAR(MAX) NULL,
    ProjectCustomFields NVARCHAR(MAX) NULL,
    ProjectInformation NVARCHAR(MAX) NULL,
    ProjectLastPublished DATETIME NOT NULL,
    ProjectLastPublishedBy NVARCHAR(MAX) NULL,
    Fields NVARCHAR(MAX) NULL,
    Start DATETIME NULL,
    Finish DATETIME NULL
)
GO

CREATE TABLE PrC.Resources (
    ResourceGUID UNIQUEIDENTIFIER NOT NULL,
    ProjectGUID UNIQUEIDENTIFIER NOT NULL,
    ResourceName NVARCHAR(MAX) NULL,
    ResourceEmailAddress NVARCHAR(MAX) NULL,
    ResourceWindowsAccount NVARCHAR(MAX) NULL,
    ResourceNotes NVARCHAR(MAX) NULL,
    ResourceCustomFields NVARCHAR(MAX) NULL,
    UserGUID UNIQUEIDENTIFIER NULL,
    Fields NVARCHAR(MAX) NULL,
    PRIMARY KEY (ResourceGUID, ProjectGUID)
)
GO

CREATE TABLE PrC.Tasks (
    TaskGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    ProjectGUID UNIQUEIDENTIFIER NOT NULL,
    TaskName NVARCHAR(MAX) NULL,
    TaskStartDate DATETIME NULL,
    TaskFinishDate DATETIME NULL,
    TaskDuration DECIMAL(18,4) NULL,
    TaskDeadlineDate DATETIME NULL,
    TaskIsMilestone BIT NULL,
    TaskIsMarked BIT NULL,
    TaskIsManuallyScheduled BIT NULL,
    TaskWork DECIMAL(18,4) NULL,
    TaskActualWork DECIMAL(18,4) NULL,
    TaskRemainingWork DECIMAL(18,4) NULL,
    TaskCreatedDate DATETIME NULL,
    TaskNotes NVARCHAR(MAX) NULL,
    TaskCustomFields NVARCHAR(MAX) NULL,
    TaskIsSummary BIT NULL,
    TaskId INT NULL,
    TaskOutlineLevel INT NULL,
    TaskSuccessors NVARCHAR(MAX) NULL,
    TaskPredecessors NVARCHAR(MAX) NULL,
    TaskCost DECIMAL(18,4) NULL,
    TaskActualCost DECIMAL(18,4) NULL,
    TaskPercentComplete INT NULL,
    Fields NVARCHAR(MAX) NULL,
    TaskEstimated BIT NULL,
    TaskPriority INT NULL,
    TaskActive BIT NULL,
    TaskIsPublished BIT NULL,
    TaskRemainingCost DECIMAL(18,4) NULL,
    TaskHyperlinkAddress NVARCHAR(MAX) NULL,
    TaskResourceNames NVARCHAR(MAX) NULL,
    WebAppDone BIT NOT NULL,
    WebAppDoneModifiedBy NVARCHAR(MAX) NULL,
    WebAppDoneModifiedTime DATETIME NULL
)
GO

CREATE TABLE PrC.Assignments (
    AssignmentGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    TaskGUID UNIQUEIDENTIFIER NOT NULL,
    ResourceGUID UNIQUEIDENTIFIER NOT NULL,
    AssignmentStartDate DATETIME NULL,
    AssignmentFinishDate DATETIME NULL,
    AssignmentWork DECIMAL(18,4) NULL,
    AssignmentActualWork DECIMAL(18,4) NULL,
    AssignmentRemainingWork DECIMAL(18,4) NULL,
    AssignmentNotes NVARCHAR(MAX) NULL,
    AssignmentCustomFields NVARCHAR(MAX) NULL,
    ProjectGUID UNIQUEIDENTIFIER NULL
)
GO

CREATE TABLE PrC.AssignmentTDs (
    AssignmentTDGUID UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    AssignmentGUID UNIQUEIDENTIFIER NOT NULL,
    AssignmentTDDate DATETIME NULL,
    AssignmentTDWorkValue DECIMAL(18,4) NULL,
    IsActual BIT NULL
)
GO

CREATE TABLE PrC.Statusing (
    StatusUpdateGuid UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    AboGuid UNIQUEIDENTIFIER NULL,
    AssignmentGuid UNIQUEIDENTIFIER NOT NULL,
    ProjectGuid UNIQUEIDENTIFIER NULL,
    TaskGuid UNIQUEIDENTIFIER NULL,
    ResourceGuid UNIQUEIDENTIFIER NULL,
    IsAppointment BIT NULL,
    TdDate DATETIME NOT NULL,
    WorkValue DECIMAL(18,4) NULL,
    IsActual BIT NULL,
    PercentWorkComplete DECIMAL(18,4) NULL,
    AppStart DATETIME2 NULL,
    AppEnd DATETIME2 NULL,
    Status SMALLINT NULL,
    SendDate DATETIME NULL,
    ProjectName NVARCHAR(MAX) NULL,
    TaskName NVARCHAR(MAX) NULL,
    ResourceName NVARCHAR(MAX) NULL,
    WorkValueOld DECIMAL(18,4) NULL,
    PercentWorkCompleteOld DECIMAL(18,4) NULL,
    CustomFields NVARCHAR(MAX) NULL,
    Type SMALLINT NOT NULL
)
GO

CREATE TABLE PrC.StatusingHistory (
    StatusUpdateGuid UNIQUEIDENTIFIER NOT NULL PRIMARY KEY,
    AboGuid UNIQUEIDENTIFIER NULL,
    AssignmentGuid UNIQUEIDENTIFIER NULL,
    ProjectGuid UNIQUEIDENTIFIER NULL,
    TaskGuid UNIQUEIDENTIFIER NULL,
    ResourceGuid UNIQUEIDENTIFIER NULL,
    IsAppointment BIT NULL,
    TdDate DATETIME NULL,
    WorkValue DECIMAL(18,4) NULL,
    IsActual BIT NULL,
    PercentWorkComplete DECIMAL(18,4) NULL,
    AppStart DATETIME2 NULL,
    AppEnd DATETIME2 NULL,
    Status SMALLINT NULL,
    SendDate DATETIME NULL,
    ProjectName NVARCHAR(MAX) NULL,
    TaskName NVARCHAR(MAX) NULL,
    ResourceName NVARCHAR(MAX) NULL,
    WorkValueOld DECIMAL(18,4) NULL,
    PercentWorkCompleteOld DECIMAL(18,4) NULL,
    StatusChangedDate DATETIME NULL,
    CustomFields NVARCHAR(MAX) NULL,
    Type SMALLINT NOT NULL
)
GO

CREATE TABLE PrC.Configuration (
    SettingKey NVARCHAR(450) NOT NULL PRIMARY KEY,
    SettingValue NVARCHAR(MAX) NULL
)
GO

-------------------------------------------------------------------------------------------------
-- Seed rows
-------------------------------------------------------------------------------------------------

-- Maintenance counts as due on the first cycle.
INSERT INTO dbo.Ini (IniID, MaintenanceLastRun, FastLaneLastCheck) VALUES (1, '2000-01-01', NULL)
GO

INSERT INTO dbo.SyncCycle (CurrentSyncCycle) VALUES (0)
GO

-- The fixed user whose settings are the template for new users. Its row sets SyncMode 0, as the
-- configuration tool's default profile does; the settings left NULL are filled with defaults
-- when read (SQL.UserSettingsValidate).
INSERT INTO dbo.Users (UserGUID, Username, ADGUID, WindowsAccount, RESUID)
    VALUES ('69DD6757-30DC-4955-8BA4-2D649B814BEA', N'Everyone', N'', N'NT Authority\Everyone', NULL)
GO

INSERT INTO dbo.UserClientSettings (UserGUID, WindowsAccount, SyncMode)
    VALUES ('69DD6757-30DC-4955-8BA4-2D649B814BEA', N'NT Authority\Everyone', 0)
GO

-------------------------------------------------------------------------------------------------
-- Stored procedures
-------------------------------------------------------------------------------------------------

-- The schema build the server requires (SQL.CheckDbVersion).
CREATE PROCEDURE dbo.all_GetDBBuild
AS
BEGIN
    SELECT N'15' AS DBBuild
END
GO

-- The version of this database as shown to clients.
CREATE PROCEDURE dbo.all_GetHDBVersion
AS
BEGIN
    SELECT N'15' AS HDBVersion
END
GO

-- Takes the next sync-cycle number and returns it.
CREATE PROCEDURE dbo.all_IncrSyncCycle
AS
BEGIN
    UPDATE dbo.SyncCycle SET CurrentSyncCycle = CurrentSyncCycle + 1
    SELECT CurrentSyncCycle FROM dbo.SyncCycle
END
GO

-- Daily housekeeping: removes rows that no user, abo or action refers to any more.
CREATE PROCEDURE dbo.all_maintenance
AS
BEGIN
    DELETE FROM dbo.UserClientSettings WHERE UserGUID NOT IN (SELECT UserGUID FROM dbo.Users)
    DELETE FROM dbo.Mappings WHERE UserGUID NOT IN (SELECT UserGUID FROM dbo.Users)
    DELETE FROM dbo.Abos WHERE UserGUID NOT IN (SELECT UserGUID FROM dbo.Users)
    DELETE FROM dbo.Apps WHERE ALL_UserGuid NOT IN (SELECT UserGUID FROM dbo.Users)
    DELETE FROM dbo.AbosSPs WHERE AboGuid NOT IN (SELECT AboGUID FROM dbo.Abos)
        AND AppGuid NOT IN (SELECT APP_GUID FROM dbo.Apps)
    DELETE FROM dbo.ODB_Apps WHERE ALL_UserGuid NOT IN (SELECT UserGUID FROM dbo.Users)
    DELETE FROM dbo.ODB_Actions WHERE UserGuid NOT IN (SELECT UserGUID FROM dbo.Users)
    DELETE FROM dbo.ODB_ActionsDone WHERE ActionGuid NOT IN (SELECT ActionGuid FROM dbo.ODB_Actions)
END
GO

CREATE PROCEDURE dbo.all_GetUserGUID
    @windowsAccount NVARCHAR(255)
AS
BEGIN
    SELECT UserGUID FROM dbo.Users WHERE WindowsAccount = @windowsAccount
END
GO

CREATE PROCEDURE dbo.all_GetUserSettings
    @userguid UNIQUEIDENTIFIER
AS
BEGIN
    SELECT * FROM dbo.UserClientSettings WHERE UserGUID = @userguid
END
GO

-- Subscribes a task for a user and returns the AboGUID (one row). An abo of the user for the same
-- task and assignment is not added twice: its AboGUID is returned.
CREATE PROCEDURE dbo.all_insertAbo
    @UserGUID UNIQUEIDENTIFIER,
    @WassnId INT,
    @PROJ_ID INT,
    @TASK_UID INT,
    @ASSN_UID INT,
    @TaskName NVARCHAR(150),
    @ProjectName NVARCHAR(255),
    @ResourceName NVARCHAR(MAX),
    @StartDate DATETIME,
    @EndDate DATETIME,
    @AutoLinkUserGuid UNIQUEIDENTIFIER = NULL
AS
BEGIN
    DECLARE @AboGUID UNIQUEIDENTIFIER
    SET @AboGUID = (SELECT TOP 1 AboGUID FROM dbo.Abos
        WHERE UserGUID = @UserGUID AND PROJ_ID = @PROJ_ID AND TASK_UID = @TASK_UID AND ASSN_UID = @ASSN_UID)
    IF @AboGUID IS NULL
    BEGIN
        SET @AboGUID = NEWID()
        INSERT INTO dbo.Abos (AboGUID, UserGUID, WassnId, PROJ_ID, TASK_UID, ASSN_UID, TaskName, ProjectName,
                ResourceName, StartDate, EndDate, SubscribedOn, AutoLinkUserGuid, ManualUnlinked, UpdateNeeded,
                IgnoreUpdate)
            VALUES (@AboGUID, @UserGUID, @WassnId, @PROJ_ID, @TASK_UID, @ASSN_UID, @TaskName, @ProjectName,
                @ResourceName, @StartDate, @EndDate, GETDATE(), @AutoLinkUserGuid, 0, 0, 0)
    END
    SELECT @AboGUID AS AboGUID
END
GO

CREATE PROCEDURE dbo.all_GetAbosByWindowsAccountInfo
    @windowsAccount NVARCHAR(255)
AS
BEGIN
    SELECT Abos.* FROM dbo.Abos INNER JOIN dbo.Users ON Abos.UserGUID = Users.UserGUID
        WHERE Users.WindowsAccount = @windowsAccount
        ORDER BY Abos.StartDate
END
GO

-- The user's abo of a project task (newest first if there are several).
CREATE PROCEDURE dbo.all_GetAboGuid
    @PROJ_ID INT,
    @TASK_UID INT,
    @UserGUID UNIQUEIDENTIFIER
AS
BEGIN
    SELECT TOP 1 AboGUID FROM dbo.Abos
        WHERE PROJ_ID = @PROJ_ID AND TASK_UID = @TASK_UID AND UserGUID = @UserGUID
        ORDER BY SubscribedOn DESC
END
GO

-- Cancels a subscription: deletes the abo, whether the user unlinked it by hand (@ManualUnlinked 1)
-- or the server did; the next sync cycle then removes its items. Returns (as the one value of the
-- result and as return value) 0 cancelled, 2 no such abo, 3 the delete failed.
CREATE PROCEDURE dbo.all_CancelSubscription_by_AboGuid
    @AboGuid UNIQUEIDENTIFIER,
    @ManualUnlinked BIT
AS
BEGIN
    IF NOT EXISTS (SELECT AboGUID FROM dbo.Abos WHERE AboGUID = @AboGuid)
    BEGIN
        SELECT 2 AS Result
        RETURN 2
    END
    DELETE FROM dbo.Abos WHERE AboGUID = @AboGuid
    IF EXISTS (SELECT AboGUID FROM dbo.Abos WHERE AboGUID = @AboGuid)
    BEGIN
        SELECT 3 AS Result
        RETURN 3
    END
    SELECT 0 AS Result
    RETURN 0
END
GO

-- Cancels the subscription of one item (found through Apps or Mappings). An item that is one of
-- several split parts of its abo is not cancelled alone: 1. Otherwise as by AboGuid.
CREATE PROCEDURE dbo.all_CancelSubscription_by_AppGuid
    @AppGuid UNIQUEIDENTIFIER,
    @ManualUnlinked BIT
AS
BEGIN
    DECLARE @AboGuid UNIQUEIDENTIFIER
    SET @AboGuid = (SELECT ALL_ABOGUID FROM dbo.Apps WHERE APP_GUID = @AppGuid)
    IF @AboGuid IS NULL
        SET @AboGuid = (SELECT AboGUID FROM dbo.Mappings WHERE AppGUID = @AppGuid)
    IF @AboGuid IS NULL OR NOT EXISTS (SELECT AboGUID FROM dbo.Abos WHERE AboGUID = @AboGuid)
    BEGIN
        SELECT 2 AS Result
        RETURN 2
    END
    IF (SELECT COUNT(*) FROM dbo.AbosSPs WHERE AboGuid = @AboGuid) > 1
    BEGIN
        SELECT 1 AS Result
        RETURN 1
    END
    DELETE FROM dbo.Abos WHERE AboGUID = @AboGuid
    IF EXISTS (SELECT AboGUID FROM dbo.Abos WHERE AboGUID = @AboGuid)
    BEGIN
        SELECT 3 AS Result
        RETURN 3
    END
    SELECT 0 AS Result
    RETURN 0
END
GO

CREATE PROCEDURE dbo.all_GetAllAbosSpsForAboGuid
    @AboGuid UNIQUEIDENTIFIER
AS
BEGIN
    SELECT * FROM dbo.AbosSPs WHERE AboGuid = @AboGuid ORDER BY Pos
END
GO

CREATE PROCEDURE dbo.all_GetAppByGUID
    @guid UNIQUEIDENTIFIER
AS
BEGIN
    SELECT * FROM dbo.Apps WHERE APP_GUID = @guid
END
GO

CREATE PROCEDURE dbo.all_ReadAppsByUserGuid
    @UserGuid UNIQUEIDENTIFIER
AS
BEGIN
    SELECT * FROM dbo.Apps WHERE ALL_UserGuid = @UserGuid
END
GO

-- The Outlook-client items of an account.
CREATE PROCEDURE dbo.odb_GetAppsByWindowsAccount
    @WindowsAccount NVARCHAR(255)
AS
BEGIN
    SELECT * FROM dbo.ODB_Apps WHERE ALL_WindowsAccount = @WindowsAccount ORDER BY APP_START
END
GO

-- Queues an action for the Outlook add-in of a user.
CREATE PROCEDURE dbo.odb_InsertAction
    @UserGuid UNIQUEIDENTIFIER,
    @AppGuid UNIQUEIDENTIFIER,
    @ActionType INT,
    @ItemType INT
AS
BEGIN
    INSERT INTO dbo.ODB_Actions (ActionGuid, UserGuid, AppGuid, ActionType, ItemType, ActionDate)
        VALUES (NEWID(), @UserGuid, @AppGuid, @ActionType, @ItemType, GETDATE())
END
GO

-- The actions of an account that this client profile has not carried out yet, oldest first.
CREATE PROCEDURE dbo.odb_GetOpenActions
    @WindowsAccount NVARCHAR(255),
    @ProfileGuid UNIQUEIDENTIFIER
AS
BEGIN
    SELECT ODB_Actions.ActionGuid, ODB_Actions.UserGuid, ODB_Actions.AppGuid, ODB_Actions.ActionType,
            ODB_Actions.ItemType, ODB_Actions.ActionDate
        FROM dbo.ODB_Actions INNER JOIN dbo.Users ON ODB_Actions.UserGuid = Users.UserGUID
        WHERE Users.WindowsAccount = @WindowsAccount
            AND NOT EXISTS (SELECT ActionGuid FROM dbo.ODB_ActionsDone
                WHERE ODB_ActionsDone.ActionGuid = ODB_Actions.ActionGuid AND ODB_ActionsDone.ProfileGuid = @ProfileGuid)
        ORDER BY ODB_Actions.ActionDate
END
GO

-- Records that a client profile has carried out an action (once per profile).
CREATE PROCEDURE dbo.odb_SetActionDone
    @ActionGuid UNIQUEIDENTIFIER,
    @ProfileGuid UNIQUEIDENTIFIER,
    @ClientIPAddress NVARCHAR(50) = NULL,
    @ClientHostName NVARCHAR(255) = NULL
AS
BEGIN
    IF NOT EXISTS (SELECT ActionGuid FROM dbo.ODB_ActionsDone WHERE ActionGuid = @ActionGuid AND ProfileGuid = @ProfileGuid)
        INSERT INTO dbo.ODB_ActionsDone (ActionGuid, ProfileGuid, ClientIPAddress, ClientHostName, DoneDate)
            VALUES (@ActionGuid, @ProfileGuid, @ClientIPAddress, @ClientHostName, GETDATE())
END
GO

-- Azure only (HSC.ProcessPrCQueues). The PrC model holds no queue tables: publishing and status
-- updates are written directly by the PrC plug-in, so there is nothing left to process here.
CREATE PROCEDURE PrC.ProcessPublishQueue
AS
BEGIN
    RETURN 0
END
GO

CREATE PROCEDURE PrC.ProcessStatusingQueue
AS
BEGIN
    RETURN 0
END
GO
