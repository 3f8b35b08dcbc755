' Adapts the Project Server Interface web services to the IPSC contract used by the sync server.
' It turns projects, resources, assignments and statusing data into the server's own abo, user and
' work datasets, and it writes actual and remaining work back as status updates and submissions.
' Most reads use SOAP proxies that are built per call by GetWebServiceProxy and disposed by Using.
' Statusing on P14 and P15 instead uses one cached WCF StatusingClient, which the error paths
' abort and reset so the next access builds a new channel. Calls made for a user impersonate that
' user, keyed by the resource GUID that ResUidRead caches per account. Init must run before
' anything else, because nearly every member reads _ServerSettings, _traceLog or the exception
' handler.
Imports System.Linq
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Web
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports Garvilix.Server.PSC.ProjectWebSvc
Imports Garvilix.Server.PSC.SvcQueueSystem
Imports Garvilix.Server.PSC.SvcStatusing
Imports Microsoft.Office.Project.Server.Library
Imports System.Web.Services.Protocols
Imports System.IO

'''<summary>
''' PSC managed via Project Server Interface
''' Supports Project Server 2010, Project Server 2013 and Project Server 2016
''' Supports also SharePoint Server 2013 and SharePoint Server 2016
''' </summary>
Public Class PSI
    Implements IPSC


    ''' <summary>
    ''' Configuration row stored by Init. It supplies the URLs, credentials, server component
    ''' version, body layout, update modes and logging flags read throughout the class, so every
    ''' path that touches it fails with a NullReferenceException until Init has run.
    ''' </summary>
    Private _ServerSettings As ConfigData.ConfigRow

    ''' <summary>
    ''' Created on demand by TaskNotesConvert and disposed again in that method's Finally block, so
    ''' between conversions it is normally Nothing and each conversion gets a fresh control.
    ''' </summary>
    Private m_rtfConverter As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Built once, on the first GetCustomFieldUid call, from the full custom field list sorted by
    ''' MD_PROP_NAME so that a field name resolves to its MD_PROP_UID through FindRows. It is never
    ''' rebuilt, so custom fields created on the server afterwards are not seen by this instance.
    ''' </summary>
    Private m_dvCustomFieldByMdPropName As DataView
    ''' <summary>
    ''' Sorted by RES_UID and filled from the whole resource pool on the first ResourceInfoRead
    ''' call. It is only assigned while it is Nothing, so the pool snapshot stays fixed for the life
    ''' of the instance.
    ''' </summary>
    Private m_dvResource As DataView      'Verzeichnis der Ressourcen
    ''' <summary>
    ''' Built once by CodeValueRead from all lookup table trees, sorted by LT_STRUCT_UID, so that a
    ''' code value GUID stored in a task custom field maps to its display text.
    ''' </summary>
    Private m_dvLookupTable As DataView

    ''' <summary>
    ''' Single-entry cache holding the last user row together with that user's complete statusing
    ''' dataset. GetAllUserStatusingData compares the key with Equals on the row object,
    ''' AssignmentsRead resets it to the empty pair after a general failure, and status updates
    ''' written later do not refresh it.
    ''' </summary>
    Private _userAllStatusingDataCache As KeyValuePair(Of Object, StatusingDataSet)
    ''' <summary>
    ''' Set by each AssignmentsRead call to a view of the current TaskCustomFields sorted by
    ''' MD_PROP_UID and then TASK_UID. CodeValueRead, TextValueRead, NumberValueRead and
    ''' FlagValueRead all search it with that two-part key, so they depend on AssignmentsRead having
    ''' run first.
    ''' </summary>
    Private _taskCustomFieldsView As DataView

    ''' <summary>
    ''' Locale passed to ReadLookupTables. Nothing in this class assigns it, so it keeps the Int32
    ''' default of 0.
    ''' </summary>
    Private LC_ID As Int32

    ''' <summary>
    ''' Assigned by Init from its ByRef argument and used for all information, warning, verbose and
    ''' error output.
    ''' </summary>
    Private _traceLog As ITraceLog
    ''' <summary>
    ''' Created by Init from the configuration. Most public paths pass unexpected exceptions through
    ''' its Wrap method, and fault or SOAP errors through GetPSClientError, before rethrowing.
    ''' </summary>
    Private _psiExceptionHandler As PsiExceptionHandler

    ''' <summary>
    ''' Filled only by ResUidRead. The key is the account string exactly as the caller passes it,
    ''' without the claims prefix, and the default comparer is case-sensitive, so two spellings of
    ''' one account each cost one resource read.
    ''' </summary>
    Private _windowsAccountToResourceUidMapping As New System.Collections.Generic.Dictionary(Of String, System.Guid)

#Region "Statusing WS"
    ''' <summary>
    ''' Stays Nothing until the StatusingClient property first creates it. Error paths and
    ''' StatusUpdate set it back to Nothing through the property after calling Abort.
    ''' </summary>
    Private _statusingClient As StatusingClient

    ''' <summary>
    ''' The getter creates a client lazily, so assigning Nothing through the setter is how callers
    ''' force a fresh channel on the next access. Dispose aborts the backing field directly.
    ''' </summary>
    Private Property StatusingClient As StatusingClient
        Get
            If Me._statusingClient Is Nothing Then
                Me._statusingClient = CreateStatusingClient()
            End If
            Return Me._statusingClient
        End Get
        Set(value As StatusingClient)
            Me._statusingClient = value
        End Set
    End Property

#End Region

#Region "IPSC"
    ''' <summary>
    ''' This member and the other integer-ID members below that throw NotSupportedException carrying
    ''' the method name exist only to satisfy IPSC, because this implementation identifies projects,
    ''' tasks and assignments by GUID.
    ''' </summary>
    Friend Function GetWassnIdByWinAndProjIdAndTaskUid(windowsAccount As String, wProjectID As Integer, taskUid As Integer) As Integer Implements IPSC.GetWassnIdByWinAndProjIdAndTaskUid
        'keep this for backward compatibility with PSS to update MSP_EpmAssignment.WASSN_ID, but don't return any valid value
        'to force reading assignments entirely from Project Server()
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Friend Function GetProjIdAndTaskUIDFromWassnID(wassnId As Integer, ByRef projId As Integer, ByRef taskUid As Integer) As Boolean Implements IPSC.GetProjIdAndTaskUIDFromWassnID
        'keep this for backward compatibility to PSS
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Friend Function GetWProjIDFromProjId(projId As Integer) As Integer Implements IPSC.GetWProjIDFromProjId
        'keep this for backward compatibility to PSS
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Friend Function GetWResIDFromWindowsAccount(strWindowsAccount As String) As Integer Implements IPSC.GetWResIDFromWindowsAccount
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Friend Function WebResourceRead(wresId As Integer) As datasetWebResources Implements IPSC.WebResourceRead
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Friend Function GetProjectList() As DataSet Implements IPSC.GetProjectList
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Friend Function WebProjectsRead(wprojID As Integer) As datasetWebProjects Implements IPSC.WebProjectsRead
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    Friend Function WebTaskReadByWprojIdAndTaskId(wprojId As Integer, taskId As Integer) As DataSet Implements IPSC.WebTaskReadByWProjIdAndTaskId
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Requires both ProjGUID and TaskGUID on the incoming abo and throws a plain Exception naming
    ''' the missing column otherwise. The task is read from the published store of its project, and
    ''' the result is a new, detached row of a fresh datasetAbos that carries the server's dates and
    ''' names plus the subscription flags from the caller's row.
    ''' </summary>
    Public Function WebTaskRead(rowAbo As datasetAbos.AbosRow) As datasetAbos.AbosRow Implements IPSC.WebTaskRead

        Dim projGuid As Guid
        If Not rowAbo.IsProjGUIDNull Then
            projGuid = rowAbo.ProjGUID
        Else
            Throw New Exception("rowAbo.IsProjGUIDNull")
        End If

        Dim taskGuid As Guid
        If Not rowAbo.IsTaskGUIDNull Then
            taskGuid = rowAbo.TaskGUID
        Else
            Throw New Exception("rowAbo.IsTaskGUIDNull")
        End If

        Dim projName As String = String.Empty
        Dim resNames As String = String.Empty
        ' The project name and the comma-separated names of assigned resources come back through
        ' the ByRef arguments, and they stay empty when the task is not found.
        Dim rowTask As ProjectDataSet.TaskRow = TaskReadWithProjNameAndResNames(taskGuid, projGuid, projName, resNames)
        ' A task missing from the published project gives Nothing rather than an exception, so
        ' callers must check the result.
        If rowTask Is Nothing Then
            Return Nothing
        End If

        ' A new dataset is used so the returned row is not attached to any table and the caller
        ' decides where to add it.
        Dim abos As New datasetAbos
        Dim rowAboNeu As datasetAbos.AbosRow = abos.Abos.NewAbosRow
        With rowAboNeu
            ' AboGUID is copied only when the source row's AboUID is present. AboUID is copied
            ' only when the new row's AboUID is still null, which is always the case on a freshly
            ' created row.
            If Not (rowAbo.IsAboUIDNull) Then
                .AboGUID = rowAbo.AboGUID
            End If
            If .IsAboUIDNull AndAlso Not rowAbo.IsAboUIDNull Then
                .AboUID = rowAbo.AboUID
            End If
            ' Integer IDs are set to -1 because the PSI has none. The assignment GUID is cleared
            ' so that IsAssignment and CreateFilter treat this row as a task and not as an
            ' assignment.
            .ASSN_UID = -1
            .SetAssnGUIDNull()
            If Not rowAbo.IsAutoLinkUserGuidNull Then .AutoLinkUserGuid = rowAbo.AutoLinkUserGuid
            .EndDate = rowTask.TASK_FINISH_DATE
            If Not rowAbo.IsIsMyTaskNull Then
                .IsMyTask = rowAbo.IsMyTask
            Else
                .IsMyTask = False
            End If

            ' These columns are tested by name with IsDBNull because reading a typed property that
            ' holds DBNull throws. They are copied only when the source row has a value.
            If Not IsDBNull(rowAbo("ManualUnlinked")) Then
                .ManualUnlinked = rowAbo.ManualUnlinked
            End If
            .PROJ_ID = -1           '???
            .ProjectName = projName
            .ProjGUID = rowTask.PROJ_UID
            .RES_EUID = -1
            .ResourceName = resNames
            .StartDate = rowTask.TASK_START_DATE

            If Not IsDBNull(rowAbo("SubscribedOn")) Then
                .SubscribedOn = rowAbo.SubscribedOn
            End If

            .TASK_UID = -1
            .TaskGUID = rowTask.TASK_UID
            If rowTask.IsTASK_NAMENull Then
                .TaskName = String.Empty
            Else
                ' Task names are capped at 149 characters through Math.Min. For example, a
                ' 200-character name keeps its first 149 characters, and a 30-character name
                ' passes through unchanged.
                .TaskName = rowTask.TASK_NAME.Substring(0, Math.Min(rowTask.TASK_NAME.Length, 149))
            End If
            If Not rowTask.IsTASK_NOTESNull Then
                ' Plain-text notes from the published project go through ConvertTaskNotes, which
                ' limits them to 3500 characters. When the task has no notes, the column is left
                ' unset.
                .TaskNotes = ConvertTaskNotes(rowTask.TASK_NOTES)
            End If

            If Not IsDBNull(rowAbo("UpdateNeeded")) Then
                .UpdateNeeded = rowAbo.UpdateNeeded
            End If

            .UserGUID = rowAbo.UserGUID
            .WassnId = -1
        End With

        Return rowAboNeu
    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing and truncates longer text. For example, 5000 characters
    ''' of notes become their first 3500 characters, and 3500 or fewer characters are returned as
    ''' they are.
    ''' </summary>
    Private Function ConvertTaskNotes(taskNotes As String) As String
        If taskNotes Is Nothing Then
            Return String.Empty
        End If

        If taskNotes.Length > 3500 Then
            taskNotes = taskNotes.Substring(0, 3500)
        End If

        Return taskNotes
    End Function

    ''' <summary>
    ''' A row without a resource GUID or an assignment GUID, which covers every task-only abo, is
    ''' never treated as the user's own. Other rows are checked with assumeThatExists set to False,
    ''' so the assignment is read again from the server under the user's identity.
    ''' </summary>
    Friend Function IsMyWebAssignment(winAccount As String, rowAbo As datasetAbos.AbosRow) As Boolean Implements IPSC.IsMyWebAssignment
        If rowAbo.IsResGUIDNull Then
            Return False
        End If

        If rowAbo.IsAssnGUIDNull Then
            Return False
        End If

        Dim resUid As System.Guid = rowAbo.ResGUID
        Dim resName As String = rowAbo.ResourceName
        Dim assnUid As System.Guid = rowAbo.AssnGUID
        Return IsMyWebAssignment(winAccount, resUid, resName, assnUid, False)
    End Function

    ''' <summary>
    ''' Decides whether winAccount owns the assignment. When the user's resource GUID equals the
    ''' assignment's resource, the answer is True at once. Otherwise MyTaskMode decides, provided
    ''' the assignment can still be read or is assumed to exist. A 401 response gives False. If the
    ''' assignment cannot be read and is not assumed to exist, no Return is reached, so the function
    ''' yields the Boolean default of False.
    ''' </summary>
    Private Function IsMyWebAssignment(winAccount As String, resUid As System.Guid, resName As String, assnUid As System.Guid, assumeThatExists As Boolean) As Boolean

        'determine if user is resource or delegate
        Dim userId As Guid = ResUidRead(winAccount)
        ' ResUidRead above throws ResourceNotFoundException for an unknown account before the Try
        ' block, so that failure is not wrapped with the account name.
        _traceLog.Information($"userId= {userId}, resUid={resUid}")
        If userId = resUid Then
            Return True
        End If

        Try
            'check if assignment still exists
            If assumeThatExists OrElse Not IsNothing(ReadAssignment(winAccount, assnUid)) Then
                'info Server Guid is status manager
                'only with a none null ServerSetting Guid acts as status manager in the UI (which is otherwise not loaded, but stays locked)
                'only with the server as status manager you can submit and approve on behalf of resources


                Select Case _ServerSettings.MyTaskMode
                    ' In this mode a visible assignment of another resource counts as the user's
                    ' own task.
                    Case ConfigurationsForMyTasks.AssgnmentGuid
                        'user is owner of this assignment 
                        Return True
                    ' In this mode the assignment stays readable but is reported as not owned, and
                    ' the log explains how to change the mode in the configuration.
                    Case ConfigurationsForMyTasks.AssgnmentGuidAndProject
                        'user is not owner of this assignment and is not allowed to write to assignment in MyTasks view
                        'display warning in logfile
                        'When you enable this option, all assignments of the assignment owner will also appear in the MyTasks view.
                        Dim sb As New StringBuilder()
                        sb.AppendFormat("User with Windows account {0} is assignment owner for {1}. ", winAccount, resName)
                        sb.Append("This assignment will show up as an all day events or tasks and cannot be used for ")
                        sb.Append("status updates with WriteBack (OtherTasks). ")
                        sb.AppendLine("You can configure the BusyStatus of OtherTasks in the user settings of this user.")
                        sb.AppendLine()
                        sb.Append("You can use all assignments of the assignment owner for status updates if you change ")
                        sb.AppendLine("MyTaskMode in Garvilix Server Settings (config.xml) to 1=AssignmentOwnerOnly")
                        _traceLog.Information(sb.ToString())
                        Return False
                    ' The NotSupportedException thrown for an unknown mode is raised inside the
                    ' Try block, so the general catch below wraps it together with the account.
                    Case Else
                        Throw New NotSupportedException("Invalid value for MyTaskMode")
                End Select
            End If

        Catch ex As System.Net.WebException
            ' Only a WebException whose message contains 401 is turned into False, with a log
            ' entry. Any other WebException is rethrown unchanged by the bare Throw.
            If ex.Message.IndexOf("401") <> -1 Then
                'Servers UID is not Assignment Owner.
                Dim sb As New StringBuilder()
                sb.AppendFormat("User with Windows account {0} is not assignment owner for {1}. ", winAccount, resName)
                sb.Append("This assignment will show up as all day events or tasks and cannot be used for ")
                sb.Append("status updates with WriteBack (OtherTasks). ")
                sb.Append("You can configure the BusyStatus of OtherTasks in the user settings of this user.")

                sb.AppendLine()
                sb.AppendLine()
                ' Appends every entry of the exception's Data dictionary as a key and value line,
                ' so the server-side details appear in the log.
                If ex.Data IsNot Nothing Then
                    Dim enu As IDictionaryEnumerator = ex.Data.GetEnumerator()
                    While enu.MoveNext()
                        Dim de As DictionaryEntry = CType(enu.Current, DictionaryEntry)
                        sb.AppendFormat("-> {0} : {1}" & vbCrLf, de.Key, de.Value)
                    End While
                End If

                _traceLog.Information(sb.ToString())
                Return False
            End If
            Throw
        Catch ex As Exception
            ' Every non-web exception, including the unknown-mode case above, leaves this method
            ' wrapped by the handler with the account name attached.
            Throw _psiExceptionHandler.Wrap(ex, winAccount)
        End Try

    End Function

    ''' <summary>
    ''' Reads the assignment from the published store of its project and copies it into a new,
    ''' detached abo row that carries the server's dates, names and task notes together with the
    ''' caller's subscription fields. Unlike WebTaskRead, it copies AboGUID, ManualUnlinked,
    ''' SubscribedOn and UpdateNeeded without null checks, so the caller's row must hold values
    ''' there.
    ''' </summary>
    Friend Function AssignmentRead(rowAbo As datasetAbos.AbosRow) As datasetAbos.AbosRow Implements IPSC.WebAssignmentRead
        Dim projGuid As Guid = rowAbo.ProjGUID
        Dim assnGuid As Guid = rowAbo.AssnGUID

        Dim projName As String = String.Empty
        Dim resName As String = String.Empty
        Dim taskNotes As String = String.Empty
        ' AssnRead fills the project name, resource name and plain-text task notes through ByRef
        ' arguments, and it returns Nothing when the published project has no assignment with this
        ' GUID.
        Dim rowAssn As ProjectDataSet.AssignmentRow = AssnRead(assnGuid, projGuid, projName, resName, taskNotes)
        If rowAssn Is Nothing Then
            Return Nothing
        Else

            Dim abosas As New datasetAbos
            Dim rowAbo2 As datasetAbos.AbosRow = abosas.Abos.NewAbosRow
            With rowAbo2


                .AboGUID = rowAbo.AboGUID


                If Not (rowAbo.IsAboUIDNull) Then
                    .AboUID = rowAbo.AboUID
                End If


                ' The integer assignment and resource IDs have no equivalent in the PSI and are
                ' fixed at -1, while the GUID columns carry the real identity.
                .ASSN_UID = -1        '!!!
                .AssnGUID = rowAssn.ASSN_UID
                If Not rowAbo.IsAutoLinkUserGuidNull Then .AutoLinkUserGuid = rowAbo.AutoLinkUserGuid
                .EndDate = rowAssn.ASSN_FINISH_DATE
                If Not rowAbo.IsIsMyTaskNull Then
                    .IsMyTask = rowAbo.IsMyTask
                Else
                    .IsMyTask = False
                End If
                ' Typed-property reads like this one throw when the source column holds DBNull, so
                ' callers must supply rows with these subscription fields set.
                .ManualUnlinked = rowAbo.ManualUnlinked
                .PROJ_ID = -1
                .ProjectName = projName
                .ProjGUID = rowAssn.PROJ_UID
                .RES_EUID = -1        '!!!
                .ResourceName = resName

                .StartDate = rowAssn.ASSN_START_DATE

                .SubscribedOn = rowAbo.SubscribedOn
                .TASK_UID = -1
                .TaskGUID = rowAssn.TASK_UID
                If rowAssn.IsTASK_NAMENull Then
                    .TaskName = String.Empty
                Else
                    ' Task names are cut to 149 characters in the same way as in WebTaskRead.
                    .TaskName = rowAssn.TASK_NAME.Substring(0, Math.Min(rowAssn.TASK_NAME.Length, 149))
                End If
                .TaskNotes = taskNotes
                .UpdateNeeded = rowAbo.UpdateNeeded
                .UserGUID = rowAbo.UserGUID
                .WassnId = -1
            End With
            Return rowAbo2
        End If
    End Function

    Friend Function GetWebAssignmentsByTimeFrameAndResEUID(ResEUID As Integer, Startdate As Date, EndDate As Date, fil As String) As System.Data.DataSet Implements IPSC.GetWebAssignmentsByTimeFrameAndResEUID
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    Friend Function WebAssignmentsReadByTimeFrameAndResEUID(ResEUID As Integer, Startdate As Date, EndDate As Date, fil As String) As datasetWebAssignments Implements IPSC.WebAssignmentsReadByTimeFrameAndResEUID
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    Friend Function WebAssignmentReadAsTaskInfoByWassnId(wassnId As Integer) As DataSet Implements IPSC.WebAssignmentReadAsTaskInfoByWassnId
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Pushes the abo's total actual work and the remaining work derived from it to the server, but
    ''' only when either value differs from the statusing data. Remaining work is ASSN_WORK minus
    ''' ASSN_ACT_WORK. For example, 480000 work and 180000 actual give 300000 remaining. The /60000
    ''' conversions below show that 60000 units equal one hour, so these values are 8h, 3h and 5h.
    ''' </summary>
    Friend Sub AssignmentUpdate(user As datasetUsers.UsersRow, userSettings As ClientConfiguration.ClientConfigurationRow, rowAbo As datasetAbos.AbosRow) Implements IPSC.AssignmentUpdate
        ' False is passed to every change in this method, so the changes are not forced to be
        ' marked as edited.
        Dim alwaysMarkEdited As Boolean = False
        Dim userWindowsAccount As String = user.WindowsAccount

        Dim assnGuid As Guid = rowAbo.AssnGUID
        Dim actWork As Decimal = rowAbo.ASSN_ACT_WORK
        Dim remWork As Decimal = rowAbo.ASSN_WORK - rowAbo.ASSN_ACT_WORK

        'Daten lesen To reader
        Dim rowAssn As StatusingDataSet.AssignmentsRow = ReadAssignment(user, rowAbo)
        If rowAssn IsNot Nothing Then
            Dim actWorkComp As Decimal
            Dim remWorkComp As Decimal
            actWorkComp = rowAssn.ASSN_ACT_WORK
            remWorkComp = rowAssn.ASSN_REM_WORK

            ' Only a real difference triggers a write. Identical totals leave the server
            ' untouched, which avoids creating an empty status transaction.
            If (actWorkComp <> actWork) _
                Or (remWorkComp <> remWork) Then

                ' Both changes cover the whole assignment, with the timephased flag False and the
                ' range Date.MinValue to Date.MaxValue. The update-needed flag is added only when
                ' no submission follows, because with SendUpdateForAllUsers the submit step below
                ' informs the status manager instead.
                Dim changeListWrapper As New ChangeListWrapper(_ServerSettings.LogSensitiveData)
                changeListWrapper.AddActualWorkChange(rowAbo, alwaysMarkEdited, actWork, False, Date.MinValue, Date.MaxValue)
                changeListWrapper.AddRemainingWorkChange(rowAbo, alwaysMarkEdited, remWork, False, Date.MinValue, Date.MaxValue)
                If Not _ServerSettings.SendUpdateForAllUsers Then
                    changeListWrapper.AddUpdateNeededChange(rowAbo, alwaysMarkEdited, True, False, Date.MinValue, Date.MaxValue)
                End If

                ' StatusUpdate logs the change list, serializes it to XML and writes it while
                ' impersonating the user. On P14 and P15 the statusing client is always reset
                ' afterwards.
                StatusUpdate(userWindowsAccount, changeListWrapper)

                ' When configured, the saved update is submitted for this one assignment. The
                ' comment shows hours rounded to two decimals, so 180000 actual and 300000
                ' remaining appear as 3h and 5h.
                If _ServerSettings.SendUpdateForAllUsers Then
                    Dim assnUids(0) As Guid
                    assnUids(0) = assnGuid
                    Dim transComment As New Text.StringBuilder
                    transComment.AppendFormat("Total Actual Work: {0}h, Remaining Work: {1}h; ", Decimal.Round(actWork / 60000, 2), Decimal.Round(remWork / 60000, 2))
                    transComment.AppendLine("sent by Garvilix Server")
                    StatusSubmit(assnUids, userWindowsAccount, ResUidRead(userWindowsAccount), transComment.ToString)
                End If

            End If
        End If

    End Sub

    Friend Function GetWorkValueByWassnID(wassnId As Integer) As datasetWebWork Implements IPSC.GetWorkValueByWassnID
        Throw New NotSupportedException(System.Reflection.MethodBase.GetCurrentMethod.Name)
    End Function

