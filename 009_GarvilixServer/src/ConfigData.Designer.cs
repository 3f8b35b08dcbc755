namespace Garvilix.Server {
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class ConfigData : global::System.Data.DataSet {
        public partial class ConfigDataTable : global::System.Data.TypedTableBase<ConfigRow> {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn ActiveDirectoryServerMappingsColumn {
                get {
                    return this.columnActiveDirectoryServerMappings;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn PrCESCTaskStartFinishModificationEnabledColumn {
                get {
                    return this.columnPrCESCTaskStartFinishModificationEnabled;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn ExchangePagingSleepThresholdColumn {
                get {
                    return this.columnExchangePagingSleepThreshold;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn OAuthWebApiUriColumn {
                get {
                    return this.columnOAuthWebApiUri;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn OAuthWebApiTenantUidColumn {
                get {
                    return this.columnOAuthWebApiTenantUid;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn OAuthWebApiClientUidColumn {
                get {
                    return this.columnOAuthWebApiClientUid;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn OAuthWebApiClientSecretColumn {
                get {
                    return this.columnOAuthWebApiClientSecret;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn GraphPermissionModeColumn {
                get {
                    return this.columnGraphPermissionMode;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn ExchangePagingSleepTimeColumn {
                get {
                    return this.columnExchangePagingSleepTime;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn AzureApplicationClientIDColumn {
                get {
                    return this.columnAzureApplicationClientID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn AzureApplicationClientIDTaskSyncColumn {
                get {
                    return this.columnAzureApplicationClientIDTaskSync;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn ValidationErrorsRepeatEmailSendDaysColumn {
                get {
                    return this.columnValidationErrorsRepeatEmailSendDays;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn ConfigVersionColumn {
                get {
                    return this.columnConfigVersion;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn UseTlsForActiveDirectoryAccessColumn {
                get {
                    return this.columnUseTlsForActiveDirectoryAccess;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public global::System.Data.DataColumn ReminderMinutesBeforeStartColumn {
                get {
                    return this.columnReminderMinutesBeforeStart;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public ConfigRow this[int index] {
                get {
                    return ((ConfigRow)(this.Rows[index]));
                }
            }
            
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public event ConfigRowChangeEventHandler ConfigRowChanging;
            
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public event ConfigRowChangeEventHandler ConfigRowChanged;
            
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public event ConfigRowChangeEventHandler ConfigRowDeleting;
            
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public event ConfigRowChangeEventHandler ConfigRowDeleted;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public void AddConfigRow(ConfigRow row) {
                this.Rows.Add(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public ConfigRow AddConfigRow(string ConnectionStringProjectServerDB, string ConnectionStringGarvilixServerDB, string AppPath, string ActiveDirectoryDomainController, string ExchangeUsername, string ExchangePassword, string ExchangeAuthenticationType, string ExchangeFrontendServerUrl, string ExchangeInterface, bool ExchangeDetect2007SP1Bug, string ExchangeDeleteMode, string ExchangeUsernameAlternative, string ExchangePasswordAlternative, string ExchangeFrontendServerUrlAlternative, long ExchangeAutodiscoverTimeoutInSeconds, string ToAddress, string FromAddress, string SmtpServer, long ProjectServerComponent, bool ClaimsBasedAuthenticationEnabled, string PwaUrl, string PwaExtranetUrl, string PwaSiteGuid, string SspUrl, string PwaUsername, string PwaPassword, string ProjectViewerUrl, string ProjectViewerUrlSuffix, string ESCPermissionRequestUrl, string ESCPermissionRequestEmailSubject, string ESCPermissionRequestFormUrl, long Timer, long GarvilixIntervallSec, bool Transaction, string WindowsAccount, System.DateTime StartDate, System.DateTime EndDate, bool SplitAssign, bool SplitAbos, int BusyStatusAssign, int BusyStatusAbos, bool ReadAssignments, int LogLevel, long QueueTimeSeconds, int BusyStatusAssignSplitted, int BusyStatusAssignUnSplitted, int BusyStatusAboSplitted, int BusyStatusAboUnSplitted, bool DiagnosticLoggingEnabled, int DiagnosticLoggingNumberOfHoursToStoreLogFiles, bool WriteBack, int WriteBackMode, bool AutoUpdateEnabled, bool AutoUpdateOnActionEnabled, int UpdateMode, string UpdateCategory, bool IgnoreUpdates, string IgnoreUpdatesField, bool SyncEnabled, int SyncMode, int SyncWorkType, bool SyncHoursEnabled, string SyncHoursOfDay, int BottomUpPlanningMode, int BottomUpPlanningLimitDays, int MyTaskMode, bool SplitStartOnTaskStart, int SplitStartOnTaskStartMode, long SplitStartOffsetInHours, long SplitDurationInMinutes, bool SplitDurationUnlimited, long SplitBreakInMinutes, bool SplitRemovalForNightShift, bool SplitMyTasksAsAllDayEvents, bool SplitMyTasksAsADEOnly8hOrLonger, long SubjectProjNameStart, long SubjectProjNameLength, bool SubjectProjNameAfterTaskName, bool AddTimesheetLinkToNotesField, string BodyLayoutFor, int CategoryColor, string Category, bool CategoryUpdateMasterList, bool ErrorReporting, bool SyncSummarySendOnError, int SyncSummarySendErrorAfterNumberOfSyncs, bool LogSensitiveData, bool ServerIsReadOnly, bool DiffGramHistoryEnabled, bool AutoLinkAllAssignments, bool AutoLinkAllAssignmentsWithFilter, bool AutoLinkAllAssignmentsWithFilterInvert, string AutoLinkFilterProjNameLike, string AutoLinkFilterDeactivatedForUsers, bool DisableClients, int DisableClientsOnlyVersionAndBelow, bool SendUpdateForAllTasks, bool SendUpdateForAllUsers, bool ReminderSet, bool UserNotificationsEnabled, bool UserNotificationsSendOnSync, System.DateTime UserNotificationsSendTime, int UserNotificationsSubjectLength, bool UserManagementEnabled, string UserManagementNewUserFilter, string UserManagementEmailFilter, bool UserManagementClientUserCreationEnabled, bool SyncTestUserOnly, string TestUserWindowsAccount, bool DoNotSyncTestUser, bool AbsenceTaskSendOnly, string AbsenceFilterProjNameLike, bool AbsenceSafetySwitchEnabled, string AbsenceSafetySwitchFilter, bool AbsenceSafetyWarningEnabled, bool FastLaneEnabled, bool SyncWindowEnabled, int SyncWindowDoNotSyncItemsOlderThanDays, bool CleanupEnabled, int AuthenticationProvider, int ThreadingTDReaders, int CommandTimeout, int MultipleClientsPerUserHandling, bool ManageItemTypeChangeEnabled, bool ActiveDirectoryServerMappingEnabled, string ActiveDirectoryServerMappings, bool PrCESCTaskStartFinishModificationEnabled, int ExchangePagingSleepThreshold, string OAuthWebApiUri, string OAuthWebApiTenantUid, string OAuthWebApiClientUid, string OAuthWebApiClientSecret, string GraphPermissionMode, int ExchangePagingSleepTime, string AzureApplicationClientID, string AzureApplicationClientIDTaskSync, int ValidationErrorsRepeatEmailSendDays, int ConfigVersion, bool UseTlsForActiveDirectoryAccess, uint ReminderMinutesBeforeStart) {
                ConfigRow rowConfigRow = ((ConfigRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        ConnectionStringProjectServerDB,
                        ConnectionStringGarvilixServerDB,
                        AppPath,
                        ActiveDirectoryDomainController,
                        ExchangeUsername,
                        ExchangePassword,
                        ExchangeAuthenticationType,
                        ExchangeFrontendServerUrl,
                        ExchangeInterface,
                        ExchangeDetect2007SP1Bug,
                        ExchangeDeleteMode,
                        ExchangeUsernameAlternative,
                        ExchangePasswordAlternative,
                        ExchangeFrontendServerUrlAlternative,
                        ExchangeAutodiscoverTimeoutInSeconds,
                        ToAddress,
                        FromAddress,
                        SmtpServer,
                        ProjectServerComponent,
                        ClaimsBasedAuthenticationEnabled,
                        PwaUrl,
                        PwaExtranetUrl,
                        PwaSiteGuid,
                        SspUrl,
                        PwaUsername,
                        PwaPassword,
                        ProjectViewerUrl,
                        ProjectViewerUrlSuffix,
                        ESCPermissionRequestUrl,
                        ESCPermissionRequestEmailSubject,
                        ESCPermissionRequestFormUrl,
                        Timer,
                        GarvilixIntervallSec,
                        Transaction,
                        WindowsAccount,
                        StartDate,
                        EndDate,
                        SplitAssign,
                        SplitAbos,
                        BusyStatusAssign,
                        BusyStatusAbos,
                        ReadAssignments,
                        LogLevel,
                        QueueTimeSeconds,
                        BusyStatusAssignSplitted,
                        BusyStatusAssignUnSplitted,
                        BusyStatusAboSplitted,
                        BusyStatusAboUnSplitted,
                        DiagnosticLoggingEnabled,
                        DiagnosticLoggingNumberOfHoursToStoreLogFiles,
                        WriteBack,
                        WriteBackMode,
                        AutoUpdateEnabled,
                        AutoUpdateOnActionEnabled,
                        UpdateMode,
                        UpdateCategory,
                        IgnoreUpdates,
                        IgnoreUpdatesField,
                        SyncEnabled,
                        SyncMode,
                        SyncWorkType,
                        SyncHoursEnabled,
                        SyncHoursOfDay,
                        BottomUpPlanningMode,
                        BottomUpPlanningLimitDays,
                        MyTaskMode,
                        SplitStartOnTaskStart,
                        SplitStartOnTaskStartMode,
                        SplitStartOffsetInHours,
                        SplitDurationInMinutes,
                        SplitDurationUnlimited,
                        SplitBreakInMinutes,
                        SplitRemovalForNightShift,
                        SplitMyTasksAsAllDayEvents,
                        SplitMyTasksAsADEOnly8hOrLonger,
                        SubjectProjNameStart,
                        SubjectProjNameLength,
                        SubjectProjNameAfterTaskName,
                        AddTimesheetLinkToNotesField,
                        BodyLayoutFor,
                        CategoryColor,
                        Category,
                        CategoryUpdateMasterList,
                        ErrorReporting,
                        SyncSummarySendOnError,
                        SyncSummarySendErrorAfterNumberOfSyncs,
                        LogSensitiveData,
                        ServerIsReadOnly,
                        DiffGramHistoryEnabled,
                        AutoLinkAllAssignments,
                        AutoLinkAllAssignmentsWithFilter,
                        AutoLinkAllAssignmentsWithFilterInvert,
                        AutoLinkFilterProjNameLike,
                        AutoLinkFilterDeactivatedForUsers,
                        DisableClients,
                        DisableClientsOnlyVersionAndBelow,
                        SendUpdateForAllTasks,
                        SendUpdateForAllUsers,
                        ReminderSet,
                        UserNotificationsEnabled,
                        UserNotificationsSendOnSync,
                        UserNotificationsSendTime,
                        UserNotificationsSubjectLength,
                        UserManagementEnabled,
                        UserManagementNewUserFilter,
                        UserManagementEmailFilter,
                        UserManagementClientUserCreationEnabled,
                        SyncTestUserOnly,
                        TestUserWindowsAccount,
                        DoNotSyncTestUser,
                        AbsenceTaskSendOnly,
                        AbsenceFilterProjNameLike,
                        AbsenceSafetySwitchEnabled,
                        AbsenceSafetySwitchFilter,
                        AbsenceSafetyWarningEnabled,
                        FastLaneEnabled,
                        SyncWindowEnabled,
                        SyncWindowDoNotSyncItemsOlderThanDays,
                        CleanupEnabled,
                        AuthenticationProvider,
                        ThreadingTDReaders,
                        CommandTimeout,
                        MultipleClientsPerUserHandling,
                        ManageItemTypeChangeEnabled,
                        ActiveDirectoryServerMappingEnabled,
                        ActiveDirectoryServerMappings,
                        PrCESCTaskStartFinishModificationEnabled,
                        ExchangePagingSleepThreshold,
                        OAuthWebApiUri,
                        OAuthWebApiTenantUid,
                        OAuthWebApiClientUid,
                        OAuthWebApiClientSecret,
                        GraphPermissionMode,
                        ExchangePagingSleepTime,
                        AzureApplicationClientID,
                        AzureApplicationClientIDTaskSync,
                        ValidationErrorsRepeatEmailSendDays,
                        ConfigVersion,
                        UseTlsForActiveDirectoryAccess,
                        ReminderMinutesBeforeStart};
                rowConfigRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowConfigRow);
                return rowConfigRow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            public override global::System.Data.DataTable Clone() {
                ConfigDataTable cln = ((ConfigDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            protected override global::System.Data.DataTable CreateInstance() {
                return new ConfigDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")]
            internal void InitVars() {
                this.columnConnectionStringProjectServerDB = base.Columns["ConnectionStringProjectServerDB"];
                this.columnConnectionStringGarvilixServerDB = base.Columns["ConnectionStringGarvilixServerDB"];
                this.columnAppPath = base.Columns["AppPath"];
                this.columnActiveDirectoryDomainController = base.Columns["ActiveDirectoryDomainController"];
                this.columnExchangeUsername = base.Columns["ExchangeUsername"];
                this.columnExchangePassword = base.Columns["ExchangePassword"];
                this.columnExchangeAuthenticationType = base.Columns["ExchangeAuthenticationType"];
                this.columnExchangeFrontendServerUrl = base.Columns["ExchangeFrontendServerUrl"];
                this.columnExchangeInterface = base.Columns["ExchangeInterface"];
                this.columnExchangeDetect2007SP1Bug = base.Columns["ExchangeDetect2007SP1Bug"];
                this.columnExchangeDeleteMode = base.Columns["ExchangeDeleteMode"];
                this.columnExchangeUsernameAlternative = base.Columns["ExchangeUsernameAlternative"];
                this.columnExchangePasswordAlternative = base.Columns["ExchangePasswordAlternative"];
                this.columnExchangeFrontendServerUrlAlternative = base.Columns["ExchangeFrontendServerUrlAlternative"];
                this.columnExchangeAutodiscoverTimeoutInSeconds = base.Columns["ExchangeAutodiscoverTimeoutInSeconds"];
                this.columnToAddress = base.Columns["ToAddress"];
                this.columnFromAddress = base.Columns["FromAddress"];
                this.columnSmtpServer = base.Columns["SmtpServer"];
                this.columnProjectServerComponent = base.Columns["ProjectServerComponent"];
                this.columnClaimsBasedAuthenticationEnabled = base.Columns["ClaimsBasedAuthenticationEnabled"];
                this.columnPwaUrl = base.Columns["PwaUrl"];
                this.columnPwaExtranetUrl = base.Columns["PwaExtranetUrl"];
                this.columnPwaSiteGuid = base.Columns["PwaSiteGuid"];
                this.columnSspUrl = base.Columns["SspUrl"];
                this.columnPwaUsername = base.Columns["PwaUsername"];
                this.columnPwaPassword = base.Columns["PwaPassword"];
                this.columnProjectViewerUrl = base.Columns["ProjectViewerUrl"];
                this.columnProjectViewerUrlSuffix = base.Columns["ProjectViewerUrlSuffix"];
                this.columnESCPermissionRequestUrl = base.Columns["ESCPermissionRequestUrl"];
                this.columnESCPermissionRequestEmailSubject = base.Columns["ESCPermissionRequestEmailSubject"];
                this.columnESCPermissionRequestFormUrl = base.Columns["ESCPermissionRequestFormUrl"];
                this.columnTimer = base.Columns["Timer"];
                this.columnGarvilixIntervallSec = base.Columns["GarvilixIntervallSec"];
                this.columnTransaction = base.Columns["Transaction"];
                this.columnWindowsAccount = base.Columns["WindowsAccount"];
                this.columnStartDate = base.Columns["StartDate"];
                this.columnEndDate = base.Columns["EndDate"];
                this.columnSplitAssign = base.Columns["SplitAssign"];
                this.columnSplitAbos = base.Columns["SplitAbos"];
                this.columnBusyStatusAssign = base.Columns["BusyStatusAssign"];
                this.columnBusyStatusAbos = base.Columns["BusyStatusAbos"];
                this.columnReadAssignments = base.Columns["ReadAssignments"];
                this.columnLogLevel = base.Columns["LogLevel"];
                this.columnQueueTimeSeconds = base.Columns["QueueTimeSeconds"];
                this.columnBusyStatusAssignSplitted = base.Columns["BusyStatusAssignSplitted"];
                this.columnBusyStatusAssignUnSplitted = base.Columns["BusyStatusAssignUnSplitted"];
                this.columnBusyStatusAboSplitted = base.Columns["BusyStatusAboSplitted"];
                this.columnBusyStatusAboUnSplitted = base.Columns["BusyStatusAboUnSplitted"];
                this.columnDiagnosticLoggingEnabled = base.Columns["DiagnosticLoggingEnabled"];
                this.columnDiagnosticLoggingNumberOfHoursToStoreLogFiles = base.Columns["DiagnosticLoggingNumberOfHoursToStoreLogFiles"];
                this.columnWriteBack = base.Columns["WriteBack"];
                this.columnWriteBackMode = base.Columns["WriteBackMode"];
                this.columnAutoUpdateEnabled = base.Columns["AutoUpdateEnabled"];
                this.columnAutoUpdateOnActionEnabled = base.Columns["AutoUpdateOnActionEnabled"];
                this.columnUpdateMode = base.Columns["UpdateMode"];
                this.columnUpdateCategory = base.Columns["UpdateCategory"];
                this.columnIgnoreUpdates = base.Columns["IgnoreUpdates"];
                this.columnIgnoreUpdatesField = base.Columns["IgnoreUpdatesField"];
                this.columnSyncEnabled = base.Columns["SyncEnabled"];
                this.columnSyncMode = base.Columns["SyncMode"];
                this.columnSyncWorkType = base.Columns["SyncWorkType"];
                this.columnSyncHoursEnabled = base.Columns["SyncHoursEnabled"];
                this.columnSyncHoursOfDay = base.Columns["SyncHoursOfDay"];
                this.columnBottomUpPlanningMode = base.Columns["BottomUpPlanningMode"];
                this.columnBottomUpPlanningLimitDays = base.Columns["BottomUpPlanningLimitDays"];
                this.columnMyTaskMode = base.Columns["MyTaskMode"];
                this.columnSplitStartOnTaskStart = base.Columns["SplitStartOnTaskStart"];
                this.columnSplitStartOnTaskStartMode = base.Columns["SplitStartOnTaskStartMode"];
                this.columnSplitStartOffsetInHours = base.Columns["SplitStartOffsetInHours"];
                this.columnSplitDurationInMinutes = base.Columns["SplitDurationInMinutes"];
                this.columnSplitDurationUnlimited = base.Columns["SplitDurationUnlimited"];
                this.columnSplitBreakInMinutes = base.Columns["SplitBreakInMinutes"];
                this.columnSplitRemovalForNightShift = base.Columns["SplitRemovalForNightShift"];
                this.columnSplitMyTasksAsAllDayEvents = base.Columns["SplitMyTasksAsAllDayEvents"];
                this.columnSplitMyTasksAsADEOnly8hOrLonger = base.Columns["SplitMyTasksAsADEOnly8hOrLonger"];
                this.columnSubjectProjNameStart = base.Columns["SubjectProjNameStart"];
                this.columnSubjectProjNameLength = base.Columns["SubjectProjNameLength"];
                this.columnSubjectProjNameAfterTaskName = base.Columns["SubjectProjNameAfterTaskName"];
                this.columnAddTimesheetLinkToNotesField = base.Columns["AddTimesheetLinkToNotesField"];
                this.columnBodyLayoutFor = base.Columns["BodyLayoutFor"];
                this.columnCategoryColor = base.Columns["CategoryColor"];
                this.columnCategory = base.Columns["Category"];
                this.columnCategoryUpdateMasterList = base.Columns["CategoryUpdateMasterList"];
                this.columnErrorReporting = base.Columns["ErrorReporting"];
                this.columnSyncSummarySendOnError = base.Columns["SyncSummarySendOnError"];
                this.columnSyncSummarySendErrorAfterNumberOfSyncs = base.Columns["SyncSummarySendErrorAfterNumberOfSyncs"];
                this.columnLogSensitiveData = base.Columns["LogSensitiveData"];
                this.columnServerIsReadOnly = base.Columns["ServerIsReadOnly"];
                this.columnDiffGramHistoryEnabled = base.Columns["DiffGramHistoryEnabled"];
                this.columnAutoLinkAllAssignments = base.Columns["AutoLinkAllAssignments"];
                this.columnAutoLinkAllAssignmentsWithFilter = base.Columns["AutoLinkAllAssignmentsWithFilter"];
                this.columnAutoLinkAllAssignmentsWithFilterInvert = base.Columns["AutoLinkAllAssignmentsWithFilterInvert"];
                this.columnAutoLinkFilterProjNameLike = base.Columns["AutoLinkFilterProjNameLike"];
                this.columnAutoLinkFilterDeactivatedForUsers = base.Columns["AutoLinkFilterDeactivatedForUsers"];
                this.columnDisableClients = base.Columns["DisableClients"];
                this.columnDisableClientsOnlyVersionAndBelow = base.Columns["DisableClientsOnlyVersionAndBelow"];
                this.columnSendUpdateForAllTasks = base.Columns["SendUpdateForAllTasks"];
                this.columnSendUpdateForAllUsers = base.Columns["SendUpdateForAllUsers"];
                this.columnReminderSet = base.Columns["ReminderSet"];
                this.columnUserNotificationsEnabled = base.Columns["UserNotificationsEnabled"];
                this.columnUserNotificationsSendOnSync = base.Columns["UserNotificationsSendOnSync"];
                this.columnUserNotificationsSendTime = base.Columns["UserNotificationsSendTime"];
                this.columnUserNotificationsSubjectLength = base.Columns["UserNotificationsSubjectLength"];
                this.columnUserManagementEnabled = base.Columns["UserManagementEnabled"];
                this.columnUserManagementNewUserFilter = base.Columns["UserManagementNewUserFilter"];
                this.columnUserManagementEmailFilter = base.Columns["UserManagementEmailFilter"];
                this.columnUserManagementClientUserCreationEnabled = base.Columns["UserManagementClientUserCreationEnabled"];
                this.columnSyncTestUserOnly = base.Columns["SyncTestUserOnly"];
                this.columnTestUserWindowsAccount = base.Columns["TestUserWindowsAccount"];
                this.columnDoNotSyncTestUser = base.Columns["DoNotSyncTestUser"];
                this.columnAbsenceTaskSendOnly = base.Columns["AbsenceTaskSendOnly"];
                this.columnAbsenceFilterProjNameLike = base.Columns["AbsenceFilterProjNameLike"];
                this.columnAbsenceSafetySwitchEnabled = base.Columns["AbsenceSafetySwitchEnabled"];
                this.columnAbsenceSafetySwitchFilter = base.Columns["AbsenceSafetySwitchFilter"];
                this.columnAbsenceSafetyWarningEnabled = base.Columns["AbsenceSafetyWarningEnabled"];
                this.columnFastLaneEnabled = base.Columns["FastLaneEnabled"];
                this.columnSyncWindowEnabled = base.Columns["SyncWindowEnabled"];
                this.columnSyncWindowDoNotSyncItemsOlderThanDays = base.Columns["SyncWindowDoNotSyncItemsOlderThanDays"];
                this.columnCleanupEnabled = base.Columns["CleanupEnabled"];
                this.columnAuthenticationProvider = base.Columns["AuthenticationProvider"];
                this.columnThreadingTDReaders = base.Columns["ThreadingTDReaders"];
                this.columnCommandTimeout = base.Columns["CommandTimeout"];
                this.columnMultipleClientsPerUserHandling = base.Columns["MultipleClientsPerUserHandling"];
                this.columnManageItemTypeChangeEnabled = base.Columns["ManageItemTypeChangeEnabled"];
                this.columnActiveDirectoryServerMappingEnabled = base.Columns["ActiveDirectoryServerMappingEnabled"];
                this.columnActiveDirectoryServerMappings = base.Columns["ActiveDirectoryServerMappings"];
                this.columnPrCESCTaskStartFinishModificationEnabled = base.Columns["PrCESCTaskStartFinishModificationEnabled"];
                this.columnExchangePagingSleepThreshold = base.Columns["ExchangePagingSleepThreshold"];
                this.columnOAuthWebApiUri = base.Columns["OAuthWebApiUri"];
                this.columnOAuthWebApiTenantUid = base.Columns["OAuthWebApiTenantUid"];
                this.columnOAuthWebApiClientUid = base.Columns["OAuthWebApiClientUid"];
                this.columnOAuthWebApiClientSecret = base.Columns["OAuthWebApiClientSecret"];
                this.columnGraphPermissionMode = base.Columns["GraphPermissionMode"];
                this.columnExchangePagingSleepTime = base.Columns["ExchangePagingSleepTime"];
                this.columnAzureApplicationClientID = base.Columns["AzureApplicationClientID"];
                this.columnAzureApplicationClientIDTaskSync = base.Columns["AzureApplicationClientIDTaskSync"];
                this.columnValidationErrorsRepeatEmailSendDays = base.Columns["ValidationErrorsRepeatEmailSendDays"];
                this.columnConfigVersion = base.Columns["ConfigVersion"];
                this.columnUseTlsForActiveDirectoryAccess = base.Columns["UseTlsForActiveDirectoryAccess"];
                this.columnReminderMinutesBeforeStart = base.Columns["ReminderMinutesBeforeStart"];
            }
        }
    }
}

#pragma warning restore 1591