#End Region


    ''' <summary>Initialises PSI. App.config is used for configuration</summary>
    ''' <param name="traceLog"></param>
    ''' <param name="connectToServer">If true perform test connect to PSI server. If false connect is deferred</param>
    Friend Sub Init(ByRef traceLog As ITraceLog, conf As ConfigData.ConfigRow, connectToServer As Boolean) Implements IPSC.Init
        ' Stores the settings, trace log and exception handler in that order, because IsAvailable
        ' already needs all three. When connectToServer is True, an unreachable server surfaces as
        ' the wrapped exception from IsAvailable, and an empty resource GUID surfaces as the
        ' ApplicationException below.
        _ServerSettings = conf

        _traceLog = traceLog
        _psiExceptionHandler = New PsiExceptionHandler(conf)

        If connectToServer Then
            'connects to Project Server to check if server is available
            If Not IsAvailable() Then
                Throw New ApplicationException("Cannot connect to Project Server")
            End If
        End If
    End Sub

    Friend Function ServerAvailable() As Boolean Implements IPSC.ServerAvailable
        ' Returns the same probe result as the Init check. Failures are thrown rather than
        ' returned as False.
        Return IsAvailable()
    End Function

    ''' <summary>
    ''' Probes the server by resolving the resource GUID of the configured PWA user, or of the
    ''' process identity when no user is configured. An unknown account throws inside ResUidRead and
    ''' leaves the method as a wrapped exception, so False comes back only when the resource GUID
    ''' itself is empty. A successful probe also seeds the account cache.
    ''' </summary>
    Private Function IsAvailable() As Boolean
        Try
            'connects to Project Server and tries to read the resource uid
            Dim accountName As String
            If Not String.IsNullOrEmpty(_ServerSettings.PwaUsername) Then
                accountName = _ServerSettings.PwaUsername
            Else
                accountName = System.Security.Principal.WindowsIdentity.GetCurrent.Name
            End If
            Return Not ResUidRead(accountName) = Guid.Empty
        Catch ex As Exception
            Throw _psiExceptionHandler.Wrap(ex)
        End Try
    End Function


    Public Sub Dispose() Implements IPSC.Dispose
        ' The RTF converter and the cached statusing client are held here; other web service proxies are disposed per call.
        If m_rtfConverter IsNot Nothing Then
            m_rtfConverter.Dispose()
        End If
        If _statusingClient IsNot Nothing Then
            ' Abort is used instead of Close, so no graceful channel shutdown is attempted and a
            ' faulted channel cannot throw here.
            _statusingClient.Abort()
            _statusingClient = Nothing
        End If
    End Sub

    'Schnittstelle zur PSC (read)
    Friend Function UserSettingsRead() As DataSet Implements IPSC.UserSettingsRead
        Throw New NotSupportedException("UserSettingsRead")
    End Function

    'Schnittstelle zur PSC (read)
    Friend Function UsersRead() As datasetUsers Implements IPSC.UsersRead
        ' Reads the entire resource pool, because an empty filter string means no filter. A
        ' resource becomes a user row only when it has an account, is flagged as a Windows user
        ' and has RES_TYPE 2. The name is cut to 50 characters, and the account loses its claims
        ' prefix so that it matches the names returned by FastLaneUsersReadAndDeleteQueue.
        Dim dsResources As ResourceDataSet = ResourcesRead(String.Empty)
        Dim dsUsersNew As New datasetUsers()
        For Each rowResource As ResourceDataSet.ResourcesRow _
            In dsResources.Resources.Rows

            If Not rowResource.IsWRES_ACCOUNTNull _
            AndAlso rowResource.RES_IS_WINDOWS_USER _
            AndAlso rowResource.RES_TYPE = 2 _
            AndAlso rowResource.RES_TYPE <= 100 Then

                ' Rows are created and added one by one to a fresh datasetUsers, so the result
                ' holds only these filtered resources. RESUID is -1 because only the GUID is
                ' known.
                Dim rowNew As datasetUsers.UsersRow = dsUsersNew.Users.NewUsersRow()
                With rowNew
                    .RESUID = -1
                    .UserGUID = rowResource.RES_UID
                    .Username = Left(rowResource.RES_NAME, 50)

                    'Claims should be removed
                    .WindowsAccount = ClaimsRemovePrefix(rowResource.WRES_ACCOUNT)

                End With
                dsUsersNew.Users.AddUsersRow(rowNew)
            End If
        Next

        Return dsUsersNew
    End Function

    ''' <summary>
    ''' Resolves the account to its resource GUID and reads that resource, which proves the resource
    ''' exists. The returned row is a new, detached ClientConfiguration row, and nothing from the
    ''' resource is copied into it, so it carries only the typed dataset's defaults.
    ''' </summary>
    Public Function ResourceRead2UserSettings(windowsAccount As String) As ClientConfiguration.ClientConfigurationRow Implements IPSC.ResourceRead
        Try
            'Daten lesen To reader
            Dim resUid As System.Guid = ResUidRead(windowsAccount)
            Dim dsResources As ResourceDataSet = ResourceRead(resUid)

            Dim usersettings As ClientConfiguration.ClientConfigurationRow = New ClientConfiguration()._ClientConfiguration.NewClientConfigurationRow()

            For Each rowResource As ResourceDataSet.ResourceCustomFieldsRow In dsResources.ResourceCustomFields
            Next
            Return usersettings
        Catch ex As ResourceNotFoundException
            Throw
        Catch ex As Exception
            Throw _psiExceptionHandler.Wrap(ex)
        End Try


    End Function

    Friend Function GetResEUIDFromWindowsAccount(strWindowsAccount As String) As Integer Implements IPSC.GetResEUIDFromWindowsAccount
        ' Always -1, because resources are identified by GUID in this implementation.
        Return -1
    End Function

    ''' <summary>
    ''' Any failure, including an unknown account, is logged as a warning and yields Nothing. A
    ''' resource without an e-mail address also yields Nothing, but without a log entry.
    ''' </summary>
    Public Function GetEMailAddress(windowsAccount As String) As String Implements IPSC.GetEMailAddress
        Try
            Dim rowResource As ResourceDataSet.ResourcesRow = ResourceRead(windowsAccount)
            If Not rowResource.IsWRES_EMAILNull Then
                Return rowResource.WRES_EMAIL
            Else
                Return Nothing
            End If
        Catch
            _traceLog.Warning("No e-mail-address found in Project Server for " & windowsAccount)
            Return Nothing
        End Try
    End Function


    Friend Function IsAssignment(rowAbo As datasetAbos.AbosRow) As Boolean Implements IPSC.IsAssignment
        ' Task abos and assignment abos are told apart only by whether AssnGUID is set.
        Return Not rowAbo.IsAssnGUIDNull
    End Function

    ''' <summary>
    ''' Builds a row filter expression on one GUID column. For example, an assignment abo gives
    ''' AssnGuid = '&lt;guid&gt;', and a task abo gives the TaskGuid form of the same expression.
    ''' </summary>
    Public Function CreateFilter(rowAbo As datasetAbos.AbosRow) As String Implements IPSC.CreateFilter
        If IsAssignment(rowAbo) Then
            Return "AssnGuid = '" & rowAbo.AssnGUID.ToString & "'"
        Else
            Return "TaskGuid = '" & rowAbo.TaskGUID.ToString & "'"
        End If
    End Function

    ''' <summary>
    ''' Reads the user's complete statusing data, which is cached per user row, and selects
    ''' assignments with the caller's filter expression in ascending start-date order. Each
    ''' assignment is converted by AssignAboValues, which adds the row to the result for every
    ''' layout but one. That layout can leave a row out, so the result may hold fewer rows than the
    ''' view.
    ''' </summary>
    Friend Function AssignmentsRead(user As datasetUsers.UsersRow, userSettings As ClientConfiguration.ClientConfigurationRow, filter As String) As datasetAbos Implements IPSC.AssignmentsRead
        Dim dsAbos As New datasetAbos
        Try
            'Daten lesen To reader
            Dim statusDataSet As StatusingDataSet = GetAllUserStatusingData(user)

            ' The filter is a DataView RowFilter over the statusing Assignments columns. An empty
            ' string selects every current row.
            Dim assignmentsView As New DataView(statusDataSet.Assignments,
                                            filter,
                                            "ASSN_START_DATE ASC",
                                            DataViewRowState.CurrentRows)

            'Tasks view must be sorted by TASK_UID in order to allow view.find(rowAssn.TASK_UID) later
            Dim tasksView As New DataView(statusDataSet.Tasks, String.Empty, "TASK_UID", DataViewRowState.CurrentRows)

            'TaskCustomFields view sorted so that Find(PropUid, TaskUID) can be used
            _taskCustomFieldsView = New DataView(statusDataSet.TaskCustomFields,
                                            String.Empty,
                                            "MD_PROP_UID,TASK_UID",
                                            DataViewRowState.CurrentRows)

            ' A failing assignment aborts the whole read. Before it is rethrown, a description of
            ' the assignment is appended to the exception's HelpLink, since Message is read-only.
            For Each rowView As DataRowView In assignmentsView
                Dim rowAssn As StatusingDataSet.AssignmentsRow = CType(rowView.Row, StatusingDataSet.AssignmentsRow)
                Dim rowAbo As datasetAbos.AbosRow = dsAbos.Abos.NewAbosRow
                Try
                    ' AssignAboValues adds rowAbo to dsAbos itself, so this loop only creates the
                    ' row and never adds it.
                    AssignAboValues(user, statusDataSet, dsAbos, rowAbo, rowAssn, tasksView)
                Catch ex As Exception
                    Dim sb As New StringBuilder
                    Dim taskName As String = ""
                    If Not rowAssn.IsTASK_NAMENull Then
                        taskName = rowAssn.TASK_NAME
                    End If
                    sb.AppendFormat("Reading Assignment '{0}' ", taskName)
                    sb.AppendFormat("from Project '{0}' ", rowAssn.PROJ_NAME)
                    sb.AppendFormat("from PWA My Tasks failed for user '{0}'.", user.WindowsAccount)
                    sb.AppendLine()
                    sb.AppendLine("Please republish this assignment")
                    sb.AppendLine("Garvilix will retry on next sync")
                    ex.HelpLink = ex.HelpLink & sb.ToString()
                    Throw
                End Try
            Next

            Return dsAbos
        Catch ex As ResourceNotFoundException
            Throw
        Catch ex As ConstraintException
            Dim message As String = "Error when reading the Abos: ConstraintException." &
                "Please check the following task(s)/assignment(s):." & vbCrLf
            Throw New ConstraintException("AssignmentsRead" & vbCrLf & message &
                                            TraceLog.GetDatasetAbosString(dsAbos, _ServerSettings.LogSensitiveData), ex)
        Catch ex As Exception
            ' The abos added before the failure are logged to show which data to check. Nothing is
            ' logged when the failure came before any row was added.
            If dsAbos IsNot Nothing Then
                If dsAbos.Abos IsNot Nothing AndAlso dsAbos.Abos.Count > 0 Then
                    _traceLog.Error(String.Format("Error when reading the Abos. " &
                            "Please check the following task(s)/assignment(s): {0}",
                            TraceLog.GetDatasetAbosString(dsAbos, _ServerSettings.LogSensitiveData)))
                End If
            End If
            ' Clears the cached statusing data so that the next AssignmentsRead reads it again
            ' from the server instead of reusing a set that just caused an error.
            _userAllStatusingDataCache = Nothing
            Throw _psiExceptionHandler.Wrap(ex, user.WindowsAccount)
        End Try
    End Function

    ''' <summary>
    ''' Returns the cached dataset when the same user row object is passed again. DataRow does not
    ''' override Equals, so this is a reference comparison, and another row for the same user causes
    ''' a new read. A miss reads every assignment of the user, using an empty assignment GUID and
    ''' the widest date range, and replaces the single cache entry.
    ''' </summary>
    Private Function GetAllUserStatusingData(user As datasetUsers.UsersRow) As StatusingDataSet

        If CType(user, System.Object).Equals(_userAllStatusingDataCache.Key) Then
            Return _userAllStatusingDataCache.Value
        End If

        Dim dataset As StatusingDataSet = StatusRead(user.WindowsAccount, Guid.Empty, Date.MinValue, Date.MaxValue)
        _userAllStatusingDataCache = New KeyValuePair(Of Object, StatusingDataSet)(user, dataset)
        Return _userAllStatusingDataCache.Value

    End Function

    ''' <summary>Creates web assignment</summary>
    ''' <param name="rowAbo">Abo row to take and update  assignment values from (RES_EUID, DURRemaining ...)</param>
    Friend Sub AssignmentCreate(userSettings As ClientConfiguration.ClientConfigurationRow, rowAbo As datasetAbos.AbosRow) Implements IPSC.AssignmentCreate
        Throw New NotImplementedException()
    End Sub

    Public Sub AssignmentDelete(rowAbo As datasetAbos.AbosRow) Implements IPSC.AssignmentDelete
        Throw New NotImplementedException()
    End Sub

    ''' <summary>
    ''' Fills the abo from one statusing assignment and then sets the layout-specific columns from
    ''' task custom fields, depending on BodyLayoutFor. Every branch adds the row to dsAbos itself,
    ''' except that one layout drops assignments whose status field matches a fragment. Any missing
    ''' custom field name throws from GetCustomFieldUid and stops the whole AssignmentsRead, except
    ''' in the one branch that catches it.
    ''' </summary>
    Private Sub AssignAboValues(user As datasetUsers.UsersRow, dsStatus As StatusingDataSet, dsAbos As datasetAbos, rowAbo As datasetAbos.AbosRow,
                                rowAssn As StatusingDataSet.AssignmentsRow, tasksView As DataView)


        With rowAbo

            'Assignment
            .AboGUID = rowAssn.ASSN_UID
            ' Missing actual or planned work is stored as 0, so later work comparisons never see
            ' DBNull.
            If Not rowAssn.IsASSN_ACT_WORKNull Then
                .ASSN_ACT_WORK = rowAssn.ASSN_ACT_WORK
            Else
                .ASSN_ACT_WORK = 0
            End If
            .ASSN_UID = -1
            If Not rowAssn.IsASSN_WORKNull Then
                .ASSN_WORK = rowAssn.ASSN_WORK
            Else
                .ASSN_WORK = 0
            End If
            .EndDate = rowAssn.ASSN_FINISH_DATE
            .ManualUnlinked = 0
            .PROJ_ID = -1
            .ProjectName = rowAssn.PROJ_NAME
            .RES_EUID = -1
            Dim resName As String = ""
            Dim mail As String = ""
            ' Looks up the resource name in the cached pool view. It throws ApplicationException
            ' when the assignment's resource is not in the pool snapshot taken at first use.
            ResourceInfoRead(rowAssn.RES_UID, resName, mail)
            .ResourceName = resName
            .StartDate = rowAssn.ASSN_START_DATE
            .TASK_UID = -1
            If rowAssn.IsTASK_NAMENull Then
                .TaskName = String.Empty
            Else
                .TaskName = rowAssn.TASK_NAME.Substring(0, Math.Min(rowAssn.TASK_NAME.Length, 149))
            End If
            .UserGUID = user.UserGUID
            .WassnId = -1

            .AssnGUID = rowAssn.ASSN_UID

            .ProjGUID = rowAssn.PROJ_UID
            .ResGUID = rowAssn.RES_UID
            .TaskGUID = rowAssn.TASK_UID
            ' assumeThatExists is True because the row has just come from the user's own statusing
            ' read, which saves a second server read per assignment. Only the cached resource GUID
            ' lookup remains.
            .IsMyTask = IsMyWebAssignment(user.WindowsAccount, rowAssn.RES_UID, resName, rowAssn.ASSN_UID, True)
            ' The management flags are kept as their numeric text. UpdateNeeded mirrors the
            ' server's send-update flag for the assignment.
            .Status = rowAssn.ASSN_TASK_MANAGEMENT_FLAGS.ToString
            .UpdateNeeded = rowAssn.WASSN_SEND_UPDATE_NEEDED

            'Read custom field data
            Select Case _ServerSettings.BodyLayoutFor
                Case "Fentevio"
                    ' The same lookup table text is written to both CustomFields and FaktStatus in
                    ' this branch, and the status manager's name and e-mail come from the pool
                    ' snapshot.
                    .CustomFields = CodeValueRead(dsStatus, rowAssn, GetCustomFieldUid("Task Probability"))
                    Dim resName1 As String = ""
                    Dim mail1 As String = ""
                    ResourceInfoRead(rowAssn.WRES_UID_MANAGER, resName1, mail1)
                    .StatusManager = resName1
                    .StatusManagerEMailAddress = mail1
                    .FaktStatus = .CustomFields
                    .Location = ""
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    ' The row is added only when the text of a second lookup field does not
                    ' contain the fragment tested here. Matching assignments are left out of the
                    ' result entirely.
                    If Not CodeValueRead(dsStatus, rowAssn, GetCustomFieldUid("Task Status")).Contains("bgelehnt") Then
                        dsAbos.Abos.AddAbosRow(rowAbo)
                    End If
                Case "Melvedor"

                    ' Unlike the other branches, any failure while reading this lookup field,
                    ' including a field that does not exist, leaves CustomFields empty instead of
                    ' aborting the read.
                    Try
                        .CustomFields = String.Empty
                        .CustomFields = CodeValueRead(dsStatus, rowAssn, GetCustomFieldUid("Kunde_NEU"))
                    Catch ex As Exception
                        .CustomFields = ""
                    End Try
                    Dim resName1 As String = ""
                    Dim mail1 As String = ""
                    ResourceInfoRead(rowAssn.WRES_UID_MANAGER, resName1, mail1)
                    .StatusManager = resName1
                    .StatusManagerEMailAddress = mail1
                    .FaktStatus = ""
                    Dim num As Double = NumberValueRead(dsStatus, rowAssn, GetCustomFieldUid("Auftrag"))
                    ' NumberValueRead returns 0 both for a missing value and for a real zero, and
                    ' both give an empty FaktId. Other values are rounded by CLng, so 1234.6
                    ' becomes "1235".
                    If num <> 0 Then
                        .FaktId = CLng(num).ToString
                    Else
                        .FaktId = ""
                    End If
                    .Location = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Einsatzort"))
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "Jalvenix"

                    Dim resName1 As String = ""
                    Dim mail1 As String = ""
                    ResourceInfoRead(rowAssn.WRES_UID_MANAGER, resName1, mail1)
                    .StatusManager = resName1
                    .StatusManagerEMailAddress = mail1
                    ' Reads two lookup fields and one text field, and FaktStatus repeats the
                    ' CustomFields value.
                    .CustomFields = CodeValueRead(dsStatus, rowAssn, GetCustomFieldUid("FaktStatus"))

                    .Location = CodeValueRead(dsStatus, rowAssn, GetCustomFieldUid("Location"))

                    .FaktStatus = .CustomFields
                    .FaktId = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("FaktId"))
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "ONI"

                    ' Only the location is read from a text field here. All other extra columns
                    ' are cleared so that no stale text is carried over.
                    .CustomFields = ""
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""

                    .Location = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Location"))

                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)

                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "CC"

                    Dim resName1 As String = ""
                    Dim mail1 As String = ""
                    ResourceInfoRead(rowAssn.WRES_UID_MANAGER, resName1, mail1)
                    ' The status manager comes from the pool snapshot, and CustomFields holds the
                    ' raw text of one task text field.
                    .CustomFields = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("jira_hyperlink"))
                    .StatusManager = resName1
                    .StatusManagerEMailAddress = mail1
                    .FaktStatus = ""
                    .Location = ""

                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)

                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "Quatenex"

                    ' CustomFields takes the display text of one lookup field, and the remaining
                    ' extra columns stay empty.
                    .CustomFields = CodeValueRead(dsStatus, rowAssn, GetCustomFieldUid("Optional"))
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = ""
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)
                ' These three layout names share identical behaviour: no custom fields are read,
                ' only the task notes are filled.
                Case "Standard", "Ixvara", "TimeZone"

                    .CustomFields = ""
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = ""
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "Braletro"
                    .CustomFields = ""
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = ""
                    .TaskNotes = ""
                    ' The flag field's name comes from the configuration, IgnoreUpdatesField. A
                    ' task without a value for it gives False, and a name that does not exist
                    ' throws.
                    .IgnoreUpdate = FlagValueRead(dsStatus, rowAssn, GetCustomFieldUid(_ServerSettings.IgnoreUpdatesField))
                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "Garrofen"
                    .CustomFields = ""
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Location"))
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "Caldarex"
                    ' CustomFields receives the XML fragment built by the matching helper below,
                    ' and the location comes from a text field.
                    .CustomFields = GetCaldarexCustomFields(dsStatus, rowAssn)
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Anschrift T"))
                    .TaskNotes = ""
                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "PrileMex"
                    ' CustomFields holds the raw text of one task text field, without any wrapping
                    ' XML.
                    .CustomFields = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("BuchungsStatOutlook"))
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = ""
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)

                Case "Vallenex"
                    ' CustomFields receives the seven-field XML fragment built by the helper
                    ' below.
                    .CustomFields = GetVallenexCustomFields(dsStatus, rowAssn)
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = ""
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)
                Case "DORRAVEL"
                    ' CustomFields receives the three-field XML fragment, and the location comes
                    ' from a text field.
                    .CustomFields = GetDORRAVELCustomFields(dsStatus, rowAssn)
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Location"))
                    .TaskNotes = GetTaskNotes(rowAssn.TASK_UID, tasksView)
                    dsAbos.Abos.AddAbosRow(rowAbo)
                ' An unrecognised layout name still adds the row, but with every extra column and
                ' the notes left empty.
                Case Else
                    .CustomFields = ""
                    .StatusManager = ""
                    .StatusManagerEMailAddress = ""
                    .FaktStatus = ""
                    .Location = ""
                    .TaskNotes = ""
                    dsAbos.Abos.AddAbosRow(rowAbo)
            End Select


        End With

    End Sub

    ''' <summary>
    ''' Builds a fixed XML fragment with four text custom field values. Each value sits inside
    ''' CDATA, so characters such as &lt; or &amp; in it need no escaping. A missing value appears
    ''' as an empty element.
    ''' </summary>
    Private Function GetCaldarexCustomFields(dsStatus As StatusingDataSet, rowAssn As StatusingDataSet.AssignmentsRow) As String
        Return String.Format("<CustomFields><ContactPerson><![CDATA[{0}]]></ContactPerson><Telephone><![CDATA[{1}]]></Telephone><Notes><![CDATA[{2}]]></Notes><ProjectwebsiteUrl><![CDATA[{3}]]></ProjectwebsiteUrl></CustomFields>",
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Ansprechpartner T")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Telefonnummer T")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Anmerkungen T")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("ProjectwebsiteUrl T")))
    End Function

    ''' <summary>
    ''' Same pattern with seven text fields. The element names are fixed and independent of the
    ''' custom field names they are read from.
    ''' </summary>
    Private Function GetVallenexCustomFields(dsStatus As StatusingDataSet, rowAssn As StatusingDataSet.AssignmentsRow) As String
        Return String.Format("<CustomFields><Anfang><![CDATA[{0}]]></Anfang><Dauer><![CDATA[{1}]]></Dauer><Ende><![CDATA[{2}]]></Ende><PP-Firmenname><![CDATA[{3}]]></PP-Firmenname><PP-VerantwortlichePerson><![CDATA[{4}]]></PP-VerantwortlichePerson><E-MailAdresse><![CDATA[{5}]]></E-MailAdresse><Telefonnummer><![CDATA[{6}]]></Telefonnummer></CustomFields>",
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("AnfangGarvilix")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("DauerGarvilix")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("EndeGarvilix")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("PP-Firmenname")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("PP-Verantwortliche Person")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("E-Mail Adresse")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("Telefonnummer")))
    End Function

    ''' <summary>
    ''' Two text fields and one lookup field. The lookup field's code value is turned into its
    ''' display text before it is embedded.
    ''' </summary>
    Private Function GetDORRAVELCustomFields(dsStatus As StatusingDataSet, rowAssn As StatusingDataSet.AssignmentsRow) As String
        Return String.Format("<CustomFields><DLNR><![CDATA[{0}]]></DLNR><VAU><![CDATA[{1}]]></VAU><Aktivitaet><![CDATA[{2}]]></Aktivitaet></CustomFields>",
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("DL NR")),
                             TextValueRead(dsStatus, rowAssn, GetCustomFieldUid("VAU")),
                             CodeValueRead(dsStatus, rowAssn, GetCustomFieldUid("Aktivität")))
    End Function

    ''' <summary>
    ''' The tasks view is sorted by TASK_UID, so FindRows matches on that GUID. Exactly one task
    ''' with RTF notes gives its converted plain text. No match, several matches or a null note give
    ''' an empty string.
    ''' </summary>
    Private Function GetTaskNotes(taskUid As Guid, tasksView As DataView) As String
        Dim rowsViewTasks() As DataRowView = tasksView.FindRows(taskUid)
        If rowsViewTasks.Length = 1 AndAlso
            Not rowsViewTasks(0)("TASK_RTF_NOTES") Is DBNull.Value Then
            Return TaskNotesConvert(CType(rowsViewTasks(0)("TASK_RTF_NOTES"), Byte()))
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Reads daily timephased data for the abo while impersonating the user, with an interval of
    ''' 24*60 minutes, which is one day. It keeps the scheduled or actual value chosen by
    ''' tdWorkType. Days below 1000 units, which is one minute given 60000 per hour, are dropped. So
    ''' 480000 (8h) becomes a row and 500 does not. Each kept day becomes one work row with equal
    ''' start and finish.
    ''' </summary>
    Private Function ReadTD(user As datasetUsers.UsersRow, userSettings As ClientConfiguration.ClientConfigurationRow, abo As datasetAbos.AbosRow, tdWorkType As WorkType) As datasetWebWork Implements IPSC.AssignmentReadTD

        Dim resUid As System.Guid = ResUidRead(user.WindowsAccount)

        'Read Timephased data
        Dim tds As StatusingTimephasedActualsDataSet = TimephasedDataRead(abo, user.WindowsAccount, resUid)

        'Write result into a datadset and return
        Dim result As New datasetWebWork
        For Each row As StatusingTimephasedActualsDataSet.AssignmentTimephasedDataRow In tds.AssignmentTimephasedData.Rows
            Dim tdValue As Decimal
            ' An unsupported WorkType throws on the first row only. An assignment without
            ' timephased rows returns an empty result without checking the type.
            Select Case tdWorkType
                Case WorkType.SchWork
                    ' EAssignmentTimephasedWork.AssignmentWork
                    tdValue = row.AssignmentWork
                Case WorkType.ActWork
                    'EAssignmentTimephasedWork.AssignmentActualWork
                    tdValue = row.AssignmentActualWork
                Case Else
                    Throw New NotSupportedException()
            End Select
            If tdValue >= 1000 Then
                Dim newRow As datasetWebWork.MSP_WEB_WORKRow = result.MSP_WEB_WORK.NewMSP_WEB_WORKRow
                With newRow
                    .WWORK_START = row.TimeByDay
                    .WWORK_FINISH = row.TimeByDay
                    .WWORK_VALUE = tdValue
                    .WASSN_ID = -1
                    .WRES_ID = -1
                    .WWORK_TYPE = -1
                    .WWORK_UPDATE_STATUS = -1
                    .WWORK_READONLY = 0
                    .RESERVED_DATA1 = -1
                    .WWORK_APPROVAL_STATUS = -1
                End With
                result.MSP_WEB_WORK.AddMSP_WEB_WORKRow(newRow)
            End If
        Next

        Return result

    End Function

    ''' <summary>
    ''' Filters the day's actual work to the range from midnight of TDDate up to the next midnight.
    ''' One row gives its value, and several rows throw. No row returns Nothing, which for a Decimal
    ''' function means 0, so a day without work and a day with zero work look the same.
    ''' </summary>
    Private Function ReadTDActWork(user As datasetUsers.UsersRow, userSettings As ClientConfiguration.ClientConfigurationRow, abo As datasetAbos.AbosRow, TDDate As Date) As Decimal
        'Daten lesen der Arbeit
        Dim datenMsRead As datasetWebWork = ReadTD(user, userSettings, abo, WorkType.ActWork)
        Dim fil As String = String.Format("WWORK_START>='{0}' AND WWORK_START<'{1}'", TDDate.Date, TDDate.Date.AddDays(1))
        Dim sor As String = ""
        Dim view As New DataView(datenMsRead.MSP_WEB_WORK, fil, sor, DataViewRowState.CurrentRows)
        If view.Count = 1 Then
            Return CType(view(0).Row, datasetWebWork.MSP_WEB_WORKRow).WWORK_VALUE
        ElseIf view.Count = 0 Then
            Return Nothing
        Else
            Throw New ApplicationException(String.Format("Multiple TD Entries found for {0}", TDDate.Date))
        End If
    End Function

    ''' <summary>
    ''' The other overload throws a message starting with "Multiple occurences for assignmentUid",
    ''' which contains the text checked here. That case is rethrown as an ApplicationException
    ''' naming the task, and every other error passes through unchanged.
    ''' </summary>
    Private Function ReadAssignment(user As datasetUsers.UsersRow, rowAbo As datasetAbos.AbosRow) As StatusingDataSet.AssignmentsRow
        Try
            Dim assn As StatusingDataSet.AssignmentsRow = ReadAssignment(user.WindowsAccount, rowAbo.AssnGUID)
            Return assn

        Catch ex As Exception
            If ex.Message.Contains("Multiple occurences for assignment") Then
                Throw New ApplicationException($"Multiple Assignments for Task {rowAbo.TaskName}")
            Else
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Reads the statusing data of exactly one assignment over the full date range, while
    ''' impersonating the account. One row is returned as it is, zero rows give Nothing, and more
    ''' than one throws.
    ''' </summary>
    Private Function ReadAssignment(windowsAccount As String, assignmentUid As System.Guid) As StatusingDataSet.AssignmentsRow
        Dim dataset As StatusingDataSet = StatusRead(windowsAccount, assignmentUid, Date.MinValue, Date.MaxValue)
        If dataset.Assignments.Rows.Count = 1 Then
            Return dataset.Assignments(0)
        ElseIf dataset.Assignments.Rows.Count = 0 Then
            Return Nothing
        Else
            Throw New ApplicationException(String.Format("Multiple occurences for assignmentUid {0}", assignmentUid))
        End If
    End Function


    ''' <summary>
    ''' Writes one day of actual work, and optionally the remaining work, for an assignment. It
    ''' first reads the current day value and the current remaining work, then sends changes only
    ''' when either differs by at least 1000 units (one minute) or when a zero-work day must be
    ''' marked as edited. For example, an old day value of 240000 (4h) and a new value of 270000
    ''' give a difference of 30000, so the change is sent. A new value of 240500 differs by 500 and
    ''' is only logged.
    ''' </summary>
    Friend Sub AssignmentUpdateWithTD(user As datasetUsers.UsersRow, userSettings As ClientConfiguration.ClientConfigurationRow,
        rowAbo As datasetAbos.AbosRow, actWork As Decimal, remWork As Decimal, remWorkStart As Date, tdActWork As Decimal, tdDate As Date,
        alwaysMarkEdited As Boolean, updRemWork As Boolean) Implements IPSC.AssignmentUpdateWithTD

        ' The write side impersonates the account from userSettings, while the reads below use
        ' user.WindowsAccount, so both rows must describe the same person.
        Dim userWindowsAccount As String = userSettings.WindowsAccount
        Dim assnGuid As Guid = rowAbo.AssnGUID

        'the Project Server WebService expects datetime values with local times
        'and the caller provides tdDate with a local time
        Dim startDate As Date = tdDate.Date
        Dim endDate As Date = startDate.AddDays(1)

        'Declaration required at this scope for later use of values in the error message
        Dim tdActWorkOld As Decimal = 0
        Dim remWorkOld As Decimal = 0

        'Daten lesen To reader
        Dim xdr As StatusingDataSet.AssignmentsRow = ReadAssignment(user, rowAbo)
        If xdr IsNot Nothing Then
            'read current values from PWA
            tdActWorkOld = ReadTDActWork(user, userSettings, rowAbo, tdDate)
            remWorkOld = xdr.ASSN_REM_WORK

            'Read TD and compare with new values
            Dim tolerance As Decimal = Math.Abs(tdActWorkOld - tdActWork)
            Dim toleranceWk As Decimal = Math.Abs(remWorkOld - remWork)

            '2011-11-05 - ignore changes that are less than 1 minute
            'this will prevent the job to exit in situations when the update fails due to unexpected changes smaller than 1 minute

            'determine if the date should be set as time phased edited
            Dim dateIsEditable As Date = Date.Today.Date
            If _ServerSettings.UpdateMode = ServerConst.UpdateModeFields.AfterCheckOut Then
                dateIsEditable = dateIsEditable.AddDays(1)
            End If
            Dim editedHistory As Boolean
            ' In AllTime mode, editedHistory is True for any day before the boundary. In Limited
            ' mode, it is True when the day lies at most BottomUpPlanningLimitDays after the
            ' boundary. For example, with a limit of 7 and today as the boundary, a day five days
            ' ahead gives 5, which is at most 7, and a past day always gives a negative number, so
            ' both are True.
            Select Case _ServerSettings.BottomUpPlanningMode
                Case ServerConst.BottomUpPlanningModeFields.AllTime
                    editedHistory = tdDate < dateIsEditable
                Case ServerConst.BottomUpPlanningModeFields.Limited
                    editedHistory = tdDate.Subtract(dateIsEditable).TotalDays <= _ServerSettings.BottomUpPlanningLimitDays
                Case Else
                    Throw New NotSupportedException("BottomUpPlanningMode not supported")
            End Select

            'Otherwise Actual Work would be also set to zero, each time remaining work reaches zero
            ' 2013-02-02 - added missing condition that tdActWork and actWork is zero
            Dim workIsZero As Boolean = (tdActWork = 0) And (actWork = 0)
            ' The flag forces a write even when both differences are below one minute. This
            ' happens only for a zero-work day inside the edited window, so the day is still sent
            ' as an explicit zero.
            Dim flagSetTdAsEdited As Boolean = editedHistory And workIsZero

            'write difference to PWA
            If tolerance >= 1000 OrElse toleranceWk >= 1000 OrElse flagSetTdAsEdited Then
                'Statusupdate vornehmen To writer
                Dim changeListWrapper As New ChangeListWrapper(_ServerSettings.LogSensitiveData)
                ' Actual work is sent as a timephased value for the one day. Remaining work is
                ' sent as an untimephased value only when updRemWork is set. The update-needed
                ' flag is added only when no submit follows. Any failure is wrapped with the
                ' assignment details and the change XML.
                Try
                    'Add the actual work
                    changeListWrapper.AddActualWorkChange(rowAbo, False, tdActWork, True, startDate, endDate)

                    'Add the remaining work
                    If updRemWork Then
                        changeListWrapper.AddRemainingWorkChange(rowAbo, False, remWork, False, startDate, endDate)
                    End If

                    If Not _ServerSettings.SendUpdateForAllUsers Then
                        changeListWrapper.AddUpdateNeededChange(rowAbo, False, True, False, startDate, endDate)
                    End If
                    StatusUpdate(userWindowsAccount, changeListWrapper)

                Catch ex As Exception
                    Throw CreateUpdateAssignmentFailedException(xdr, changeListWrapper, _psiExceptionHandler.Wrap(ex))
                End Try

                ' The submit step runs only when submitting is configured and the assignment has
                ' not been deleted in the project.
                If _ServerSettings.SendUpdateForAllUsers _
                    AndAlso Not xdr.WASSN_DELETED_IN_PROJ Then
                    'Bypass: update rem work only for one resource
                    'Concept: 
                    '1) start for first resource while timephased data was not lost
                    '2) submit updates (and update of rem work, because no update for rem work in case of existing timephased data)
                    '3) timephased information is lost 
                    '4) update for Overview Assignment field (general status update concept)
                    '4) and update rem work of first resource and timephased work and actualwork of all resources exactly on that day

                    'Statusupdate vornehmen To writer
                    Try
                        'Statussubmit durchführen, Bemerkung geben To writer
                        Dim assnUids(0) As Guid
                        assnUids(0) = assnGuid

                        Dim transComment As New Text.StringBuilder
                        ' The comment starts with the short date and shows hours rounded to two
                        ' decimals. For example, a day value of 270000 appears as 4.5h.
                        transComment.AppendFormat("{0}: ", tdDate.ToShortDateString())
                        transComment.AppendFormat(
                            "Day Actual Work: {0}h; Total Actual Work: {1}h; Remaining Work: {2}h; ",
                            Decimal.Round(tdActWork / 60000, 2),
                            Decimal.Round(actWork / 60000, 2),
                            Decimal.Round(remWork / 60000, 2)
                        )

                        transComment.AppendLine("sent by Garvilix Server")
                        StatusSubmit(assnUids, userWindowsAccount, ResUidRead(userWindowsAccount), transComment.ToString)
                    Catch ex As Exception
                        ' Submission failures get their own message and the assignment state in
                        ' Data. Each key is added once to a new exception, so Data.Add cannot hit
                        ' a duplicate.
                        Dim exWrap As New Exception("Sending Status Update for assignment to Status Manager failed",
                                                    _psiExceptionHandler.Wrap(ex))

                        exWrap.Data.Add("TASK_NAME", xdr.TASK_NAME)
                        exWrap.Data.Add("ASSN_START_DATE", xdr.ASSN_START_DATE)
                        exWrap.Data.Add("ASSN_FINISH_DATE", xdr.ASSN_FINISH_DATE)
                        exWrap.Data.Add("ASSN_TASK_MANAGEMENT_FLAGS", xdr.ASSN_TASK_MANAGEMENT_FLAGS)
                        exWrap.Data.Add("WASSN_DELETED_IN_PROJ", xdr.WASSN_DELETED_IN_PROJ)
                        exWrap.Data.Add("WASSN_ACTUALS_PENDING", xdr.WASSN_ACTUALS_PENDING)
                        exWrap.Data.Add("WASSN_LOCKDOWN_BY_MANAGER", xdr.WASSN_LOCKDOWN_BY_MANAGER)
                        Throw exWrap
                    End Try
                End If
            Else
                'differences are below toleranceWk - do not update PWA
                Dim strOut As New Text.StringBuilder
                strOut.Append("-> UpdateInPSC - Ignored to avoid unnecessary noise.")
                strOut.Append(TraceLog.GetAboString(rowAbo, _ServerSettings.LogSensitiveData))
                ' The ignored values are logged in hours rounded to four decimals. For example,
                ' 240500 appears as 4.0083, so differences below one minute remain visible.
                strOut.Append(String.Format(" ActWork for {0}: oldValue: {1} h, newValue: {2} h ", tdDate.ToShortDateString,
                                            Decimal.Round(tdActWorkOld / 60000, 4), Decimal.Round(tdActWork / 60000, 4)))
                strOut.AppendFormat(" RemWork for assignment: oldValue: {0} h, newValue: {1} h",
                                    Decimal.Round(remWorkOld / 60000, 4), Decimal.Round(remWork / 60000, 4))
                _traceLog.Information(strOut.ToString())

            End If
        End If

    End Sub


    ''' <summary>
    ''' Returns, and does not throw, an exception that carries the assignment's state and the change
    ''' XML that was to be sent. The change XML is included even when it is sensitive, because
    ''' GetCurrentXmlAsString is called with True.
    ''' </summary>
    Private Function CreateUpdateAssignmentFailedException(assignment As StatusingDataSet.AssignmentsRow,
                                                           changeListWrap As ChangeListWrapper,
                                                           innerException As Exception) As Exception
        Dim ex As New Exception("Updating assignment in PWA failed.", innerException)
        ex.Data.Add("TASK_NAME", assignment.TASK_NAME)
        ex.Data.Add("ASSN_START_DATE", assignment.ASSN_START_DATE)
        ex.Data.Add("ASSN_FINISH_DATE", assignment.ASSN_FINISH_DATE)
        ex.Data.Add("ASSN_TASK_MANAGEMENT_FLAGS", assignment.ASSN_TASK_MANAGEMENT_FLAGS)
        ex.Data.Add("WASSN_DELETED_IN_PROJ", assignment.WASSN_DELETED_IN_PROJ)
        ex.Data.Add("changeXml", changeListWrap.GetCurrentXmlAsString(True))
        Return ex
    End Function

    ''' <summary>
    ''' Returns the sender address and SMTP server straight from the configuration, without
    ''' contacting Project Server.
    ''' </summary>
    Friend Function GetSmtpInfo() As IPSC.mailInfo Implements IPSC.GetSmtpInfo

        Dim smtp As New IPSC.mailInfo
        With smtp
            .fromAddress = _ServerSettings.FromAddress
            .smtpServer = _ServerSettings.SmtpServer
        End With

        Return smtp

    End Function


#Region "Queue System"


    ''' <summary>Read publish and save log entries to identify recently changed project, resources and tasks in PSI</summary>
    Public Function FastLaneUsersReadAndDeleteQueue(Optional fromDate As Date = Nothing, Optional toDate As Date = Nothing) _
    As System.Collections.Specialized.StringCollection Implements IPSC.FastLaneUsersReadAndDeleteQueue
        ' Returns the accounts of resources on projects that were published successfully in the
        ' given window, with the claims prefix removed and each account listed once. Omitted dates
        ' default to Date.MinValue. Every matching project is read again from the published store,
        ' so a long window can cause many project reads.
        Dim result As New System.Collections.Specialized.StringCollection

        Dim queueStatus As QueueStatusDataSet = QueueReadPublishedProjectsByTimeSpan(fromDate, toDate)
        For Each rowData As QueueStatusDataSet.StatusRow In queueStatus.Status

            Dim dsProj As ProjectDataSet = ProjectRead(rowData.CorrelationGUID,
                ProjectWebSvc.DataStoreEnum.PublishedStore)

            'Ressources of projects
            For Each rowProjRes As ProjectDataSet.ProjectResourceRow In dsProj.ProjectResource

                ' Duplicates are detected on the stripped name with StringCollection.Contains,
                ' which compares case-sensitively.
                If Not rowProjRes.IsWRES_ACCOUNTNull AndAlso
                    Not [String].IsNullOrEmpty(rowProjRes.WRES_ACCOUNT) AndAlso
                    Not result.Contains(ClaimsRemovePrefix(rowProjRes.WRES_ACCOUNT)) Then

                    ' Users are kept without the claims prefix (see UsersRead), so FastLane names them so too.
                    result.Add(ClaimsRemovePrefix(rowProjRes.WRES_ACCOUNT))
                End If

            Next

        Next

        Return result
    End Function


    ''' <summary>
    ''' Asks the queue for successful project publish jobs in the window, sorted by completion time
    ''' with the newest first. Integer.MaxValue is passed as the upper limit for the number of jobs
    ''' returned. Failures are wrapped by the handler.
    ''' </summary>
    Private Function QueueReadPublishedProjectsByTimeSpan(timeFrom As DateTime, timeTo As DateTime) As QueueStatusDataSet

        Try
            Using queueSystem As QueueSystem = GetWebServiceProxy(Of QueueSystem)(QueueSystemWebServicePath)

                Return queueSystem.ReadAllJobStatus(
                    New JobState() {JobState.Success},
                    New QueueMsgType() {QueueMsgType.ProjectPublish},
                    timeFrom,
                    timeTo,
                    Integer.MaxValue,
                    True,
                    SortColumn.QueueCompletedTime,
                    SortOrder.Descending)

            End Using
        Catch ex As Exception
            Throw _psiExceptionHandler.Wrap(ex)
        End Try
    End Function

#End Region


#Region "Project WS"

    ''' <summary>
    ''' Lists the projects whose working draft has changes that are not yet published. The type
    ''' filter on the list applies to every component except P12. Each remaining project is read
    ''' again from the working store. It is added when it is a working project that is not checked
    ''' out and was saved after its last publish or was never published. Any error for one project
    ''' is logged, and that project is skipped.
    ''' </summary>
    Public Function ProjectsRead() As Projects Implements IPSC.ProjectsRead
        Dim dsProject As ProjectDataSet = ReadProjects()

        Dim projects As New Projects()

        For Each rowProject As ProjectDataSet.ProjectRow In dsProject.Project
            Try

                If _ServerSettings.ProjectServerComponent <> ServerConst.ProjectServerComponent.P12 Then
                    'Check PROJ_TYPE - available in archive database
                    Dim skipProject As Boolean = False

                    ' A null PROJ_TYPE and any type other than a working project are skipped with
                    ' a warning, because such projects cannot be read from the draft store.
                    If rowProject.IsPROJ_TYPENull Then
                        skipProject = True
                    ElseIf rowProject.PROJ_TYPE <> EProjType.WORKING_PROJECT Then
                        'skip checked out project
                        skipProject = True
                    End If

                    If skipProject Then
                        Dim sb As New Text.StringBuilder
                        sb.AppendFormat("Skipped project '{0}' of type ", rowProject.PROJ_NAME)
                        If rowProject.IsPROJ_TYPENull Then
                            sb.Append("NULL")
                        Else
                            sb.AppendFormat("{0}", rowProject.PROJ_TYPE)
                        End If

                        sb.Append(", because it's not available in the draft database.")
                        _traceLog.Warning(sb.ToString())
                        'skip this project
                        Continue For
                    End If
                End If

                'Read project with working draft
                Dim dsProjectWorkingDraft As ProjectDataSet = ProjectRead(rowProject.PROJ_UID,
                    ProjectWebSvc.DataStoreEnum.WorkingStore)

                If dsProjectWorkingDraft IsNot Nothing Then

                    ' Exactly one project row is expected. Any other count skips the project
                    ' silently, without a log entry.
                    If dsProjectWorkingDraft.Project.Count = 1 Then
                        With dsProjectWorkingDraft.Project(0)

                            'checked out projects are skipped
                            If .PROJ_TYPE = EProjType.WORKING_PROJECT AndAlso .IsPROJ_CHECKOUTBYNull Then
                                Dim msg As New System.Text.StringBuilder
                                'Default datetime
                                Dim isDesireToRead As Boolean = False
                                Dim lastPublishDate As DateTime = DateTime.MinValue

                                If .IsWPROJ_LAST_PUBNull Then
                                    'Project should be read
                                    isDesireToRead = True
                                Else
                                    lastPublishDate = .WPROJ_LAST_PUB
                                    ' For example, a last save at 10:00 and a last publish at
                                    ' 09:00 mean there are unpublished changes, so the project is
                                    ' added with the 09:00 publish date. A project that was never
                                    ' published is always added, with Date.MinValue.
                                    If .PROJ_LAST_SAVED > .WPROJ_LAST_PUB Then
                                        'Project should be read
                                        isDesireToRead = True
                                    End If
                                End If

                                If isDesireToRead Then
                                    projects.Add(rowProject.PROJ_UID, rowProject.PROJ_NAME, lastPublishDate, Date.MinValue)
                                    msg.Append("Reading")
                                Else
                                    msg.Append("Skipping")
                                End If
                                msg.AppendFormat(" project '{0}', last save {1}", rowProject.PROJ_NAME, .PROJ_LAST_SAVED)

                                If (Date.MinValue = lastPublishDate) Then
                                    msg.Append(", no last publish date")
                                Else
                                    msg.AppendFormat(", last publish {0}", lastPublishDate)
                                End If
                                _traceLog.Verbose(msg.ToString())

                            Else
                                _traceLog.Information("PROJ_TYPE: " & .PROJ_TYPE.ToString)
                                If Not .IsPROJ_CHECKOUTDATENull Then
                                    _traceLog.Information("PROJ_CHECKOUTDATE: " & .PROJ_CHECKOUTDATE.ToString)
                                End If
                                If Not .IsPROJ_CHECKOUTBYNull Then
                                    _traceLog.Information("PROJ_CHECKOUTBY: " & .PROJ_CHECKOUTBY.ToString)
                                End If
                                If Not .IsWPROJ_LAST_PUBNull Then
                                    _traceLog.Information("WPROJ_LAST_PUB: " & .WPROJ_LAST_PUB.ToString)
                                End If
                            End If
                        End With
                    End If
                Else
                    Dim sb As New System.Text.StringBuilder()
                    sb.AppendFormat("Skipped project {0}, because it cannot be retrieved from draft database.", rowProject.PROJ_NAME)
                    _traceLog.Warning(sb.ToString())
                End If

            Catch ex As Exception
                ' Catching per project keeps the loop running, so one broken project does not stop
                ' the list.
                _traceLog.Error(ex, $"Skipped project {rowProject.PROJ_NAME}, because unexpected exception occured")
            End Try
        Next

        Return projects
    End Function

    ''' <summary>
    ''' Returns the server's project list. Any failure is wrapped by the handler.
    ''' </summary>
    Private Function ReadProjects() As ProjectDataSet
        Try

            Using project As ProjectWebSvc.Project = GetWebServiceProxy(Of ProjectWebSvc.Project)(ProjectWebServicePath)
                Return project.ReadProjectList()
            End Using
        Catch ex As Exception
            Throw _psiExceptionHandler.Wrap(ex)
        End Try
    End Function

    ''' <summary>
    ''' Unlike most readers, failures are rethrown unwrapped. The project GUID is written into
    ''' HelpLink, which replaces any HelpLink the exception already had.
    ''' </summary>
    Private Function ProjectRead(projUid As Guid, store As ProjectWebSvc.DataStoreEnum) As ProjectDataSet
        Try
            Using project As ProjectWebSvc.Project = GetWebServiceProxy(Of ProjectWebSvc.Project)(ProjectWebServicePath)
                Return project.ReadProject(projUid, store)
            End Using
        Catch ex As Exception
            Dim sb As New StringBuilder()
            sb.AppendLine("projUid: " & projUid.ToString())
            ex.HelpLink = sb.ToString()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Queues a publish job under a new job GUID with an empty job name and returns without waiting
    ''' for the queue to process it.
    ''' </summary>
    Private Sub PublishProject(projUid As Guid)
        Try
            Using project As ProjectWebSvc.Project = GetWebServiceProxy(Of ProjectWebSvc.Project)(ProjectWebServicePath)
                Dim jobGuid As Guid = System.Guid.NewGuid()

                Dim jobName As String = String.Empty

                project.QueuePublish(jobGuid, projUid, True, jobName)

            End Using
        Catch ex As Exception
            Throw _psiExceptionHandler.Wrap(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Approves the pending status updates as status manager. P12 is rejected, and P14 to P17
    ''' proceed. For one layout only the configured PWA user may approve, compared
    ''' case-insensitively after double quotes are removed, and then no impersonation is used.
    ''' Otherwise accountName is impersonated. Errors during approval are only logged and the client
    ''' is reset, so they never reach the caller.
    ''' </summary>
    Private Sub ApproveAuto(accountName As String, impersonationUserGuid As Guid)
        Try
            If _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P12 Then
                Throw New System.NotSupportedException()
            ElseIf _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P14 OrElse
                _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P15 OrElse
                _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P16 OrElse
                _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P17 Then

                Try
                    If _ServerSettings.BodyLayoutFor = "Lormeren" Then
                        ' if the server account is configured for Status Manager, if both are equal
                        ' (ignoring the case) then do the AutoApproval for the server account
                        ' the account name passed to the method contains unnecessary double quotes, we have to remove them
                        Dim PwaUsername As String = _ServerSettings.PwaUsername.ToLower()
                        accountName = accountName.Replace("""", "")
                        If PwaUsername <> accountName.ToLower() Then
                            _traceLog.Warning($"Auto Approval can only be done for the PWA user set in Configuration ({PwaUsername}). Current user: {accountName}.")
                            Return
                        End If
                        DoAutoApprovalForStatusManager(accountName)
                    Else
                        'impersonate server account and call StatusManager
                        Using ImpersonateStatusingClient(StatusingClient, accountName, impersonationUserGuid)
                            DoAutoApprovalForStatusManager(accountName)
                        End Using
                    End If

                Catch ex As Exception
                    _traceLog.Error(ex)
                    'Remove used channel
                    StatusingClient.Abort()
                    StatusingClient = Nothing
                End Try
            Else
                Throw New NotSupportedException()
            End If

        Catch ex As System.NotSupportedException
            ' NotSupportedException is rethrown unwrapped so the caller can tell an unsupported
            ' version from a server failure.
            Throw
        Catch ex As Exception
            Throw _psiExceptionHandler.Wrap(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats passes until one pass leaves nothing to approve. Each pass reads the submitted
    ''' approvals and deletes the rows to skip. It then applies AcceptChanges so those rows leave
    ''' the table, and stops if none remain. Otherwise it sets an action on each remaining row,
    ''' saves the rows, queues the apply job and reads again.
    ''' </summary>
    Private Sub DoAutoApprovalForStatusManager(accountName As String)

        While True

            Dim xdsApprovals As StatusApprovalDataSet = _
            StatusingClient.ReadStatusApprovalsSubmitted(True)

            'Read To reader
            Dim approvalCount As Integer = xdsApprovals.StatusApprovals.Count
            _traceLog.Information(String.Format("{0} Status Updates found for Status Manager {1}",
                                                    approvalCount, accountName))
            For n = 0 To approvalCount - 1

                Dim xdaAssnApproval As StatusApprovalDataSet.StatusApprovalsRow = xdsApprovals.StatusApprovals(n)


                ' Rows from index 500 onward and delete requests that carry actual work are
                ' removed from this pass. This caps one pass at 500 approvals, and the later rows
                ' stay submitted on the server for the next read.
                If n >= 500 OrElse
                    (RejectAssignDeleteRequestWithActualWork(xdsApprovals.StatusApprovals(n))) Then

                    _traceLog.Warning(String.Format("-> {0} {1} {2} ignored, because Delete Request has actual work.", xdaAssnApproval.PROJ_NAME,
                                                xdaAssnApproval.TASK_NAME, xdaAssnApproval.RES_NAME))
                    xdaAssnApproval.Delete()

                Else
                    _traceLog.Verbose(String.Format("-> {0} {1} {2} ", xdaAssnApproval.PROJ_NAME,
                                                xdaAssnApproval.TASK_NAME, xdaAssnApproval.RES_NAME))
                End If


            Next

            ' AcceptChanges removes the deleted rows and marks the rest unchanged, so the
            ' HasChanges test below reflects only the actions assigned in the next loop.
            xdsApprovals.AcceptChanges()

            If xdsApprovals.StatusApprovals.Count = 0 Then
                Exit While
            End If

            ' Each remaining row gets an action: reject when RejectRenkesArchivalUpdates matches,
            ' and the submitted-or-edited action otherwise.
            For Each xdaAssnApproval As StatusApprovalDataSet.StatusApprovalsRow In xdsApprovals.StatusApprovals.Rows

                If RejectRenkesArchivalUpdates(xdaAssnApproval) Then
                    'Bypass for accepting update during 24. / 25. Juli 2013
                    xdaAssnApproval.ASSN_TRANS_ACTION_ENUM = EStatusUpdateAction.Reject
                Else
                    xdaAssnApproval.ASSN_TRANS_ACTION_ENUM = EStatusUpdateAction.SubmittedOrEditedPendingApproval
                End If

            Next

            If xdsApprovals.HasChanges() Then
                _traceLog.Verbose(String.Format("Approving {0} Status Updates", xdsApprovals.StatusApprovals.Count))
                ' The rows are saved first, and the apply job is then queued under a new GUID for
                ' each pass. The job runs asynchronously on the server.
                StatusingClient.UpdateStatusApprovals(xdsApprovals)
                _traceLog.Verbose("UpdateStatusApprovals done")

                Dim guidJob As Guid = Guid.NewGuid()
                StatusingClient.QueueApplyStatusApprovals(guidJob, "Approving all status updates via AutoApproval")
                _traceLog.Verbose("QueueApplyStatusApprovals done")

            End If

        End While

    End Sub

    Private Function RejectAssignDeleteRequestWithActualWork(approval As StatusApprovalDataSet.StatusApprovalsRow) As Boolean
        ' True only for a delete request whose actual work is above zero. A delete request without
        ' actual work passes and can be approved.
        Return (approval.ASSN_ACT_WORK > 0) And (approval.ASSN_TRANS_TYPE_ENUM = EStatusUpdateType.AssignDeleteRequest)
    End Function

    ''' <summary>
    ''' Matches only approvals with one fixed resource name, a fixed submit day, a fixed start day
    ''' and zero work, and returns False for everything else. The submit date is rebuilt from year,
    ''' month and day, so its time of day is ignored. The start date is compared exactly, so a start
    ''' that has a time part never matches.
    ''' </summary>
    Private Function RejectRenkesArchivalUpdates(approval As StatusApprovalDataSet.StatusApprovalsRow) As Boolean

        'Bypass for accepting update during 24. / 25. Juli 2013

        If approval.RES_NAME = "Jane Roe" Then
            If New Date(approval.ASSN_TRANS_SUBMIT_DATE.Year, approval.ASSN_TRANS_SUBMIT_DATE.Month, approval.ASSN_TRANS_SUBMIT_DATE.Day) =
                New Date(2013, 7, 24) Then
                If approval.ASSN_START_DATE = New Date(2013, 7, 25) Then
                    If approval.ASSN_WORK = 0 Then
                        'reject / delete assignments
                        Return True

                    End If
                End If
            End If
        End If

        Return False

    End Function


    ''' <summary>
    ''' Reads the published project and filters its tasks by GUID. One match returns the task and
    ''' fills the project name and the resource names. No match or a missing project returns
    ''' Nothing, and several matches throw. On any error the GUIDs and whatever names were already
    ''' filled are added to Data before the rethrow.
    ''' </summary>
    Private Function TaskReadWithProjNameAndResNames(taskUid As Guid, projUid As Guid, ByRef projName As String, ByRef resNames As String) As ProjectDataSet.TaskRow
        Try
            Dim dsPrj As ProjectDataSet = ProjectRead(projUid, ProjectWebSvc.DataStoreEnum.PublishedStore)
            If dsPrj Is Nothing Then
                Return Nothing
            End If

            Dim fil As String = String.Format("TASK_UID='{0}'", taskUid)
            Dim view As New DataView(dsPrj.Task, fil, "TASK_UID ASC", DataViewRowState.CurrentRows)
            If view.Count = 1 Then
                projName = GetProjName(dsPrj)
                ' The same TASK_UID filter is applied to the Assignment table, so resNames lists
                ' every resource assigned to this task.
                resNames = GetResNames(dsPrj, fil, "TASK_UID ASC", projUid)
                Return GetRowTask(view)
            ElseIf view.Count = 0 Then
                Return Nothing
            Else
                Throw New ApplicationException("Multiple tasks found")
            End If
        Catch ex As Exception
            ex.Data.Add("ProjUID", projUid)
            ex.Data.Add("TaskUid", taskUid)
            ex.Data.Add("ProjectName", projName)
            ex.Data.Add("ResourceNames", resNames)
            Throw
        End Try

    End Function

    Private Function GetRowTask(dvTask As DataView) As ProjectDataSet.TaskRow
        ' Assumes the view holds at least one row. The only caller checks that it holds exactly
        ' one.
        Return CType(dvTask(0).Row, ProjectDataSet.TaskRow)
    End Function

    Private Function GetProjName(ds As ProjectDataSet) As String
        ' Takes the first project row of the dataset and cuts the name to 99 characters.
        Dim rowPrj As ProjectDataSet.ProjectRow = ds.Project(0)
        Return rowPrj.PROJ_NAME.Substring(0, Math.Min(rowPrj.PROJ_NAME.Length, 99))
    End Function

    ''' <summary>
    ''' Joins the names of the assigned resources with commas. Each name is cut to 149 characters,
    ''' and so is the whole list. Every assignment's resource must have a ProjectResource row,
    ''' otherwise FindBy returns Nothing and the null test throws. For example, the names "", "Ann"
    ''' and "Bob" give ",Ann,Bob,", which Trim turns into "Ann,Bob".
    ''' </summary>
    Private Function GetResNames(ds As ProjectDataSet, fil As String, sor As String, projUid As Guid) As String
        Dim resNames As String = ""
        Dim viewAssignments As New DataView(ds.Assignment, fil, sor, DataViewRowState.CurrentRows)
        For Each rowView As DataRowView In viewAssignments
            Dim rowAssn As ProjectDataSet.AssignmentRow = CType(rowView.Row, ProjectDataSet.AssignmentRow)
            Dim rowProjRes As ProjectDataSet.ProjectResourceRow = ds.ProjectResource.FindByRES_UIDPROJ_UID(rowAssn.RES_UID, projUid)

            Dim resName As String = String.Empty
            If Not rowProjRes.IsRES_NAMENull Then
                resName = rowProjRes.RES_NAME.Substring(0, Math.Min(rowProjRes.RES_NAME.Length, 149))
            End If

            resNames = resNames & resName & ","
        Next
        ' Trim removes only the leading and trailing commas. An empty name in the middle leaves a
        ' double comma.
        resNames = resNames.Trim(","c)
        resNames = resNames.Substring(0, Math.Min(resNames.Length, 149))

        Return resNames
    End Function

    ''' <summary>
    ''' Finds the assignment by GUID in the published project and fills the project name (cut to 99
    ''' characters), the resource name (cut to 149 characters) and the plain-text task notes. The
    ''' assignment's task must be present in the same dataset, because the first row of the task
    ''' view is taken without a count check.
    ''' </summary>
    Private Function AssnRead(assnUid As Guid, projUid As Guid, ByRef projName As String, ByRef resName As String, ByRef taskNotes As String) As ProjectDataSet.AssignmentRow
        Dim dsPrj As ProjectDataSet = ProjectRead(projUid, ProjectWebSvc.DataStoreEnum.PublishedStore)
        Dim fil As String = String.Format("ASSN_UID='{0}'", assnUid)
        Dim viewAssignments As New DataView(dsPrj.Assignment, fil, "TASK_UID ASC", DataViewRowState.CurrentRows)
        If viewAssignments.Count = 1 Then
            Dim rowPrj As ProjectDataSet.ProjectRow = dsPrj.Project(0)
            projName = rowPrj.PROJ_NAME.Substring(0, Math.Min(rowPrj.PROJ_NAME.Length, 99))

            Dim rowAssign As ProjectDataSet.AssignmentRow = CType(viewAssignments(0).Row, ProjectDataSet.AssignmentRow)
            Dim rowProjRes As ProjectDataSet.ProjectResourceRow = dsPrj.ProjectResource.FindByRES_UIDPROJ_UID(rowAssign.RES_UID, rowPrj.PROJ_UID)
            If rowProjRes.IsRES_NAMENull Then
                resName = String.Empty
            Else
                resName = rowProjRes.RES_NAME.Substring(0, Math.Min(rowProjRes.RES_NAME.Length, 149))
            End If

            Dim fil2 As String = String.Format("TASK_UID='{0}'", rowAssign.TASK_UID)
            Dim dvTasks As New DataView(dsPrj.Task, fil2, "TASK_UID ASC", DataViewRowState.CurrentRows)
            Dim rowTask As ProjectDataSet.TaskRow = CType(dvTasks(0).Row, ProjectDataSet.TaskRow)
            If Not rowTask.IsTASK_NOTESNull Then
                taskNotes = ConvertTaskNotes(rowTask.TASK_NOTES)
            End If

            Return rowAssign
        ElseIf viewAssignments.Count = 0 Then
            Return Nothing
        Else
            Throw New ApplicationException("Multiple tasks found")
        End If
    End Function

#End Region

#Region "Resource WS"

    Private Function ResourceRead(windowsAccount As String) As ResourceDataSet.ResourcesRow
        ' ResourceDsRead guarantees exactly one row, so taking the first row is always valid here.
        Dim resDataSet As ResourceDataSet = ResourceDsRead(windowsAccount)
        Return resDataSet.Resources(0)
    End Function

    ''' <summary>
    ''' Adds the claims prefix back when it is enabled and builds a PSI filter. The filter requests
    ''' the account and e-mail columns of the resource whose account equals that value. Anything
    ''' other than exactly one match throws ResourceNotFoundException, whose message includes the
    ''' claims hint when claims are enabled.
    ''' </summary>
    Private Function ResourceDsRead(windowsAccount As String) As ResourceDataSet

        'If claims based authentication is enabled add the special prefix back
        windowsAccount = ClaimsAddWinPrefix(windowsAccount)

        Dim ds As New ResourceDataSet
        Dim f As New Filter
        f.FilterTableName = ds.Resources.TableName
        Dim f1 As New Filter.Field(ds.Resources.TableName, ds.Resources.WRES_ACCOUNTColumn.ColumnName)
        f.Fields.Add(f1)
        Dim f2 As New Filter.Field(ds.Resources.TableName, ds.Resources.WRES_EMAILColumn.ColumnName)
        f.Fields.Add(f2)
        Dim opers As New Filter.FieldOperator(Filter.FieldOperationType.Equal, ds.Resources.WRES_ACCOUNTColumn.ColumnName, windowsAccount)
        f.Criteria = opers
        Dim filterXML As String = f.GetXml

        Dim dsRes As ResourceDataSet = ResourcesRead(filterXML)
        If dsRes.Resources.Rows.Count = 1 Then
            Return dsRes
        Else

            Dim msg As New StringBuilder()
            msg.AppendFormat("Resource with Windows account {0} not found in Project Server. ", windowsAccount)
            msg.AppendFormat("Please make sure that all users configured in Garvilix Server are valid Project Server users. ")

            If _ServerSettings.ClaimsBasedAuthenticationEnabled Then
                msg.AppendFormat("You are have enabled claims-based authentication. Please make sure that the user logon account of all users starts with i:0#.w| ")
            End If

            Dim ex = New ResourceNotFoundException(msg.ToString())
            ex.HelpLink = "http://community.example/forums/thread/511.aspx"
            Throw ex
        End If
    End Function

    ''' <summary>
    ''' Returns the cached resource GUID for the account, or reads the resource and caches its GUID.
    ''' An unknown account throws from ResourceRead before the Add, so failures are never cached and
    ''' are retried on the next call.
    ''' </summary>
    Private Function ResUidRead(strWindowsAccount As String) As Guid
        If _windowsAccountToResourceUidMapping.ContainsKey(strWindowsAccount) Then
            Return _windowsAccountToResourceUidMapping.Item(strWindowsAccount)

        Else
            Dim dataRow As ResourceDataSet.ResourcesRow = Me.ResourceRead(strWindowsAccount)

            _windowsAccountToResourceUidMapping.Add(strWindowsAccount, dataRow.RES_UID)
            Return dataRow.RES_UID
        End If
    End Function


    ''' <summary>
    ''' An empty filter reads every resource in the pool. Failures get the filter XML in Data and
    ''' are rethrown unwrapped.
    ''' </summary>
    Private Function ResourcesRead(filterXML As String) As ResourceDataSet
        Try
            Using resource As Resource = GetWebServiceProxy(Of Resource)(ResourceWebServicePath)
                Return resource.ReadResources(filterXML, False)
            End Using
        Catch ex As Exception
            ex.Data.Add("filterXML", filterXML)
            Throw
        End Try
    End Function

    Private Function ResourceRead(resUid As Guid) As ResourceDataSet

        ' No error handling is done here, so exceptions reach the caller as they are thrown by the
        ' proxy.
        Using resource As Resource = GetWebServiceProxy(Of Resource)(ResourceWebServicePath)
            Return resource.ReadResource(resUid)
        End Using
    End Function

    ''' <summary>
    ''' Returns the name and e-mail address through ByRef arguments and writes an empty string for
    ''' DBNull. An unknown GUID throws ApplicationException. The pool view is loaded on the first
    ''' call and then reused.
    ''' </summary>
    Private Sub ResourceInfoRead(resUid As Guid, ByRef ResourceName As String, ByRef EMailAddress As String)

        If m_dvResource Is Nothing Then
            m_dvResource = ResourceViewCreate()
        End If

        Dim idx As Integer = m_dvResource.Find(resUid)
        If idx <> -1 Then
            If Not IsDBNull(m_dvResource(idx)("RES_NAME")) Then
                ResourceName = CType(m_dvResource(idx)("RES_NAME"), String)
            Else
                ResourceName = ""
            End If
            If Not IsDBNull(m_dvResource(idx)("WRES_EMAIL")) Then
                EMailAddress = CType(m_dvResource(idx)("WRES_EMAIL"), String)
            Else
                EMailAddress = ""
            End If
        Else
            Dim sb As New StringBuilder
            sb.AppendFormat("User with RES_UID='{0}' does not exist in Enterprise Resource Pool.", resUid)
            Throw New ApplicationException(sb.ToString)
        End If

    End Sub

    Private Function ResourceViewCreate() As DataView
        ' Reads the whole pool and sorts it by RES_UID, so Find can search by GUID.
        Dim dataset As ResourceDataSet = ResourcesRead(String.Empty)
        Dim dvview As New DataView(dataset.Resources, String.Empty, "RES_UID", DataViewRowState.CurrentRows)
        Return dvview
    End Function

#End Region


#Region "Status WS"

    ''' <summary>
    ''' Reads statusing data as the given user. P12 uses an SSP proxy, P14 and P15 use the cached
    ''' WCF client and convert the result to the local dataset type, and any other component throws
    ''' NotSupportedException. With doExceptionHandling set, failures get row errors and call
    ''' parameters added to Data, and for one layout the date range is probed, before the original
    ''' exception is rethrown.
    ''' </summary>
    Private Function StatusRead(impersonationUserAccount As String, assnUid As Guid, startDate As Date, endDate As Date, Optional doExceptionHandling As Boolean = True) As StatusingDataSet

        ' The GUID is resolved before the Try block, so an unknown account throws
        ' ResourceNotFoundException without the Data details added below.
        Dim impersonationUserGuid As Guid = ResUidRead(impersonationUserAccount)

        'result data set of Garvilix's StatusRead function
        Dim xdReaderRes As New StatusingDataSet()

        'Project Server webservices data set
        Dim tempDataSet As New SvcStatusing.StatusingDataSet

        Try
            'setting up the ImpersonationContext
            If _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P12 Then
                Using statReader As StatusingDerived = GetSSPWebServiceProxy(Of StatusingDerived)(StatusingWebServicePath)

                    ImpersonateStatusingDerived(statReader, impersonationUserAccount, impersonationUserGuid)
                    Return statReader.ReadStatus(assnUid, startDate, endDate)
                End Using

            ElseIf _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P14 _
            OrElse _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P15 Then
                Try
                    Using ImpersonateStatusingClient(StatusingClient, impersonationUserAccount, impersonationUserGuid)
                        ' The result is kept in tempDataSet so that the catch block can list row
                        ' errors from the same service dataset.
                        tempDataSet = StatusingClient.ReadStatus(assnUid, startDate, endDate)
                        Using tempDataSet
                            'perform the datasets merging to produce an old version dataset (P12)
                            Return dsStatusingToP12(tempDataSet, impersonationUserAccount)
                        End Using
                    End Using

                Catch ex As Exception
                    'if other exceptions are thrown, dispose the statusing client as different bindings doesn't allow invalid channel faulting
                    'the channel has to be re-created on next API call
                    StatusingClient.Abort()
                    ' The channel is discarded so that the next statusing call builds a new client
                    ' instead of reusing a faulted one.
                    StatusingClient = Nothing
                    Throw
                End Try
            Else
                Throw New NotSupportedException()
            End If


        Catch ex As Exception
            If doExceptionHandling Then
                Dim strB As New StringBuilder
                Dim resError As String = ""
                ' When the read itself threw, tempDataSet is still the empty dataset created
                ' above, so the listing is empty and the count is 0.
                For Each row As SvcStatusing.StatusingDataSet.AssignmentsRow In tempDataSet.Assignments.Rows
                    resError = row.RowError
                    If Not String.IsNullOrEmpty(resError) Then
                        strB.AppendLine(" Task UID: " & row.TASK_UID.ToString & "Task Name: " & row.TASK_NAME & " Project Name: " & row.PROJ_NAME & vbCrLf & " Error: " & resError)
                    End If
                Next

                'add error message
                ex.Data.Add("Status Read Assignments Count", tempDataSet.Assignments.Rows.Count)
                ex.Data.Add("Status Read Assignments", strB.ToString())
                ex.Data.Add("impersonationUserGuid", impersonationUserGuid.ToString())
                ex.Data.Add("impersonatedUserAccount", impersonationUserAccount)
                ex.Data.Add("asssnUid", assnUid.ToString())
                ex.Data.Add("startDate", startDate.ToString())
                ex.Data.Add("endDate", endDate.ToString())

                ' Only the DORRAVEL layout probes the date range. The probe only logs, and the
                ' original exception is still rethrown.
                If _ServerSettings.BodyLayoutFor = "DORRAVEL" Then
                    'try to read status period by period, and log problematic periods 
                    '(which likely lead to a StatusRead failure)
                    HandleErrorInStatusRead(impersonationUserAccount, assnUid, New Date(2005, 1, 1), New Date(2030, 12, 31), 1)
                End If

            End If
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Each pass logs the current range and reads its first half. If that read fails, the range
    ''' becomes the first half. Otherwise the second half is read, and the range becomes the second
    ''' half if that read fails. The loop ends only through the counter after 15 passes, so a range
    ''' where both halves succeed is read again unchanged.
    ''' </summary>
    Private Sub HandleErrorInStatusRead(impersonationUserAccount As String, assnUid As Guid, startDate As Date, endDate As Date, repetitionCounter As Integer)
        'sometime the status read fails for specific date ranges
        'we need a way to recover the Actual Work by reading the TD period by period
        'the logic below is a divide-and-conquere algorithm that reads the TD 
        'if there is an error reading the completed half of the period, it will continue reading the other half of the period
        'repetition counter is used to stop infinite loops
        Do
            _traceLog.Error(String.Format("StatusRead Error ({0}) occured between {1} and {2}.", repetitionCounter, startDate.Date, endDate.Date))

            ' The range is measured in whole days, and half of it is passed to AddDays as a
            ' Double. For example, 9 days give a split 4.5 days after the start.
            Dim tolerance As Integer = (endDate - startDate).Days
            Dim firstHalfStartDate As Date = startDate
            Dim firstHalfEndDate As Date = startDate.AddDays(tolerance / 2)
            Dim secondHalfStartDate As Date = firstHalfEndDate
            Dim secondHalfEndDate As Date = endDate

            Dim hasError As Boolean = False

            'Try to read the first half period of the current period
            Try
                ' doExceptionHandling is False so that the probe reads add no Data and cannot
                ' start another probe recursively.
                StatusRead(impersonationUserAccount, assnUid, firstHalfStartDate, firstHalfEndDate, False)
            Catch ex As Exception
                hasError = True
                startDate = firstHalfStartDate
                endDate = firstHalfEndDate
            End Try

            If hasError = False Then
                Try
                    StatusRead(impersonationUserAccount, assnUid, secondHalfStartDate, secondHalfEndDate, False)
                Catch ex As Exception
                    startDate = secondHalfStartDate
                    endDate = secondHalfEndDate
                End Try
            End If
            repetitionCounter = repetitionCounter + 1
        Loop While (repetitionCounter <= 15)
    End Sub

    ''' <summary>
    ''' Reads daily timephased data for the assignment from the abo's start day to the day after its
    ''' end, with an interval of 24*60 minutes. On P12, access-denied faults are treated as a
    ''' deleted assignment and give an empty dataset. On P14 and P15, every failure resets the
    ''' client. Other fault and SOAP errors become ApplicationException with the server's error
    ''' text.
    ''' </summary>
    Private Function TimephasedDataRead(abo As datasetAbos.AbosRow, accountName As String, impersonationUserGuid As Guid) As StatusingTimephasedActualsDataSet
        'plus 1 day to ensure the last day time phased data is included
        'status schedule ends with the project schedule (midnight 00:00) of the end date
        'so we need to adjust it to midnight 00:00 of the next day
        Dim endDate As Date = abo.EndDate.Date.AddDays(1)

        If _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P12 Then
            Try
                Using statReader As StatusingDerived = GetSSPWebServiceProxy(Of StatusingDerived)(StatusingWebServicePath)

                    ImpersonateStatusingDerived(statReader, accountName, impersonationUserGuid)
                    Using statReader
                        ' The function's own name is used as the result variable, so the catch
                        ' blocks below can test whether anything was already read.
                        TimephasedDataRead = statReader.ReadStatusTimephasedData(abo.ProjGUID, abo.AssnGUID, abo.StartDate.Date, endDate, 24 * 60)

                        If TimephasedDataRead Is Nothing Then
                            ' ThrowNoTDEx raises inside the Try block, so its ApplicationException
                            ' reaches the general catch below and gets the call parameters added
                            ' before it is rethrown.
                            ThrowNoTDEx()
                        End If
                    End Using

                End Using
            Catch ex As FaultException
                Dim errorString = _psiExceptionHandler.GetPSClientError(ex)
                If errorString.IndexOf("GeneralSecurityAccessDenied") <> -1 Then
                    _traceLog.Verbose("Assignment has already been deleted (FaultGeneralSecurityAccessDenied)")
                    If TimephasedDataRead Is Nothing Then
                        TimephasedDataRead = New StatusingTimephasedActualsDataSet
                    End If
                    Return TimephasedDataRead
                Else
                    Throw New ApplicationException(errorString)
                End If
            Catch ex As SoapException
                Dim errorString = _psiExceptionHandler.GetPSClientError(ex)
                If errorString.IndexOf("GeneralSecurityAccessDenied") <> -1 Then
                    _traceLog.Verbose("Assignment has already been deleted (SoapGeneralSecurityAccessDenied)")
                    If TimephasedDataRead Is Nothing Then
                        TimephasedDataRead = New StatusingTimephasedActualsDataSet
                    End If
                    Return TimephasedDataRead
                Else
                    Throw New ApplicationException(errorString)
                End If
            Catch ex As Exception
                ex.Data.Add("projUid", (abo.ProjGUID).ToString())
                ex.Data.Add("asssnUid", (abo.AssnGUID).ToString())
                ex.Data.Add("startDate", abo.StartDate.Date.ToString())
                ex.Data.Add("endDate", endDate.ToString())
                ex.Data.Add("UserName", accountName)
                Throw
            End Try
        ElseIf _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P14 OrElse
                    _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P15 Then
            Try
                Using ImpersonateStatusingClient(StatusingClient, accountName, impersonationUserGuid)

                    'Get the data and disposed the cached IDisposable objects
                    Using tempTimephased = _
                            StatusingClient.ReadStatusTimephasedData(abo.ProjGUID, abo.AssnGUID,
                                                                 abo.StartDate.Date, endDate,
                                                                 24 * 60)

                        If tempTimephased Is Nothing Then
                            ThrowNoTDEx()
                        End If

                        ' The WCF dataset is copied into the local typed dataset. Only its
                        ' timephased table is merged.
                        TimephasedDataRead = dsStatusingToP12(tempTimephased)
                    End Using
                End Using

            Catch ex As FaultException
                Dim errorString = _psiExceptionHandler.GetPSClientError(ex)
                'restart the connection if the FaultException is caused not by the use of the wrong binding
                StatusingClient.Abort()
                StatusingClient = Nothing
                Throw New ApplicationException(errorString)

            Catch ex As SoapException
                Dim errorString = _psiExceptionHandler.GetPSClientError(ex)
                'restart the connection if the FaultException is caused not by the use of the wrong binding
                StatusingClient.Abort()
                StatusingClient = Nothing
                Throw New ApplicationException(errorString)
            Catch ex As Exception
                'restart the connection if the FaultException is caused not by the use of the wrong binding
                StatusingClient.Abort()
                StatusingClient = Nothing
                Throw
            End Try
        Else
            Throw New NotSupportedException()
        End If

    End Function

    ''' <summary>
    ''' Always throws an ApplicationException telling the operator to check the assignment in PWA.
    ''' HelpLink is set to an empty string.
    ''' </summary>
    Private Sub ThrowNoTDEx()
        Dim strb As New System.Text.StringBuilder
        strb.Append("Project Server did not return timephased data for assignment or user inactive. Please go to PWA My Work/Tasks and log on with the user to find the cause. ")
        strb.Append("Please make sure that the user is active. ")
        strb.Append("Check that the duration of the assignment in Project is correct and try to republish this assignment with Project Pro. ")
        Dim ex As New ApplicationException(strb.ToString())
        ex.HelpLink = ""
        Throw ex
    End Sub

    Private Sub StatusUpdate(accountName As String, changes As ChangeListWrapper)
        ' Every newline in the change text is followed by 22 spaces, so a multi-line change list
        ' lines up under the log header.
        Dim text As String = changes.ToString().Replace(Environment.NewLine, Environment.NewLine & "                      ")
        _traceLog.Verbose("Status update sent to PWA:" & Environment.NewLine & "                      " & text)

        Dim changeXml As String = changes.GetCurrentXmlAsString(True)
        StatusUpdate(accountName, ResUidRead(accountName), changeXml)
    End Sub

    ''' <summary>
    ''' Writes the change XML while impersonating the account. On P14 and P15 the client is aborted
    ''' in Finally after every update, whether it succeeded or failed, so each update uses a fresh
    ''' channel afterwards. Only FaultException and SoapException are converted to
    ''' ApplicationException, and other exceptions pass through unchanged.
    ''' </summary>
    Private Sub StatusUpdate(accountName As String, impersonationUserGuid As Guid, changeXml As String)
        Try
            If _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P12 Then
                Using statWriter As StatusingDerived = GetSSPWebServiceProxy(Of StatusingDerived)(StatusingWebServicePath)

                    ImpersonateStatusingDerived(statWriter, accountName, impersonationUserGuid)
                    statWriter.UpdateStatus(changeXml)
                End Using
            ElseIf _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P14 _
            OrElse _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P15 Then
                Try
                    Using ImpersonateStatusingClient(StatusingClient, accountName, impersonationUserGuid)
                        StatusingClient.UpdateStatus(changeXml)
                    End Using
                Finally
                    StatusingClient.Abort()
                    StatusingClient = Nothing
                End Try
            Else
                Throw New NotSupportedException()
            End If

        Catch ex As FaultException
            Throw New ApplicationException(_psiExceptionHandler.GetPSClientError(ex))
        Catch ex As SoapException
            Throw New ApplicationException(_psiExceptionHandler.GetPSClientError(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Validates change XML against the ChangeList.xsd schema, which is embedded as a resource
    ''' under this class's namespace. It returns True when the XML is valid. Otherwise it rethrows
    ''' schema or parsing errors with the line and position written into HelpLink. Because Validate
    ''' gets no handler, the first validation error throws.
    ''' </summary>
    Private Function ValidateChangeXml(changeXml As String) As Boolean

        Try
            Dim doc As New XmlDocument()
            Dim schema As XmlSchema = Nothing


            Dim names As String() = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceNames
            For Each str As String In names
                Dim i As Integer = 0
            Next

            schema =
                XmlSchema.Read(
                    New XmlTextReader(Me.GetType().Assembly.GetManifestResourceStream(
                        Me.GetType().Namespace.ToString() + ".ChangeList.xsd")),
                    Nothing)

            doc.Schemas.Add(schema)

            doc.LoadXml(changeXml)

            doc.Validate(Nothing)

            Return True

        Catch ex As XmlSchemaValidationException
            ex.HelpLink = "ChangeList XML does not validate against the schema:" & vbCrLf _
                & ex.LineNumber & ":" & ex.LinePosition
            Throw
        Catch ex As XmlException
            ex.HelpLink = "ChangeList XML is not well-formed:" & vbCrLf _
                & ex.LineNumber & ":" & ex.LinePosition
            Throw
        Catch ex As Exception
            ex.HelpLink = "An error occured during XML validation:" & vbCrLf
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Resolves the impersonation GUID from the account in the user settings and submits with that
    ''' account.
    ''' </summary>
    Public Sub StatusSubmit(assnUids() As Guid, userSettings As ClientConfiguration.ClientConfigurationRow, transComment As String) Implements IPSC.StatusSubmit
        Dim accountName As String = userSettings.WindowsAccount
        Dim impersonationUserGuid As Guid = ResUidRead(accountName)
        StatusSubmit(assnUids, accountName, impersonationUserGuid, transComment)
    End Sub

    ''' <summary>
    ''' Submits the listed assignments to their status manager with the comment, while impersonating
    ''' the account. Unlike StatusUpdate, the P14 and P15 client is reset only when the submit
    ''' fails. Fault and SOAP errors are converted to ApplicationException with the server's text.
    ''' </summary>
    Private Sub StatusSubmit(assnUids() As Guid, accountName As String, impersonationUserGuid As Guid, transComment As String)
        Try
            If _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P12 Then
                Using statWriter As StatusingDerived = GetSSPWebServiceProxy(Of StatusingDerived)(StatusingWebServicePath)

                    ImpersonateStatusingDerived(statWriter, accountName, impersonationUserGuid)
                    statWriter.SubmitStatus(assnUids, transComment)
                End Using
            ElseIf _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P14 OrElse
                    _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P15 Then
                Try
                    Using ImpersonateStatusingClient(StatusingClient, accountName, impersonationUserGuid)

                        StatusingClient.SubmitStatus(assnUids, transComment)
                    End Using

                Catch ex As Exception
                    'restart the connection if the FaultException is caused not by the use of the wrong binding
                    StatusingClient.Abort()
                    StatusingClient = Nothing
                    Throw
                End Try
            Else
                Throw New NotSupportedException()
            End If


        Catch ex As FaultException
            Throw New ApplicationException(_psiExceptionHandler.GetPSClientError(ex))
        Catch ex As SoapException
            Throw New ApplicationException(_psiExceptionHandler.GetPSClientError(ex))
        End Try

    End Sub

    ''' <summary>
    ''' Reads the published RTF note of a task as the user and converts it to plain text capped at
    ''' 3500 characters. Only SoapException is converted here, so a FaultException from the WCF path
    ''' is rethrown after the client reset.
    ''' </summary>
    Private Function TaskNotesRead(taskUid As Guid, accountName As String, impersonationUserGuid As Guid) As String
        Dim rtf As Byte() = Nothing
        Try
            If _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P12 Then
                Using statReader As StatusingDerived = GetSSPWebServiceProxy(Of StatusingDerived)(StatusingWebServicePath)

                    ImpersonateStatusingDerived(statReader, accountName, impersonationUserGuid)
                    rtf = statReader.ReadPublishedNoteForTask(taskUid)

                End Using
            ElseIf _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P14 OrElse
                    _ServerSettings.ProjectServerComponent = ServerConst.ProjectServerComponent.P15 Then
                Try
                    Using ImpersonateStatusingClient(StatusingClient, accountName, impersonationUserGuid)

                        rtf = StatusingClient.ReadPublishedNoteForTask(taskUid)
                    End Using
                Catch ex As Exception
                    'restart the connection if the FaultException is caused not by the use of the wrong binding
                    StatusingClient.Abort()
                    StatusingClient = Nothing
                    Throw
                End Try
            Else
                Throw New NotSupportedException()
            End If


            Return TaskNotesConvert(rtf)
        Catch ex As SoapException
            Throw New ApplicationException(_psiExceptionHandler.GetPSClientError(ex))
        End Try

    End Function

    ''' <summary>
    ''' Decodes the bytes as ASCII, loads them into a RichTextBox as RTF, takes its Text and
    ''' truncates the result to 3500 characters. Nothing gives an empty string. The control is
    ''' created for each call and disposed in Finally, whether the conversion succeeded or failed.
    ''' </summary>
    Private Function TaskNotesConvert(input As Byte()) As String
        If input Is Nothing Then
            Return ""
        End If

        Try
            Dim rtf As String = System.Text.ASCIIEncoding.ASCII.GetString(input)

            If m_rtfConverter Is Nothing Then
                ' AutoInstall is switched off before the first control is created, so WinForms
                ' does not install its synchronization context on this thread.
                System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
                m_rtfConverter = New System.Windows.Forms.RichTextBox()
            End If

            m_rtfConverter.Rtf = rtf
            Dim text As String = m_rtfConverter.Text
            If text.Length > 3500 Then
                text = text.Substring(0, 3500)
            End If
            Return text

        Catch ex As Exception
            ex.HelpLink = "Converting TaskNotes failed"
            Throw

        Finally
            If m_rtfConverter IsNot Nothing Then m_rtfConverter.Dispose()
            m_rtfConverter = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Finds the task's value for the custom field by the pair of property GUID and task GUID. No
    ''' row gives an empty string, and one row has its CODE_VALUE GUID mapped to the lookup text.
    ''' Every failure is replaced by a "Cannot read Lookup table value" exception with the keys in
    ''' Data, including the error for several rows and a missing view.
    ''' </summary>
    Private Function CodeValueRead(dsStatus As StatusingDataSet, rowAssn As StatusingDataSet.AssignmentsRow, propUid As Guid) As String
        Dim intTaskRowsFound As Integer
        Dim codeValue As Guid
        Dim rowsTaskCustomField As DataRowView()
        Dim oCodeValue As Object = Nothing
        Dim retval As String = ""

        Try
            ' The key order matches the MD_PROP_UID,TASK_UID sort of _taskCustomFieldsView. Before
            ' AssignmentsRead has set that view, this line throws, and the catch below wraps the
            ' error.
            rowsTaskCustomField = _taskCustomFieldsView.FindRows(New Object() {propUid, rowAssn.TASK_UID})
            intTaskRowsFound = rowsTaskCustomField.Count
            If intTaskRowsFound = 0 Then
                Return String.Empty
            ElseIf intTaskRowsFound = 1 Then
                oCodeValue = rowsTaskCustomField(0).Row("CODE_VALUE")
                ' A row without a code value, for example a text field passed here, holds DBNull,
                ' so the cast throws and is wrapped.
                codeValue = CType(oCodeValue, Guid)
                retval = CodeValueRead(codeValue)
                Return retval
            Else
                Throw New Exception("More than one Lookup table values were read")
            End If
        Catch ex As Exception
            ex = New Exception("Cannot read Lookup table value", ex)
            ex.Data("proUid") = propUid
            ex.Data("TASK_UID") = rowAssn.TASK_UID
            ex.Data("count") = intTaskRowsFound
            ex.Data("CodeValueObject") = oCodeValue
            ex.Data("codevalue") = codeValue
            ex.Data("code") = retval
            ex.Data("count") = intTaskRowsFound
            ex.HelpLink = "http://community.example/forums/thread/614.aspx"
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Returns the TEXT_VALUE of the first matching row and an empty string when there is none.
    ''' Several rows are not treated as an error.
    ''' </summary>
    Private Function TextValueRead(dsStatus As StatusingDataSet, rowAssn As StatusingDataSet.AssignmentsRow, PropUid As Guid) As String
        Dim rowsTaskCustomField As DataRowView()
        rowsTaskCustomField = _taskCustomFieldsView.FindRows(New Object() {PropUid, rowAssn.TASK_UID})
        If rowsTaskCustomField.Count >= 1 Then
            Return CType(rowsTaskCustomField(0).Row("TEXT_VALUE"), String)
        Else
            Return ""
        End If
    End Function


    ''' <summary>
    ''' Returns the NUM_VALUE of the first matching row as a Double.
    ''' </summary>
    Private Function NumberValueRead(dsStatus As StatusingDataSet, rowAssn As StatusingDataSet.AssignmentsRow, PropUid As Guid) As Double
        Dim rowsTaskCustomField As DataRowView()
        rowsTaskCustomField = _taskCustomFieldsView.FindRows(New Object() {PropUid, rowAssn.TASK_UID})
        ' No row gives 0, which the Melvedor layout treats as "no value".
        If (rowsTaskCustomField.Count) >= 1 Then
            Return CType(rowsTaskCustomField(0).Row("NUM_VALUE"), Double)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Returns the FLAG_VALUE of the first matching row. A task without a value for the field gives
    ''' False.
    ''' </summary>
    Private Function FlagValueRead(dsStatus As StatusingDataSet, rowAssn As StatusingDataSet.AssignmentsRow, PropUid As Guid) As Boolean
        Dim rowsTaskCustomField As DataRowView()
        rowsTaskCustomField = _taskCustomFieldsView.FindRows(New Object() {PropUid, rowAssn.TASK_UID})
        If (rowsTaskCustomField.Count) >= 1 Then
            Return CType(rowsTaskCustomField(0).Row("FLAG_VALUE"), Boolean)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds a row filter on the property GUID and the task GUID of the assignment, for example
    ''' MD_PROP_UID='&lt;guid&gt;' AND TASK_UID='&lt;guid&gt;'.
    ''' </summary>
    Private Function CreateFilter(rowAssn As StatusingDataSet.AssignmentsRow, PropUid As Guid) As String
        Dim strFilter As New Text.StringBuilder
        strFilter.AppendFormat("MD_PROP_UID='{0}'", PropUid)

        strFilter.AppendFormat(" AND ")

        strFilter.AppendFormat("TASK_UID='{0}'", rowAssn.TASK_UID)

        Return strFilter.ToString
    End Function


    ''' <summary>
    ''' The lookup tables are loaded on the first call and searched by LT_STRUCT_UID. A code value
    ''' missing from them gives an index of -1 from Find.
    ''' </summary>
    Private Function CodeValueRead(codeValue As Guid) As String
        If m_dvLookupTable Is Nothing Then
            m_dvLookupTable = LookupTableViewCreate()
        End If
        Dim idx As Integer = m_dvLookupTable.Find(codeValue)
        Return CType(m_dvLookupTable(idx)("LT_VALUE_TEXT"), String)
    End Function

    Private Function LookupTableViewCreate() As DataView
        ' Reads all lookup tables with the LC_ID locale and sorts the tree rows by LT_STRUCT_UID
        ' for Find.
        Dim dataset As LookupTableDataSet = LookupTableRead()

        Dim dvview As New DataView(dataset.LookupTableTrees, String.Empty, "LT_STRUCT_UID", DataViewRowState.CurrentRows)
        Return dvview
    End Function

    Private Function LookupTableRead() As LookupTableDataSet
        Using work As LookupTable = GetWebServiceProxy(Of LookupTable)(LookupTableWebServicePath)
            Dim xsl As LookupTableDataSet = work.ReadLookupTables(String.Empty, False, LC_ID)
            Return xsl
        End Using
    End Function


    ''' <summary>
    ''' Resolves a custom field name to its MD_PROP_UID through the name-sorted view. No match
    ''' throws ApplicationException with guidance in HelpLink and the name in Data. Several matches
    ''' throw a shorter ApplicationException.
    ''' </summary>
    Private Function GetCustomFieldUid(customFieldName As String) As Guid
        If m_dvCustomFieldByMdPropName Is Nothing Then
            m_dvCustomFieldByMdPropName = CustomFieldViewCreate()
        End If

        Dim rowsCustomField As DataRowView() = m_dvCustomFieldByMdPropName.FindRows(customFieldName)
        If rowsCustomField.Length = 1 Then
            Return CType(rowsCustomField(0)("MD_PROP_UID"), Guid)
        ElseIf rowsCustomField.Length = 0 Then
            Dim ex As ApplicationException
            ex = New ApplicationException(String.Format("Custom Field '{0}' is configured in Garvilix to be read, but does not exist in Project Server", customFieldName))

            Dim sb As New System.Text.StringBuilder
            sb.AppendFormat("Garvilix Server is expecting a Task Custom Field named '{0}'", customFieldName)

            sb.AppendLine()
            sb.AppendLine()
            sb.AppendLine("For more info see 'Create or modify a custom field' in Office Online: ")
            sb.AppendLine("http://office.microsoft.com/en-us/projectserver/HA100980071033.aspx")

            ex.HelpLink = sb.ToString()
            ex.Data("MdPropName") = customFieldName
            Throw ex
        Else
            Throw New ApplicationException(String.Format("Custom Field {0}  multiple times found in Project Server",
                                                         customFieldName))
        End If
    End Function

    Private Function CustomFieldViewCreate() As DataView
        ' Reads every custom field once and sorts the rows by MD_PROP_NAME, so that names can be
        ' resolved with FindRows.
        Dim dataset As CustomFieldDataSet = CustomFieldsRead()

        Dim dvview As New DataView(dataset.CustomFields, String.Empty, "MD_PROP_NAME", DataViewRowState.CurrentRows)
        Return dvview
    End Function

    Private Function CustomFieldsRead() As CustomFieldDataSet
        Using work As CustomFields = GetWebServiceProxy(Of CustomFields)(CustomFieldsWebServicePath)
            Try
                Return work.ReadCustomFields(String.Empty, False)

            Catch ex As SoapException
                ' A SOAP failure becomes ApplicationException with the server's error text.
                Throw New ApplicationException(_psiExceptionHandler.GetPSClientError(ex))
            End Try

        End Using
    End Function


#End Region

    ''' <summary>
    ''' Does nothing, because every status change is written straight to the server by its own call.
    ''' </summary>
    Public Sub SetAutoCommit(autoCommit As Boolean) Implements IPSC.SetAutoCommit

        'not required for Project Server 2013

    End Sub

    ''' <summary>
    ''' Commit and Rollback are empty because nothing is buffered here to commit or discard.
    ''' </summary>
    Public Sub Commit() Implements IPSC.Commit
    End Sub

    Public Sub Rollback() Implements IPSC.Rollback
    End Sub

#Region "Url Read"

    ''' <summary>
    ''' Always returns Nothing.
    ''' </summary>
    Private Function StatusingUrlRead(projGuid As Guid, assnGuid As Guid) As String
        'not available as Garvilix Server doesn't use it
        Return Nothing
    End Function

    Private Function ProjectUrlRead(projGuid As Guid) As String
        ' Appends the project drill-down page and the project GUID as a query parameter to the
        ' configured PWA URL.
        Return _ServerSettings.PwaUrl & "/ProjectDrillDown.aspx?_projectUID=" + projGuid.ToString()
    End Function

#End Region

    Friend Function GetPwaUrl() As String Implements IPSC.GetPwaUrl
        Return _ServerSettings.PwaUrl
    End Function


#Region "Web Service Calls"
    Private Function GetCredentials(username As String, password As String) As System.Net.NetworkCredential

        Dim pos As Integer = username.IndexOf("\")
        If pos = -1 Then
            Return New System.Net.NetworkCredential(username, password)
        Else
            Return New System.Net.NetworkCredential(username.Substring(pos + 1), password, username.Substring(0, pos))
        End If
    End Function

    Private Function GetPwaCredentials() As System.Net.NetworkCredential
        ' Without a configured user, the process's default credentials are used. Otherwise the
        ' configured name and password are used.
        If String.IsNullOrEmpty(_ServerSettings.PwaUsername) Then
            Return CType(System.Net.CredentialCache.DefaultCredentials(), System.Net.NetworkCredential)
        Else
            Return GetCredentials(_ServerSettings.PwaUsername, _ServerSettings.PwaPassword)
        End If
    End Function

    ''' <summary>
    ''' Joins a root and a path with exactly one slash between them. For example, a root R/ with the
    ''' path p gives R/p, and a root R with the path /p also gives R/p.
    ''' </summary>
    Private Function CombineUrl(servicePath As String, rootUrl As String) As String
        'combine wsRoot with service path
        Dim projRoot As String = rootUrl
        If projRoot.EndsWith("/") Then
            projRoot = projRoot.Substring(0, projRoot.Length - 1)
        End If

        If Not servicePath.StartsWith("/") Then
            projRoot = projRoot + "/"
        End If

        Return projRoot & servicePath
    End Function


    ''' <summary>
    ''' Gets or creates a PWA webservice proxy
    ''' </summary>
    ''' <typeparam name="T">The WebService Type</typeparam>
    ''' <param name="servicePath">Part of the service path to the webservice (e.g. _vti_bin/ResourceList.asmx)</param>
    ''' <returns>A webservice proxy of type T</returns>
    ''' <remarks></remarks>
    Private Function GetWebServiceProxy(Of T As {SoapHttpClientProtocol, New})(servicePath As String) As T
        ' Builds a proxy rooted at the PWA URL. The P12 statusing calls use the SSP variant below
        ' instead.
        Return GetWebServiceProxy(Of T)(servicePath, _ServerSettings.PwaUrl)
    End Function

    Private Function GetSSPWebServiceProxy(Of T As {SoapHttpClientProtocol, New})(servicePath As String) As T
        Return GetWebServiceProxy(Of T)(servicePath, _ServerSettings.SspUrl)
    End Function

    ''' <summary>
    ''' Sets the protocol for the whole process on every proxy creation. It then checks both
    ''' arguments and creates the proxy with the combined URL and the PWA credentials. Callers own
    ''' the proxy and dispose it with Using.
    ''' </summary>
    Private Function GetWebServiceProxy(Of T As {SoapHttpClientProtocol, New})(servicePath As String, rootUrl As String) As T

        ' Force Garvilix to use TLS 1.2 always
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        If String.IsNullOrEmpty(servicePath) Then
            Throw New ArgumentNullException("servicePath")
        End If

        If String.IsNullOrEmpty(rootUrl) Then
            Throw New ArgumentNullException("rootPath")
        End If

        Dim proxy As T = Activator.CreateInstance(Of T)()
        proxy.Url = CombineUrl(servicePath, rootUrl)
        proxy.Credentials = GetPwaCredentials()

        Return proxy
    End Function

    Private Sub ImpersonateStatusingDerived(statusDerived As StatusingDerived, accountName As String, impersonationUserGuid As Guid)
        ' PwaSiteGuid must be a valid GUID string, otherwise the Guid constructor throws
        ' FormatException. An account containing the membership provider name is impersonated as a
        ' non-Windows user.
        Dim impersonationAppGuid As New Guid(_ServerSettings.PwaSiteGuid)
        Dim isWindowsUser As Boolean = True
        If accountName.Contains("aspnetsqlmembershipprovider") Then
            isWindowsUser = False
        End If

        statusDerived.SetImpersonationContext(isWindowsUser, accountName, impersonationUserGuid,
                                                 System.Guid.Empty, impersonationAppGuid,
                                                 "1033")
    End Sub

    ''' <summary>
    ''' Builds the WCF client for the PSI statusing endpoint under the PWA URL. An https URL uses
    ''' Transport security, and any other scheme uses TransportCredentialOnly. Both use NTLM with
    ''' the PWA credentials. For https it also replaces the certificate callback for the whole
    ''' process.
    ''' </summary>
    Private Function CreateStatusingClient() As StatusingClient

        'Parse the PSI Url in order to set the binding and configure the remote address of the client
        Dim urlPSI As New Uri(CombineUrl("_vti_bin/PSI/ProjectServer.svc", _ServerSettings.PwaUrl))
        ' The address is rebuilt from scheme, host, explicit port and path, so a default port is
        ' always written out and any query string is dropped.
        Dim psiPath = urlPSI.Scheme & Uri.SchemeDelimiter & urlPSI.Host & ":" & urlPSI.Port & urlPSI.AbsolutePath

        Dim basicHttpBinding As BasicHttpBinding = Nothing
        If urlPSI.Scheme.Equals(Uri.UriSchemeHttps) Then

            'Configure the Basic HTTP binding that is outside the domain
            System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf CustomCertificateValidation
            basicHttpBinding = New BasicHttpBinding(BasicHttpSecurityMode.Transport)
        Else
            'Configure the Basic HTTP binding that is intradomain
            basicHttpBinding = New BasicHttpBinding(BasicHttpSecurityMode.TransportCredentialOnly)
        End If

        basicHttpBinding.Name = "basicHttpConf"
        ' The send timeout is the longest an HTTP request takes (Int32.MaxValue ms, about 24 days;
        ' Mono cannot pass TimeSpan.MaxValue on), and replies up to 500,000,000 bytes are accepted,
        ' so large statusing datasets can be received.
        basicHttpBinding.SendTimeout = TimeSpan.FromMilliseconds(Integer.MaxValue)
        basicHttpBinding.MaxReceivedMessageSize = 500000000L
        basicHttpBinding.ReaderQuotas.MaxNameTableCharCount = 500000000
        basicHttpBinding.MessageEncoding = WSMessageEncoding.Text
        basicHttpBinding.Security.Transport.ClientCredentialType = HttpClientCredentialType.Ntlm

        'Create the statusing client for the endpoint
        Dim endpointAddress As EndpointAddress = New EndpointAddress(psiPath)
        Dim statClient As New StatusingClient(basicHttpBinding, endpointAddress)

        'Configure the statusing client in order set the credentials for NTLM
        statClient.ClientCredentials.Windows.AllowedImpersonationLevel = System.Security.Principal.TokenImpersonationLevel.Impersonation
        statClient.ClientCredentials.Windows.AllowNtlm = True
        ' The NTLM credential comes from GetPwaCredentials, so an empty PWA user name means the
        ' process's default credentials.
        statClient.ClientCredentials.Windows.ClientCredential = GetPwaCredentials()
        ' Mono's HTTP channel takes the NTLM credentials from UserName; .NET ignores them there.
        statClient.ClientCredentials.UserName.UserName = _ServerSettings.PwaUsername
        statClient.ClientCredentials.UserName.Password = _ServerSettings.PwaPassword

        Return statClient
    End Function

    Private Function CustomCertificateValidation(sender As Object, cert As X509Certificate, chain As X509Chain, [error] As SslPolicyErrors) As Boolean
        ' Returns True only when SslPolicyErrors is None. Any chain, name or availability error
        ' rejects the certificate.
        Return [error] = SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Opens an OperationContextScope on the client's channel. The PjAuth header carries the
    ''' serialized impersonation context, and the forms-auth header is set as well. The account is
    ''' always flagged as a Windows account here. Callers must dispose the returned scope, as the
    ''' Using blocks do, so that the previous context is restored after the call.
    ''' </summary>
    Private Function ImpersonateStatusingClient(statusingClient As StatusingClient, impersonatedNTAccount As String, impersonateduserGuid As Guid) As OperationContextScope
        'Est if the Windows or not Windows account is being impersonated
        Dim isWinAccount As Boolean = True
        Dim impersonationContext = GetImpersonationContext(isWinAccount, impersonatedNTAccount, impersonateduserGuid, Guid.Empty, Guid.Empty)

        Dim context = New OperationContextScope(statusingClient.InnerChannel)

        ' The header is removed before it is added so that a repeated call in the same context
        ' leaves only one PjAuth header.
        WebOperationContext.Current.OutgoingRequest.Headers.Remove("PjAuth")
        WebOperationContext.Current.OutgoingRequest.Headers.Add("PjAuth", impersonationContext)

        DisableFormsAuth(isWinAccount)

        ' Mono's WCF sends no header set on WebOperationContext.OutgoingRequest; the HTTP request
        ' property carries the same headers on .NET and Mono.
        Dim httpRequest As New HttpRequestMessageProperty()
        httpRequest.Headers.Add(WebOperationContext.Current.OutgoingRequest.Headers)
        OperationContext.Current.OutgoingMessageProperties(HttpRequestMessageProperty.Name) = httpRequest

        Return context
    End Function

    ''' <summary>
    ''' Serializes a PSContextInfo built from the flags and GUIDs into the string form the PjAuth
    ''' header expects.
    ''' </summary>
    Private Function GetImpersonationContext(isWindowsUser As Boolean, userNTAccount As String, userGuid As Guid, trackingGuid As Guid, siteId As Guid) As String
        Dim context = New PSContextInfo(isWindowsUser, userNTAccount, userGuid, trackingGuid, siteId, Nothing)
        Return PSContextInfo.SerializeToString(context)
    End Function

    Private Sub DisableFormsAuth(isWindowsAuth As Boolean)
        ' The forms-auth header is always removed first. It is sent with the value "f" only for
        ' Windows authentication.
        WebOperationContext.Current.OutgoingRequest.Headers.Remove("X-FORMS_BASED_AUTH_ACCEPTED")
        If (isWindowsAuth) Then
            WebOperationContext.Current.OutgoingRequest.Headers.Add("X-FORMS_BASED_AUTH_ACCEPTED", "f")
        End If
    End Sub

#End Region

#Region "Bridge between Project Web Service client 2015 and project Web Service client 2012"
    ''' <summary>
    ''' Merges each table of the service dataset into the local typed dataset, in the order listed.
    ''' If a merge fails, every row carrying a RowError is listed, and those assignments are
    ''' repaired with a remaining-work status update. The method then always throws, with the
    ''' listing attached to the original error.
    ''' </summary>
    Public Function dsStatusingToP12(tempDS As SvcStatusing.StatusingDataSet, userAccount As String) As StatusingDataSet

        Dim dsTemp As New Garvilix.Server.PSC.StatusingDataSet()

        Try
            With dsTemp
                .Assignments.Merge(tempDS.Assignments)
                .AssnCustomFields.Merge(tempDS.AssnCustomFields)
                .Calendars.Merge(tempDS.Calendars)
                .EnterpriseCustomFieldAccessInfo.Merge(tempDS.EnterpriseCustomFieldAccessInfo)
                .EnterpriseCustomFieldMetadata.Merge(tempDS.EnterpriseCustomFieldMetadata)
                .EnterpriseLookupTableFullValues.Merge(tempDS.EnterpriseLookupTableFullValues)
                .GroupedFieldAccessInfo.Merge(tempDS.GroupedFieldAccessInfo)
                .LocalBaseCalendars.Merge(tempDS.LocalBaseCalendars)
                .LocalCustomFieldMetadata.Merge(tempDS.LocalCustomFieldMetadata)
                .LocalLookupTableFullValues.Merge(tempDS.LocalLookupTableFullValues)
                .Projects.Merge(tempDS.Projects)
                .Resources.Merge(tempDS.Resources)
                .Tasks.Merge(tempDS.Tasks)
                .TaskCustomFields.Merge(tempDS.TaskCustomFields)
            End With
            Return dsTemp
        Catch ex As Exception

            ' Handle corrupt assignment by creating Update Needed change for every row in dataset
            ' with error 
            '   Column 'ASSN_REM_WORK' does not allow nulls.
            '   Input string was not in a correct format.

            Dim msg As New StringBuilder("Project Server Error when reading the statusing dataset." &
                "Garvilix tries to fix this automatically. " & vbCrLf &
                "If the same error occurs in the next sync, please check the following task(s)/assignment(s) and republish them." &
                vbCrLf)

            Dim resError As String = ""
            Dim assnList As New List(Of Tuple(Of Guid, Guid, Decimal, String, String, DateTime))

            For Each row As StatusingDataSet.AssignmentsRow In dsTemp.Assignments.Rows
                resError = row.RowError
                If Not String.IsNullOrEmpty(resError) Then
                    msg.AppendLine(" Task UID: " & row.TASK_UID.ToString & "Task Name: " & row.TASK_NAME & " Project Name: " & row.PROJ_NAME & vbCrLf & " Error: " & resError)
                    ' A null remaining work is sent as 0, so a corrupt row still yields a valid
                    ' change.
                    Dim remWork As Decimal = If(row.IsASSN_REM_WORKNull(), 0D, row.ASSN_REM_WORK)
                    Dim tup = New Tuple(Of Guid, Guid, Decimal, String, String, DateTime)(row.ASSN_UID, row.PROJ_UID, remWork, row.TASK_NAME, row.PROJ_NAME, row.ASSN_FINISH_DATE)
                    assnList.Add(tup)
                End If
            Next

            If assnList.Count > 0 Then
                HandleCorruptAssignments(assnList, userAccount)
            End If


            Throw New Exception("dsStatusingToP12" & vbCrLf & vbCrLf & msg.ToString(), ex)
        End Try

    End Function

    ''' <summary>
    ''' Builds one change list holding a remaining-work change for each corrupt assignment, each
    ''' covering its finish day up to the next day, and writes it in a single StatusUpdate. When
    ''' submitting is configured, each assignment is then submitted separately.
    ''' </summary>
    Private Sub HandleCorruptAssignments(assnList As List(Of Tuple(Of Guid, Guid, Decimal, String, String, DateTime)), userAccount As String)
        ' Add Update Needed change for Rem Work into Status Update
        Dim changeList As New ChangeListWrapper(_ServerSettings.LogSensitiveData)

        For Each record In assnList
            ' actual timestamp is required !
            Dim assnGuid As Guid = record.Item1
            Dim projGuid As Guid = record.Item2
            ' Convert.ToInt32 rounds halves to the even number, so 150000.5 becomes 150000. A
            ' value above Int32.MaxValue throws OverflowException.
            Dim workValue As Integer = Convert.ToInt32(record.Item3)
            Dim taskName As String = record.Item4
            Dim projName As String = record.Item5
            Dim finishTime As DateTime = record.Item6
            changeList.AddRemainingWorkChange(assnGuid, projGuid, taskName, projName, False, workValue, False,
                                              finishTime, finishTime.AddDays(1))
            _traceLog.Verbose($"Created Status Update for Remaining Work for Assignment {record.Item4}, UID: {record.Item1}")
        Next

        'Status Update senden
        StatusUpdate(userAccount, changeList)

        'Submit Status Update
        If _ServerSettings.SendUpdateForAllUsers Then
            For Each record In assnList
                Dim assnUids(0) As Guid
                assnUids(0) = record.Item1

                Dim transComment As New Text.StringBuilder
                ' Shows hours rounded to two decimals. For example, 150000 appears as 2.5h.
                transComment.AppendFormat("Remaining Work: {0}h; ", Decimal.Round(record.Item3 / 60000, 2))
                transComment.AppendLine("sent by Garvilix Server (HandleCorruptAssignments)")
                StatusSubmit(assnUids, userAccount, ResUidRead(userAccount), transComment.ToString)
            Next

        End If
    End Sub

    Public Function dsStatusingToP12(tempDS As SvcStatusing.StatusingTimephasedActualsDataSet) As StatusingTimephasedActualsDataSet

        ' Only the timephased table is merged, so any other table in the service dataset is not
        ' copied.
        Dim dsTemp As New Garvilix.Server.PSC.StatusingTimephasedActualsDataSet()
        dsTemp.AssignmentTimephasedData.Merge(tempDS.AssignmentTimephasedData)
        Return dsTemp
    End Function

#End Region

    Private Function ClaimsRemovePrefix(windowsAccount As String) As String
        'If claims based authentication is enabled remove the special prefix
        If Not _ServerSettings.ClaimsBasedAuthenticationEnabled Then
            Return windowsAccount
        Else
            Dim res As String = windowsAccount
            Dim pos As Integer = res.IndexOf("|")
            If pos <> -1 Then
                res = res.Substring(pos + 1)

            End If
            Return res
        End If

    End Function

    ''' <summary>
    ''' The prefix is stripped before it is added again, so applying this to an already prefixed
    ''' name still yields exactly one prefix.
    ''' </summary>
    Private Function ClaimsAddWinPrefix(windowsAccount As String) As String
        'If claims based authentication is enabled add the special prefix
        If Not _ServerSettings.ClaimsBasedAuthenticationEnabled Then
            Return windowsAccount
        Else
            'Remove dublicated prefix if there is one (should not)
            Return "i:0#.w|" & ClaimsRemovePrefix(windowsAccount)
        End If

    End Function

    ''' <summary>
    ''' Both remaining members throw NotImplementedException.
    ''' </summary>
    Public Function UserExists(windowsAccount As String) As Boolean Implements IPSC.UserExists
        Throw New NotImplementedException()
    End Function

    Public Function ResourcesRead() As IEnumerable(Of Garvilix.DBModelFramework.Resources) Implements IPSC.ResourcesRead
        Throw New NotImplementedException()
    End Function
End Class
