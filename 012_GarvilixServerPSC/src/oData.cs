/*
 * Connects to a Project Server site and serves the IPSC interface from it. It turns a configured
 * Windows account into an enterprise resource, and reads or writes that resource's projects,
 * assignments and per-day work. Three channels are used: the CSOM ProjectContext for lookups and
 * updates, plain REST GETs through GetOdata for project drafts, and the ProjectData reporting feed
 * through the ReportingData client, which is built on first use. Init must run first;
 * ServerAvailable creates the context, either inside Init or at the first account lookup, and
 * Dispose clears it so the next lookup reconnects. Work values travel in the datasets as minutes
 * times 1000 and are written back as hour strings, while many interface members simply throw
 * NotImplementedException.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Linq.Expressions;
using System.Net;
using System.Security;
using System.Text;
using Garvilix.DBModelFramework;
using Garvilix.Server.PSC.SvcReporting;
using SolbeNex.ActiveDirectory;
using Microsoft.ProjectServer.Client;
using Microsoft.SharePoint.Client;
using Newtonsoft.Json.Linq;
using Assignment = Garvilix.Server.PSC.SvcReporting.Assignment;
using Task = Garvilix.Server.PSC.SvcReporting.Task;

#pragma warning disable 1591
namespace Garvilix.Server.PSC
{
  public partial class oData : IPSC, IDisposable
  {

    #region Constructor / Dispose

    /// <summary>
    /// Nothing is set up here. One of the Init overloads must run before any other member, because
    /// they read _serverSettings, _oDataConfig and the exception handler that Init fills in.
    /// </summary>
    public oData() { }

    public void Dispose()
    {
      // The context goes with the cache and the account map: the next availability check
      // connects again and so loads the resources and projects as they are then.
      _assignmentTdForResourceCache = null;
      _windowsAccountToResourceMapping = null;
      // ServerAvailable tests only this field to decide whether to connect, so clearing it is what
      // makes the next lookup build a new context.
      _projectContext = null;
    }

    #endregion


    #region Properties

    /// <summary>
    /// Maps the account string exactly as callers pass it, before any format conversion, to its
    /// resolved resource. The default comparer is case-sensitive, so two spellings of one account
    /// are cached separately even though the lookup behind them ignores case. ConnectToServer
    /// replaces it on every connect.
    /// </summary>
    private Dictionary<string, EnterpriseResource> _windowsAccountToResourceMapping = new Dictionary<string, EnterpriseResource>();

    #endregion


    #region Connecting to Sharepoint

    /// <summary>
    /// Builds the context from the stored config and loads the web and the custom field
    /// definitions. Enterprise resources and projects then follow, each in its own round trip, and
    /// the two caches are emptied so nothing from an earlier context survives a reconnect.
    /// </summary>
    private void ConnectToServer()
    {
      _projectContext = new ProjectContext(_oDataConfig.Url)
      {
        Credentials = _oDataConfig.Credentials,
        RequestTimeout = _oDataConfig.RequestTimeout
      };
      _projectContext.Load(_projectContext.Web);
      _projectContext.Load(_projectContext.CustomFields);

      // One round trip for the web and the custom fields. GetCustomFieldByName and the
      // PublishedTask overload of GetCustomFieldValue search CustomFields on the client and depend
      // on this load.
      _projectContext.ExecuteQuery();

      LoadEnterpriseResources();
      LoadProjects();

      // A new map per connection, so resources from a discarded context are never returned.
      _windowsAccountToResourceMapping = new Dictionary<string, EnterpriseResource>();

      // The timephased cache is created only here. Until a connection exists it is null, and
      // ReportingGetAssignmentsTD depends on it.
      _assignmentTdForResourceCache = new Dictionary<Guid, List<AssignmentTimephasedData>>();
    }

    #endregion

    #region Loading Data

    /// <summary>
    /// GetAssignmentDetailsFromStatusAssignment searches _projectContext.Projects in memory and
    /// finds only projects loaded by this call or by ProjectsRead.
    /// </summary>
    private void LoadProjects()
    {
      _projectContext.Load(_projectContext.Projects);
      _projectContext.ExecuteQuery();
    }

    #endregion

    /// <summary>
    /// Only the config is set by this overload; _serverSettings and _traceLog stay as an earlier
    /// call left them.
    /// </summary>
    public void Init(oDataConfig oDataConfig, bool connectToServer)
    {
      _oDataConfig = oDataConfig;
      Init(connectToServer);
    }

    private void Init(bool connectToServer)
    {
      // The handler is made before connecting because ServerAvailable uses it to wrap any
      // connection failure.
      _oDataExceptionHandler = new oDataExceptionHandler(_oDataConfig);

      if (!connectToServer)
      {
        return;
      }

      // As shown, ServerAvailable returns true or throws the wrapped exception itself, so a failed
      // connection reaches the caller as that wrapped exception.
      if (!ServerAvailable())
      {
        throw new ApplicationException("Cannot connect to Project Server");
      }
    }

    /// <summary>
    /// Reads the draft of one project over REST and copies its save and publish dates, id and name
    /// into a Project. If GetOdata returns null, reading a member of the null dynamic throws, and
    /// the catch passes that exception on unchanged.
    /// </summary>
    public Project GetProjectDraftInformation(Guid projectUID)
    {
      try
      {
        // The context URL followed by /_api/ProjectServer/Projects('<guid>')/Draft, with the Guid
        // in its default hyphenated form.
        var url = string.Format("{0}/_api/ProjectServer/Projects('{1}')/Draft", _projectContext.Url, projectUID);
        var result = GetOdata(url);
        return new Project()
        {
          LastSaved = result.LastSavedDate,
          LastPublished = result.LastPublishedDate,
          projUid = result.Id,
          ProjName = result.Name
        };
      }
      catch (Exception)
      {
        throw;
      }
    }

    /// <summary>
    /// Sends an authenticated GET and returns the "d" object of the verbose JSON reply as a
    /// dynamic. On premises it uses the process's default Windows credentials. For Project Online
    /// it uses the context's online credentials plus their authentication cookie.
    /// </summary>
    public dynamic GetOdata(string url)
    {
      HttpWebRequest req = (HttpWebRequest)WebRequest.Create(url);

      req.Method = "GET";
      req.UseDefaultCredentials = true;

      if (_oDataConfig.ProjectOnline)
      {
        // This cast needs the context's credentials to be SharePointOnlineCredentials whenever
        // ProjectOnline is set. ConnectToServer copies them from _oDataConfig.
        var spOnlineCredential = (SharePointOnlineCredentials)_projectContext.Credentials;
        var authCookie = spOnlineCredential.GetAuthenticationCookie(new Uri(_projectContext.Url));

        req.UseDefaultCredentials = false;
        req.Credentials = spOnlineCredential;
        req.Headers.Add("Cookie", authCookie);
      }

      // The verbose format wraps every payload in a "d" member, which the return below unwraps.
      req.Accept = "application/json;odata=verbose";
      // GetResponse sits outside the try, so HTTP errors such as 401 or 404 reach the caller as
      // WebException. Only read and parse failures are logged and turned into null.
      WebResponse resp = req.GetResponse();

      try
      {
        string thePage;
        // The body is decoded as UTF-8, so non-ASCII characters in names are kept.
        using (var sr = new StreamReader(resp.GetResponseStream(), Encoding.UTF8))
        {
          thePage = sr.ReadToEnd();
        }

        dynamic results = JObject.Parse(thePage);
        return results.d;
      }
      catch (Exception e)
      {
        _traceLog.Error(e, "Exception in GetOData ignored");
        return null;
      }
    }

    #region Reporting API

    
    /// <summary>
    /// Built on first access and then reused for the life of the instance. It needs a connected
    /// _projectContext for the URL and credentials. IgnoreMissingProperties lets entities load even
    /// when the feed sends properties that the client classes lack.
    /// </summary>
    public ReportingData ReportingData
    {
      get
      {
        if (_reportingData == null)
        {          
          // %5B and %5D are the percent-encoded brackets around en-US in the feed path.
          _reportingData = new ReportingData(new Uri(_projectContext.Url + "/_api/ProjectData/%5Ben-US%5D/")) { IgnoreMissingProperties = true };
          _reportingData.Credentials = _projectContext.Credentials;

          if (_oDataConfig.ProjectOnline)
          {
            _reportingData.SendingRequest += _reportingData_SendingRequest; ;
            _onlineCredentials = (SharePointOnlineCredentials)_projectContext.Credentials;
            // The cookie is fetched once, at creation, and attached to every later reporting
            // request by the handler below.
            _authenticationCookie = _onlineCredentials.GetAuthenticationCookie(new Uri(_projectContext.Url));
          }
        }

        return _reportingData; 
      }
    }

    /// <summary>
    /// Runs before each reporting request and adds the stored cookie header. It is only subscribed
    /// in Project Online mode.
    /// </summary>
    private void _reportingData_SendingRequest(object sender, System.Data.Services.Client.SendingRequestEventArgs e)
    {
      e.RequestHeaders.Add("Cookie", _authenticationCookie);
    }

    /// <summary>
    /// Returns a deferred query; nothing is requested until the caller enumerates it.
    /// </summary>
    public IQueryable<Assignment> ReportingGetAssignmentsForResource(Guid UserGuid)
    {
      var assignments = ReportingData.Assignments.Where(x => x.ResourceId == UserGuid);
      return assignments;
    }

    /// <summary>
    /// Same filter as ReportingGetAssignmentsForResource, ordered by project.
    /// ReportingAssignmentsRead enumerates it, so rows from one project come out together.
    /// </summary>
    public IQueryable<Assignment> ReportingGetAssignments(Guid UserGuid)
    {
      var assignments = ReportingData.Assignments.Where(x => x.ResourceId == UserGuid).OrderBy(x => x.ProjectId);
      return assignments;
    }

    /// <summary>
    /// The first call for a resource downloads all of that resource's timephased rows in one
    /// reporting request. Later calls for any of its assignments filter that list in memory.
    /// Example: three assignments of one resource cost one request in total. The cache lasts until
    /// the next connect or Dispose.
    /// </summary>
    public List<AssignmentTimephasedData> ReportingGetAssignmentsTD(Guid assnGuid, Guid resGuid)
    {
      List<AssignmentTimephasedData> assnsTD;
      _assignmentTdForResourceCache.TryGetValue(resGuid, out assnsTD);
      if (assnsTD == null)
      {
        assnsTD = ReportingGetAssignmentsTDForResource(resGuid);
        // The key is absent at this point, so Add cannot throw for a duplicate. A resource with no
        // rows stores an empty list, not null, so it is not fetched again.
        _assignmentTdForResourceCache.Add(resGuid, assnsTD);
      }

      var timeData = assnsTD.Where(x => x.AssignmentId == assnGuid).ToList();
      return timeData;
    }

    /// <summary>
    /// Converts the account to the server's login format first, then returns the first reporting
    /// resource with that NT account, or null when none matches.
    /// </summary>
    private Resource ReportingGetResourceGuidByWindowsAccount(datasetUsers.UsersRow user)
    {
      var winAcc = GetWindowsAccountNameInCorrectFormat(user.WindowsAccount);
      var resources = ReportingData.Resources.Where(x => x.ResourceNTAccount == winAcc);
      return resources.FirstOrDefault();
    }

    /// <summary>
    /// Keyed by resource Guid; each value holds every timephased row of that resource across all
    /// its assignments.
    /// </summary>
    private Dictionary<Guid, List<AssignmentTimephasedData>> _assignmentTdForResourceCache;

    /// <summary>
    /// Enumerated with ToList at once, so the rows are materialised before they enter the cache.
    /// </summary>
    private List<AssignmentTimephasedData> ReportingGetAssignmentsTDForResource(Guid resGuid)
    {
      var assnTimeData = ReportingData.AssignmentTimephasedDataSet.Where(x => x.ResourceId == resGuid);
      return assnTimeData.ToList();
    }

    public Assignment ReportingGetAssignmentDetails(Guid assnGuid)
    {
      var assn = ReportingData.Assignments.Where(x => x.AssignmentId == assnGuid);
      return assn.FirstOrDefault();
    }

    public Task ReportingGetTaskDetails(Guid taskGuid)
    {
      var task = ReportingData.Tasks.Where(x => x.TaskId == taskGuid);
      return task.FirstOrDefault();
    }

    #endregion

    #region CSOM API

    /// <summary>
    /// Finds the project among the already loaded projects, loads that project's assignments, and
    /// picks the one with the status assignment's id. It returns null when either is missing.
    /// Otherwise it loads the task, the resource and both custom field collections.
    /// </summary>
    private PublishedAssignment GetAssignmentDetailsFromStatusAssignment(StatusAssignment assignment)
    {
      //Load Project
      var project = _projectContext.Projects.FirstOrDefault(x => x.Id == assignment.Project.Id);
      if (project == null)
      {
        return null;
      }

      // Every call reloads the whole assignment collection of the project, one round trip, before
      // the search.
      _projectContext.Load(project.Assignments);
      _projectContext.ExecuteQuery();

      //Load assignment and tasks
      var assn = project.Assignments.FirstOrDefault(x => x.Id == assignment.Id);
      _projectContext.ExecuteQuery();
      if (assn == null)
      {
        return null;
      }
      // These four loads go to the server together with the ExecuteQuery below.
      // CreateAboAndAssignValues later reads Task.Notes and the task's custom field values from
      // them.
      _projectContext.Load(assn.Task);
      _projectContext.Load(assn.Resource);
      _projectContext.Load(assn.Task.CustomFields);
      _projectContext.Load(assn.CustomFields);
      _projectContext.ExecuteQuery();
      return assn;
    }

    /// <summary>
    /// Matches the name exactly, case-sensitively, against the definitions loaded at connect. On a
    /// hit it loads the lookup table and entries, which GetLookupTableValue and the PublishedTask
    /// overload of GetCustomFieldValue need. Any failure, including no connection yet, gives null.
    /// </summary>
    public CustomField GetCustomFieldByName(string name)
    {
      try
      {
        var field = _projectContext.CustomFields.Where(q => q.Name == name).FirstOrDefault();
        if (field != null)
        {

          _projectContext.Load(field.LookupTable);
          _projectContext.Load(field.LookupEntries);
          _projectContext.ExecuteQuery();
          return field;
        }
        return null;
      }
      catch (Exception)
      {
        return null;
      }
    }

    /// <summary>
    /// Reads the project value by the field's internal name. Any exception gives an empty string,
    /// for example a missing field, a null value, or a null customField because
    /// GetCustomFieldByName found no such name.
    /// </summary>
    private string GetCustomFieldValue(PublishedProject project, CustomField customField)
    {
      try
      {
        object fieldValue = project[customField.InternalName];
        return fieldValue.ToString();
      }
      catch
      {
        return string.Empty;
      }
    }

    /// <summary>
    /// Same rule as the project overload, applied to an enterprise resource.
    /// </summary>
    private string GetCustomFieldValue(EnterpriseResource resource, CustomField customField)
    {
      try
      {
        object fieldValue = resource[customField.InternalName];
        return fieldValue.ToString();
      }
      catch
      {
        return string.Empty;
      }
    }

    /// <summary>
    /// Same rule again for a draft task, read through its indexer.
    /// </summary>
    private string GetCustomFieldValue(DraftTask task, CustomField customField)
    {
      try
      {
        object fieldValue = task[customField.InternalName];
        return fieldValue.ToString();
      }
      catch
      {
        return string.Empty;
      }
    }

    /// <summary>
    /// A lookup field stores an array of entry internal names, and this overload turns the first of
    /// them into that entry's FullValue. Plain fields return their value's text. Any error is
    /// logged as a warning and yields an empty string.
    /// </summary>
    private string GetCustomFieldValue(PublishedTask task, CustomField customField)
    {
      try
      {
        object fieldValue = task.FieldValues[customField.InternalName];
        bool isLookUp = false;
        try
        {
          // When the lookup table was never loaded, ServerObjectIsNull may hold no value and
          // .Value throws. The empty catch then leaves isLookUp false, and the raw value is
          // returned.
          isLookUp = !_projectContext.CustomFields.FirstOrDefault(x => x.Id == customField.Id).LookupTable.ServerObjectIsNull.Value;
        }
        catch
        { }

        if (isLookUp)
        {
          var arr = (string[])task[customField.InternalName];
          // Only the first selected entry is used, so a multi-value lookup returns just one value.
          // When no entry matches, lookUpValue is null and the outer catch returns an empty
          // string.
          var lookUpValue = _projectContext.CustomFields.FirstOrDefault(x => x.Id == customField.Id).LookupEntries.FirstOrDefault(x => x.InternalName == arr[0]);
          return lookUpValue.FullValue;
        }

        return fieldValue.ToString();
      }
      catch (Exception ex)
      {
        _traceLog.Warning(ex, "Exception ignored in GetCustomFieldValue");
        return string.Empty;
      }
    }

    /// <summary>
    /// The reverse of the lookup branch above: it finds the entry whose FullValue equals value,
    /// ignoring case through ToLower, and returns a one-element array with that entry's internal
    /// name. It returns null when nothing matches. LookupEntries must already be loaded, as
    /// GetCustomFieldByName does.
    /// </summary>
    public object GetLookupTableValue(CustomField customField, object value)
    {
      foreach (var entry in customField.LookupEntries)
      {
        if (entry.FullValue.ToString().ToLower() == value.ToString().ToLower())
        {
          string[] arr = { entry.InternalName };
          return arr;
        }
      }
      return null;
    }

    /// <summary>
    /// Never returns null: a hit comes from the map or from the enterprise resources the context
    /// holds, and a miss throws ResourceNotFoundException. The search takes the first resource that
    /// has a linked user whose login name equals the converted account, ignoring case under the
    /// current culture.
    /// </summary>
    private EnterpriseResource GetResourceByWindowsAccounts(string windowsAccount)
    {
      // An instance initialised without connecting, as the engine makes them, or disposed at the
      // end of a cycle makes its context (with the enterprise resources) here, at its first lookup.
      ServerAvailable();

      EnterpriseResource resource;
      _windowsAccountToResourceMapping.TryGetValue(windowsAccount, out resource);

      if (resource != null)
      {
        return resource;
      }

      string strWindowsAccount = GetWindowsAccountNameInCorrectFormat(windowsAccount);

      // ServerObjectIsNull is tested first, so resources without a linked user are skipped before
      // LoginName is read.
      var resourceByWindowsAccount = _projectContext.EnterpriseResources
        .FirstOrDefault(x => x.User.ServerObjectIsNull == false && x.User != null && x.User.LoginName != null && string.Equals(x.User.LoginName, strWindowsAccount, StringComparison.CurrentCultureIgnoreCase));

      if (resourceByWindowsAccount != null)
      {
        // Only successful lookups are cached, so an unknown account is searched and converted
        // again on every call.
        _windowsAccountToResourceMapping.Add(windowsAccount, resourceByWindowsAccount);
        return resourceByWindowsAccount;
      }

      StringBuilder sb = new StringBuilder();

      sb.AppendFormat("Resource with Windows account {0} not found in Project Server. ", strWindowsAccount);
      sb.AppendFormat("Please make sure that all users configured in Garvilix Server are valid Project Server users. ");
      if (_serverSettings.ClaimsBasedAuthenticationEnabled)
      {
        sb.AppendFormat("You are have enabled claims-based authentication. Please make sure that the user logon account of all users starts with i:0#.w| ");
      }

      var exception = new Garvilix.Server.PSC.ResourceNotFoundException(sb.ToString());
      exception.HelpLink = "http://support.example/forums/thread/511.aspx";
      throw exception;
    }

    /// <summary>
    /// Without claims authentication the account is returned unchanged. With claims on Project
    /// Online, an account without "@" is reduced to its SAM name and then turned into its UPN
    /// through the directory, and every account gets the forms prefix. With claims on premises it
    /// gets the Windows prefix.
    /// </summary>
    private string GetWindowsAccountNameInCorrectFormat(string windowsAccount)
    {
      var newWindowsAccount = windowsAccount;

      if (_serverSettings.ClaimsBasedAuthenticationEnabled == true && _serverSettings.ProjectServerComponent == (long)ProjectServerComponent.Online && !windowsAccount.Contains("@"))
      {
        newWindowsAccount = GetSamAccountName(newWindowsAccount);
        newWindowsAccount = GetUpnFromSamAccountName(newWindowsAccount);
      }

      if (_serverSettings.ClaimsBasedAuthenticationEnabled == true && _serverSettings.ProjectServerComponent == (long)ProjectServerComponent.Online)
      {
        newWindowsAccount = ClaimsAddFormsPrefix(newWindowsAccount);
      }
      else if (_serverSettings.ClaimsBasedAuthenticationEnabled == true && _serverSettings.ProjectServerComponent == (long)ProjectServerComponent.OnPremises)
      {
        newWindowsAccount = ClaimsAddWinPrefix(newWindowsAccount);
      }

      return newWindowsAccount;
    }

    /// <summary>
    /// Loads the resource's assignments that wait for update approval, logs how many there are, and
    /// logs a warning for each. It approves or changes none of them. Errors are wrapped by the
    /// exception handler.
    /// </summary>
    private void ApproveAuto(EnterpriseResource resource)
    {
      try
      {
        var updateRequests = _projectContext.LoadQuery(resource.Assignments.Where(x => x.ApprovalStatus == StatusAssignmentApprovalStatus.UpdatePendingApproval));
        _projectContext.ExecuteQuery();

        _traceLog.Verbose(string.Format("{0} Status Updates found for Status Manager {1}", updateRequests.Count(), resource.Name));

        foreach (var r in updateRequests)
        {
          _traceLog.Warning(string.Format("Status Update for assignment {0} ignored because readonly in csom", r.Id));
        }
      }
      catch (Exception e)
      {
        throw _oDataExceptionHandler.Wrap(e);
      }
    }

    #endregion

    #region Stubs

    /// <summary>
    /// Both values come straight from the server settings, and no server call is made.
    /// </summary>
    public IPSC.mailInfo GetSmtpInfo()
    {

      IPSC.mailInfo m = new IPSC.mailInfo()
      {
        fromAddress = _serverSettings.FromAddress,
        smtpServer = _serverSettings.SmtpServer
      };
      return m;
    }

    public String GetPwaUrl()
    {
      return _serverSettings.PwaUrl;
    }

    /// <summary>
    /// Returns -1 for every account; no resource is looked up.
    /// </summary>
    public int GetResEUIDFromWindowsAccount(string winAccount)
    {
      return -1;
    }

    public bool GetProjIdAndTaskUIDFromWassnID(int wassnId, ref int projId, ref int taskUid)
    {
      // Throws for every input; callers reaching this member through IPSC get
      // NotImplementedException.
      throw new NotImplementedException();
    }

    public int GetWassnIdByWinAndProjIdAndTaskUid(string winAccount, int wProjectId, int taskUid)
    {
      throw new NotImplementedException();
    }

    public int GetWResIDFromWindowsAccount(string strWindowsAccount)
    {
      throw new NotImplementedException();
    }

    public int GetWProjIDFromProjId(int projId)
    {
      throw new NotImplementedException();
    }

    /// <summary>
    /// If claims are off and the account is non-null, it is returned as is. Otherwise the text up
    /// to the first "|" is dropped, and if another "|" follows past its start, the text up to that
    /// one is dropped too.
    /// </summary>
    private string ClaimsRemovePrefix(string windowsAccount)
    {
      if (!_serverSettings.ClaimsBasedAuthenticationEnabled && windowsAccount != null)
      { return windowsAccount; }

      int pos = windowsAccount.IndexOf("|", StringComparison.Ordinal);
      if (pos != -1)
      {
        windowsAccount = windowsAccount.Substring(pos + 1);
        pos = windowsAccount.IndexOf("|");
        if (pos > 0) { windowsAccount = windowsAccount.Substring(pos + 1); }
      }

      return windowsAccount;
    }

    /// <summary>
    /// Returns the part before the first "@", so name@domain gives name. An account without "@"
    /// comes back unchanged.
    /// </summary>
    private string ExtractSamAccountName(string loginName)
    {
      if (loginName.Contains("@"))
      {
        var pos = loginName.IndexOf("@");
        return loginName.Substring(0, pos);
      }
      return loginName;
    }


    public DataSet UserSettingsRead()
    {
      throw new NotImplementedException();
    }

    public datasetWebResources WebResourceRead(int wresId)
    {
      throw new NotImplementedException();
    }

    #endregion

    #region EMail and WindowsAccounts

    /// <summary>
    /// An unknown account makes the lookup throw ResourceNotFoundException. A known resource
    /// without an email address gives an empty string, which callers can tell apart from a found
    /// address.
    /// </summary>
    public string GetEMailAddress(String windowsAccount)
    {
      var resource = GetResourceByWindowsAccounts(windowsAccount);
      if (resource == null)
      {
        _traceLog.Verbose(string.Format("No resource found for '{0}'.", windowsAccount));
        return null;
      }

      if (string.IsNullOrEmpty(resource.Email))
      {
        _traceLog.Verbose(string.Format("No email address found for '{0}'.", resource.Name));
        return string.Empty;
      }

      return resource.Email;
    }

    #endregion

    #region Projects

    public DataSet GetProjectList()
    {
      throw new NotImplementedException();
    }

    public datasetWebProjects WebProjectsRead(int wprojID)
    {
      throw new NotImplementedException();
    }

    #endregion

    #region WebTasks

    public DataSet WebTaskReadByWProjIdAndTaskId(int wprojID, int TaskId)
    {
      throw new NotImplementedException();
    }

    /// <summary>
    /// A row without a resource or assignment Guid is never counted as the user's. Otherwise the
    /// check reads the assignment from the server, because assumeThatExists is passed as false.
    /// </summary>
    public bool IsMyWebAssignment(string winAccount, datasetAbos.AbosRow rowAbo)
    {
      if (rowAbo.IsResGUIDNull()) { return false; }
      if (rowAbo.IsAssnGUIDNull()) { return false; }

      Guid ResUid = rowAbo.ResGUID;
      string ResName = rowAbo.ResourceName;
      Guid AssnUid = rowAbo.AssnGUID;

      return (IsMyWebAssignment(winAccount, ResUid, ResName, AssnUid, false));
    }

    /// <summary>
    /// The filter on Id is part of the query sent to the server, so only matching status
    /// assignments of that resource come back. One match returns it, none returns null, and more
    /// than one throws.
    /// </summary>
    private StatusAssignment ReadAssignment(string windowsAccount, Guid assignmentUid)
    {
      var resource = GetResourceByWindowsAccounts(windowsAccount);
      var assnCollection = _projectContext.LoadQuery(resource.Assignments.Where(x => x.Id == assignmentUid));
      _projectContext.ExecuteQuery();

      var assnCount = assnCollection.Count();

      if (assnCount == 1) { return assnCollection.FirstOrDefault(); }
      if (assnCount == 0) { return null; }
      throw new ApplicationException(string.Format("Multiple occurences for assignmentUid {0}", assignmentUid));
    }

    /// <summary>
    /// True straight away when the account's own resource is the row's resource. Otherwise the
    /// assignment must be visible to the account, and MyTaskMode decides. AllAssignments gives
    /// true, AssignmentOwnerOnly logs and gives false, and any other value throws
    /// NotSupportedException, which the general catch wraps.
    /// </summary>
    public bool IsMyWebAssignment(string winAccount, Guid resUid, string resName, Guid assnUid, bool assumeThatExists)
    {
      // This lookup sits outside the try, so an unknown account throws ResourceNotFoundException
      // unwrapped rather than through the exception handler.
      Guid ResUid = ResUidRead(winAccount);
      if (ResUid == resUid)
      {
        return true;
      }

      try
      {
        bool assignmentExists = assumeThatExists;
        if (!assignmentExists) { assignmentExists = (ReadAssignment(winAccount, assnUid) != null); }
        if (!assignmentExists) { return false; }

        if (_serverSettings.MyTaskMode == (long)MyTaskMode.AllAssignments)
        {
          return true;
        }
        if (_serverSettings.MyTaskMode == (long)MyTaskMode.AssignmentOwnerOnly)
        {
          var msg = new StringBuilder();
          msg.AppendFormat("User with Windows account {0} is assignment owner for {1}. ", winAccount, resName);
          msg.Append("This assignment will show up as an all day events or tasks and cannot be used for ");
          msg.Append("status updates with WriteBack (OtherTasks). ");
          msg.AppendLine("You can configure the BusyStatus of OtherTasks in the user settings of this user.");
          msg.AppendLine();
          msg.Append("You can use all assignments of the assignment owner for status updates if you change ");
          msg.AppendLine("MyTaskMode in Garvilix Server Settings (config.xml) to 1=AssignmentOwnerOnly");
          _traceLog.Verbose(msg.ToString());

          return false;
        }

        throw new NotSupportedException("Invalid value for MyTaskMode");
      }
      catch (WebException we)
      {

        // A 401 is detected only by the text "401" in the message. That case is logged and answers
        // false, and any other WebException is rethrown unchanged.
        if (we.Message.IndexOf("401") != -1)
        {
          var msg = new StringBuilder();
          msg.AppendFormat("User with Windows account {0} is not assignment owner for {1}. ", winAccount, resName);
          msg.Append("This assignment will show up as all day events or tasks and cannot be used for ");
          msg.Append("status updates with WriteBack (OtherTasks). ");
          msg.Append("You can configure the BusyStatus of OtherTasks in the user settings of this user.");
          msg.AppendLine();
          msg.AppendLine();

          if (we.Data != null)
          {
            foreach (DictionaryEntry dataEntry in we.Data)
            {
              msg.AppendFormat("-> {0} : {1}" + Environment.NewLine, dataEntry.Key, dataEntry.Value);
            }
          }

          _traceLog.Verbose(msg.ToString());

          return false;
        }

        throw;
      }
      catch (Exception e)
      {
        // Everything else, including the NotSupportedException above, is wrapped together with the
        // account name.
        throw _oDataExceptionHandler.Wrap(e, winAccount);
      }
    }

    public bool IsAssignment(datasetAbos.AbosRow rowAbo)
    {
      throw new NotImplementedException();
    }

    public String CreateFilter(datasetAbos.AbosRow rowAbo)
    {
      throw new NotImplementedException();
    }

    public DataSet WebAssignmentReadAsTaskInfoByWassnId(int wassnId)
    {
      throw new NotImplementedException();
    }

    public DataSet GetWebAssignmentsByTimeFrameAndResEUID(int resEuid, DateTime Startdate, DateTime EndDate, string fil)
    {
      throw new NotImplementedException();
    }

    public datasetWebAssignments WebAssignmentsReadByTimeFrameAndResEUID(int ResEUID, DateTime Startdate, DateTime EndDate, string fil)
    {
      throw new NotImplementedException();
    }

    #endregion

    #region Work


    public datasetWebWork GetWorkValueByWassnID(int wassnId)
    {
      throw new NotImplementedException();
    }

    #endregion

    #region FastLane

    public System.Collections.Specialized.StringCollection FastLaneUsersReadAndDeleteQueue(DateTime fromDate = default(DateTime), DateTime toDate = default(DateTime))
    {
      throw new NotImplementedException();
    }


    #endregion


    /// <summary>
    /// Under the "Lormeren" layout, only projects whose draft was saved after the last publish are
    /// listed, and each of these costs one REST call. Other layouts list every project.
    /// </summary>
    public Projects ProjectsRead()
    {
      try
      {
        var result = new Projects();
        // The projects are reloaded on every call, so the list reflects the server at call time
        // and not only at connect time.
        _projectContext.Load(_projectContext.Projects);
        _projectContext.ExecuteQuery();
        foreach (var p in _projectContext.Projects)
        {
          if (_serverSettings.BodyLayoutFor == "Lormeren")
          {
            // One REST request per project, issued in the order the projects are enumerated.
            var draftInformation = GetProjectDraftInformation(p.Id);
            if (draftInformation == null)
            {
              _traceLog.Warning(string.Format("Couldn't get draft information (REST) for project: {0}", p.Name));
              continue;
            }
            // A strict comparison: a draft saved after the last publish is listed, while one saved
            // at the same moment as the publish, or earlier, is left out.
            if (draftInformation.LastSaved > draftInformation.LastPublished)
            {
              result.Add(draftInformation);
            }
          }
          else
          {
            // Other layouts take name and dates from the CSOM project without any REST call.
            result.Add(p.Id, p.Name, p.LastPublishedDate, p.LastSavedDate);
          }
        }

        return result;
      }
      catch (Exception e)
      {
        throw _oDataExceptionHandler.Wrap(e);
      }
    }

    public datasetAbos.AbosRow WebTaskRead(datasetAbos.AbosRow abo)
    {
      throw new NotImplementedException();
    }

    public datasetAbos.AbosRow WebAssignmentRead(datasetAbos.AbosRow abo)
    {
      throw new NotImplementedException();
    }

    public void AssignmentCreate(ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo)
    {
      throw new NotImplementedException();
    }

    /// <summary>
    /// Builds one abo row per reporting assignment of the user's resource. The feed gives work in
    /// hours, so it is multiplied by 60 and by 1000. Example: 2.5 h becomes 2.5 × 60 × 1000 =
    /// 150000. Start and finish must have values, because .Value throws on null.
    /// </summary>
    private datasetAbos ReportingAssignmentsRead(datasetUsers.UsersRow user)
    {
      const int cMinutesPerHour = 60; // 60 minutes per hour
      const int cMinutesToDatasetValue = 1000; // 1000 dataset values per minute
      var resultDataset = new datasetAbos();

      var resource = GetResourceByWindowsAccounts(user.WindowsAccount);
      var resGuid = resource.Id;
      var userSpecificAssignments = ReportingGetAssignments(resGuid);

      foreach (var ass in userSpecificAssignments)
      {
        var aboRow = resultDataset.Abos.NewAbosRow();
        aboRow.UserGUID = user.UserGUID;
        // The integer ids of the older interface have no value here, so they are set to -1.
        aboRow.WassnId = -1;
        aboRow.UpdateNeeded = false;
        aboRow.ManualUnlinked = 0;
        aboRow.AboGUID = ass.AssignmentId;
        aboRow.StartDate = ass.AssignmentStartDate.Value;
        aboRow.EndDate = ass.AssignmentFinishDate.Value;
        aboRow.AssnGUID = ass.AssignmentId;
        aboRow.ProjGUID = ass.ProjectId;
        aboRow.ASSN_WORK = Convert.ToDecimal(ass.AssignmentWork * cMinutesPerHour * cMinutesToDatasetValue);
        aboRow.ASSN_ACT_WORK = Convert.ToDecimal(ass.AssignmentActualWork * cMinutesPerHour * cMinutesToDatasetValue);
        aboRow.ResGUID = ass.ResourceId;
        aboRow.TaskGUID = ass.TaskId;
        aboRow.TaskName = ass.TaskName;
        aboRow.ResourceName = ass.ResourceName;
        aboRow.ProjectName = ass.ProjectName;
        aboRow.TASK_UID = -1;
        aboRow.PROJ_ID = -1;
        aboRow.ASSN_UID = -1;
        aboRow.RES_EUID = -1;
        // Each row's ResGUID is the user's own resource id, because the query filtered on it. So
        // this returns true at its first comparison, using the resource already in the account
        // map.
        aboRow.IsMyTask = IsMyWebAssignment(user.WindowsAccount, aboRow);

        resultDataset.Abos.AddAbosRow(aboRow);
      }
      return resultDataset;
    }

    /// <summary>
    /// An assignment passes only if it lies entirely inside the window and passes the project name
    /// filter. With AutoLinkDays 14, an assignment that finishes 20 days from today is rejected.
    /// Matching is a case-sensitive substring test.
    /// </summary>
    private bool AssignmentMatchesFilter(StatusAssignment assn, ClientConfiguration.ClientConfigurationRow userSettings)
    {
      DateTime startDate;
      DateTime finishDate;
      // Only the two auto-link-all settings widen the window to the fixed constants. The invert
      // filter alone keeps the window from today.
      if (_serverSettings.AutoLinkAllAssignments || _serverSettings.AutoLinkAllAssignmentsWithFilter)
      {
        startDate = Constants.C_START_DATE;
        finishDate = Constants.C_FINISH_DATE;
      }
      else
      {
        startDate = DateTime.Today;
        finishDate = DateTime.Today.AddDays(userSettings.AutoLinkDays);
      }

      if (assn.Start < startDate || assn.Finish > finishDate) { return false; }

      if (_serverSettings.AutoLinkAllAssignmentsWithFilter || _serverSettings.AutoLinkAllAssignmentsWithFilterInvert)
      {
        // && binds before ||, so a row is rejected when the normal filter is on and the name lacks
        // the text, or when the invert filter is on and the name contains it.
        if (_serverSettings.AutoLinkAllAssignmentsWithFilter && !assn.Project.Name.Contains(_serverSettings.AutoLinkFilterProjNameLike)
          || _serverSettings.AutoLinkAllAssignmentsWithFilterInvert && assn.Project.Name.Contains(_serverSettings.AutoLinkFilterProjNameLike))
        {
          return false;
        }
      }

      return true;
    }


    /// <summary>
    /// The CSOM counterpart of ReportingAssignmentsRead. Work comes as a TimeSpan, so total minutes
    /// are multiplied by 1000. Example: 7.5 h is 450 minutes, which becomes 450000, the same unit
    /// as the reporting path. The switch then fills the layout-specific columns.
    /// </summary>
    private datasetAbos.AbosRow CreateAboAndAssignValues(datasetUsers.UsersRow user, EnterpriseResource resource, datasetAbos dsAbos, StatusAssignment assignment, PublishedAssignment assignmentDetails)
    {
      datasetAbos.AbosRow aboRow = dsAbos.Abos.NewAbosRow();
      aboRow.UserGUID = user.UserGUID;
      aboRow.WassnId = -1;
      aboRow.UpdateNeeded = false;
      aboRow.ManualUnlinked = 0;
      aboRow.AboGUID = assignment.Id;
      aboRow.StartDate = assignment.Start;
      aboRow.EndDate = assignment.Finish;
      aboRow.AssnGUID = assignment.Id;
      aboRow.ProjGUID = assignment.Project.Id;
      aboRow.ASSN_WORK = Convert.ToDecimal(assignment.WorkTimeSpan.TotalMinutes * 1000);
      aboRow.ASSN_ACT_WORK = Convert.ToDecimal(assignment.ActualWorkTimeSpan.TotalMinutes * 1000);
      aboRow.ResGUID = resource.Id;
      aboRow.TaskGUID = assignment.Task.Id;
      aboRow.TaskName = assignment.Task.Name;
      aboRow.ResourceName = resource.Name;
      aboRow.ProjectName = assignment.Project.Name;
      aboRow.TASK_UID = -1;
      aboRow.PROJ_ID = -1;
      aboRow.ASSN_UID = -1;
      aboRow.RES_EUID = -1;
      aboRow.IsMyTask = IsMyWebAssignment(user.WindowsAccount, aboRow);

      switch (_serverSettings.BodyLayoutFor)
      {
        case "Jalvenix":
          aboRow.StatusManager = "";
          aboRow.StatusManagerEMailAddress = "";
          // Each GetCustomFieldByName call makes its own round trip to load lookup data, so this
          // layout costs three extra requests per row.
          aboRow.FaktId = GetCustomFieldValue(assignmentDetails.Task, GetCustomFieldByName("FaktId"));
          aboRow.FaktStatus = GetCustomFieldValue(assignmentDetails.Task, GetCustomFieldByName("FaktStatus"));
          aboRow.Location = GetCustomFieldValue(assignmentDetails.Task, GetCustomFieldByName("Location"));
          // In the "Jalvenix" layout, CustomFields carries the FaktStatus value.
          aboRow.CustomFields = aboRow.FaktStatus;
          aboRow.FaktStatus = aboRow.CustomFields;
          aboRow.TaskNotes = GetTaskNotes(assignmentDetails);
          break;
        // These layouts keep task notes but blank the custom columns. FaktId is not assigned in
        // this branch.
        case "Standard":
        case "Ixvara":
        case "TimeZone":
          aboRow.CustomFields = string.Empty;
          aboRow.StatusManager = string.Empty;
          aboRow.StatusManagerEMailAddress = string.Empty;
          aboRow.FaktStatus = string.Empty;
          aboRow.Location = string.Empty;
          aboRow.TaskNotes = GetTaskNotes(assignmentDetails);
          break;
        default:
          aboRow.CustomFields = string.Empty;
          aboRow.StatusManager = string.Empty;
          aboRow.StatusManagerEMailAddress = string.Empty;
          aboRow.FaktId = string.Empty;
          aboRow.FaktStatus = string.Empty;
          aboRow.Location = string.Empty;
          aboRow.TaskNotes = string.Empty;
          break;
      }
      return aboRow;
    }

    /// <summary>
    /// Null notes give an empty string. Notes of 4000 characters or more are cut to their first
    /// 3999 characters, while a 3999-character text passes unchanged.
    /// </summary>
    string GetTaskNotes(PublishedAssignment assignment)
    {
      if (assignment.Task.Notes == null) { return string.Empty; }
      string notes = assignment.Task.Notes;

      if (notes.Length >= 4000)
      {
        notes = notes.Substring(0, 3999);
      }

      return notes;
    }

    /// <summary>
    /// Throws for an unknown account instead of returning Guid.Empty, because the lookup throws on
    /// a miss.
    /// </summary>
    private Guid ResUidRead(string strWindowsAccount)
    {

      EnterpriseResource resource = GetResourceByWindowsAccounts(strWindowsAccount);
      return resource.Id;
    }

    #region CSOM Helpers

    /// <summary>
    /// The existing prefix is stripped first, so an account that already carries a claims prefix is
    /// not prefixed twice.
    /// </summary>
    private string ClaimsAddWinPrefix(string windowsAccount)
    {
      if (!_serverSettings.ClaimsBasedAuthenticationEnabled) { return windowsAccount; }

      return "i:0#.w|" + ClaimsRemovePrefix(windowsAccount);
    }

    /// <summary>
    /// Same stripping rule as ClaimsAddWinPrefix, with the forms membership prefix.
    /// </summary>
    private string ClaimsAddFormsPrefix(string windowsAccount)
    {
      if (!_serverSettings.ClaimsBasedAuthenticationEnabled) { return windowsAccount; }

      return "i:0#.f|membership|" + ClaimsRemovePrefix(windowsAccount);
    }


    /// <summary>
    /// Asks for the timephase of all the resource's assignments between the two dates, with times
    /// dropped. The timephase and its assignments load in one round trip. With the same start and
    /// end date it yields one day's values, which is how both callers use it.
    /// </summary>
    private TimePhase TimephasedDataRead(EnterpriseResource resource, DateTime startDate, DateTime endDate)
    {
      var timephase = resource.Assignments.GetTimePhase(startDate.Date, endDate.Date);
      _projectContext.Load(timephase);
      _projectContext.Load(timephase.Assignments);
      _projectContext.ExecuteQuery();
      return timephase;
    }

    /// <summary>
    /// When neither WriteBack nor AbsenceTaskSendOnly is set, the per-resource reporting cache
    /// answers. Otherwise one CSOM round trip is made per calendar day from the abo start to its
    /// end date, inclusive. Example: Monday to Friday costs five requests.
    /// </summary>
    public datasetWebWork AssignmentReadTD(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow abo, WorkType tdWorkType)
    {
      var resource = GetResourceByWindowsAccounts(user.WindowsAccount);

      //If we are not writing back and also not sending task updates we will use reporting service calls
      if (!_serverSettings.WriteBack && !_serverSettings.AbsenceTaskSendOnly)
      {
        return ReportingAssignmentReadTD(abo, resource.Id, tdWorkType);
      }

      var resultDS = new datasetWebWork();
      try
      {
        var date = abo.StartDate.Date;
        TimePhase timephase = null;
        while (date <= abo.EndDate.Date)
        {
          timephase = TimephasedDataRead(resource, date, date);
          var asnn = timephase.Assignments.FirstOrDefault(x => x.Id == abo.AssnGUID);

          decimal amount = 0;
          // A day on which the timephase has no entry for this assignment counts as zero and gets
          // no row.
          if (asnn == null) { amount = 0; }
          else
          {
            switch (tdWorkType)
            {
              case WorkType.ActualWork:
                amount = Convert.ToDecimal(asnn.ActualWorkTimeSpan.TotalMinutes * 1000);
                break;
              case WorkType.RemainingWork:
                amount = Convert.ToDecimal(asnn.RemainingWorkTimeSpan.TotalMinutes * 1000);
                break;
              case WorkType.Work:
                amount = Convert.ToDecimal(asnn.WorkTimeSpan.TotalMinutes * 1000);
                break;

              default:
                throw new ArgumentOutOfRangeException("tdWorkType", tdWorkType, null);
            }
          }

          // The threshold is one minute in these units: 0.5 minutes gives 500 and no row, and 1
          // minute gives 1000 and a row.
          if (amount >= 1000)
          {
            datasetWebWork.MSP_WEB_WORKRow tdRow = null;
            tdRow = resultDS.MSP_WEB_WORK.NewMSP_WEB_WORKRow();
            tdRow.WWORK_START = date;
            tdRow.WWORK_FINISH = date;
            tdRow.WWORK_VALUE = amount;
            tdRow.WASSN_ID = -1;
            tdRow.WRES_ID = -1;
            tdRow.WWORK_TYPE = -1;
            tdRow.WWORK_UPDATE_STATUS = -1;
            tdRow.WWORK_READONLY = 0;
            tdRow.RESERVED_DATA1 = -1;
            tdRow.WWORK_APPROVAL_STATUS = -1;

            resultDS.MSP_WEB_WORK.AddMSP_WEB_WORKRow(tdRow);
          }

          date = date.AddDays(1);
        }
      }
      catch (ServerException se)
      {
        // The server's error details are copied into Data, so whatever logs the exception can show
        // them; the exception is then rethrown.
        se.Data.Add("SharePoint Error Code", se.ServerErrorCode);
        se.Data.Add("SharePoint Error Type Name", se.ServerErrorTypeName);
        se.Data.Add("SharePoint Error Value", se.ServerErrorValue);
        se.Data.Add("SharePoint Error Details", se.ServerErrorDetails);
        se.Data.Add("SharePoint Error Trace Correlation Id", se.ServerErrorTraceCorrelationId);
        se.Data.Add("SharePoint Error Stack Trace", se.ServerStackTrace);

        throw se;
      }
      catch (Exception ex)
      {
        // For an access-denied message, every day of the abo range gets a row with value 4800 in
        // the result, and it returns without rethrowing.
        if (ex.Message.Contains("GeneralSecurityAccessDenied"))
        {
          TimePhase timephase = new TimePhase(_projectContext, null);
          {
            var date = abo.StartDate.Date;
            while (date <= abo.EndDate.Date)
            {
              datasetWebWork.MSP_WEB_WORKRow tdRow = null;
              tdRow = resultDS.MSP_WEB_WORK.NewMSP_WEB_WORKRow();
              tdRow.WWORK_START = date;
              tdRow.WWORK_FINISH = date;
              tdRow.WWORK_VALUE = 4800;
              tdRow.WASSN_ID = -1;
              tdRow.WRES_ID = -1;
              tdRow.WWORK_TYPE = -1;
              tdRow.WWORK_UPDATE_STATUS = -1;
              tdRow.WWORK_READONLY = 0;
              tdRow.RESERVED_DATA1 = -1;
              tdRow.WWORK_APPROVAL_STATUS = -1;

              resultDS.MSP_WEB_WORK.AddMSP_WEB_WORKRow(tdRow);

              date = date.AddDays(1);

            }
            return resultDS;
          }
        }
        throw ex;
      }

      return resultDS;
    }

    /// <summary>
    /// Reporting rows hold hours per day, so each is multiplied by 60 and by 1000. Example: 1.25 h
    /// becomes 75000. Rows below one minute are dropped, as in the CSOM path. Each kept row is
    /// dated by TimeByDay.
    /// </summary>
    private datasetWebWork ReportingAssignmentReadTD(datasetAbos.AbosRow abo, Guid resGuid, WorkType tdWorkType)
    {
      const int cMinutesPerHour = 60; // 60 minutes per hour
      const int cMinutesToDatasetValue = 1000; // 1000 dataset values per minute

      var resultDS = new datasetWebWork();
      var timephase = ReportingGetAssignmentsTD(abo.AssnGUID, resGuid);

      foreach (var asnn in timephase)
      {
        decimal amount = 0;

        switch (tdWorkType)
        {
          case WorkType.ActualWork:
            amount = Convert.ToDecimal(asnn.AssignmentActualWork * cMinutesPerHour * cMinutesToDatasetValue);
            break;
          case WorkType.RemainingWork:
            amount = Convert.ToDecimal(asnn.AssignmentRemainingWork * cMinutesPerHour * cMinutesToDatasetValue);
            break;
          case WorkType.Work:
            amount = Convert.ToDecimal(asnn.AssignmentWork * cMinutesPerHour * cMinutesToDatasetValue);
            break;

          default:
            throw new ArgumentOutOfRangeException("tdWorkType", tdWorkType, null);
        }

        if (amount >= cMinutesToDatasetValue)
        {
          datasetWebWork.MSP_WEB_WORKRow tdRow = null;
          tdRow = resultDS.MSP_WEB_WORK.NewMSP_WEB_WORKRow();
          tdRow.WWORK_START = asnn.TimeByDay;
          tdRow.WWORK_FINISH = asnn.TimeByDay;
          tdRow.WWORK_VALUE = amount;
          tdRow.WASSN_ID = -1;
          tdRow.WRES_ID = -1;
          tdRow.WWORK_TYPE = -1;
          tdRow.WWORK_UPDATE_STATUS = -1;
          tdRow.WWORK_READONLY = 0;
          tdRow.RESERVED_DATA1 = -1;
          tdRow.WWORK_APPROVAL_STATUS = -1;

          resultDS.MSP_WEB_WORK.AddMSP_WEB_WORKRow(tdRow);
        }
      }

      return resultDS;
    }


    /// <summary>
    /// Writes the abo's total actual and remaining work to the assignment when either differs from
    /// the server. A missing assignment ends the call silently. The timephase over the assignment's
    /// span is read first, because the non-comment path sends the change through its
    /// Assignments.Update.
    /// </summary>
    public void AssignmentUpdate(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo)
    {
      string windowsAccount = user.WindowsAccount;
      Guid assignmentUid = rowAbo.AssnGUID;
      decimal ActWork = rowAbo.ASSN_ACT_WORK;
      // Remaining work is derived from the row. Example: ASSN_WORK 480000 (8 h) minus
      // ASSN_ACT_WORK 150000 (2.5 h) gives 330000 (5.5 h).
      decimal RemWork = rowAbo.ASSN_WORK - ActWork;
      var resource = GetResourceByWindowsAccounts(user.WindowsAccount);
      var log = new StringBuilder();

      var assn = ReadAssignment(windowsAccount, assignmentUid);
      if (assn == null) { return; }

      var timePh = TimephasedDataRead(resource, assn.Start, assn.Finish);

      //Workaround to avoid extreme high number for actual work in U2013 and later
      var actualWork = (decimal)assn.ActualWorkTimeSpan.TotalMinutes * 1000;
      var remainingWork = (decimal)assn.RemainingWorkTimeSpan.TotalMinutes * 1000;


      // The comparison is exact in minutes × 1000, so any difference, even below a minute, sends
      // an update.
      if (actualWork != ActWork || remainingWork != RemWork)
      {
        #region Since 3.8.36 we are always sending complete work from abo to ps
        // Example: 150000 / 1000 / 60 = 2.5, rounded to 2 places, formatted by the current
        // culture, and any "." turned into "," before "h" is appended.
        var actWorkValue = (Math.Round((ActWork / 1000 / 60), 2)).ToString() + "h";
        actWorkValue = actWorkValue.Replace(".", ",");

        assn.ActualWork = actWorkValue;
        log.AppendLine(string.Format("Abo: {0} - {1}; item: Actual Work; value: {2}; IsPeriodChange: false; periodStart: {3}; periodEnd: {4}",
              TraceLog.GetSensitiveDataString(rowAbo.ProjectName, "ProjGuid: " + rowAbo.ProjGUID.ToString(), _serverSettings.LogSensitiveData),
              TraceLog.GetSensitiveDataString(rowAbo.TaskName, "TaskGuid: " + rowAbo.TaskGUID.ToString(), _serverSettings.LogSensitiveData),
              ActWork, assn.Start, assn.Finish));

        var remWorkValue = (Math.Round((RemWork / 1000 / 60), 2)).ToString() + "h";
        remWorkValue = remWorkValue.Replace(".", ",");

        assn.RemainingWork = remWorkValue;
        log.AppendLine(string.Format("                      Abo: {0} - {1}; item: Remaining Work; value: {2}; IsPeriodChange: false; periodStart: {3}; periodEnd: {4}",
              TraceLog.GetSensitiveDataString(rowAbo.ProjectName, "ProjGuid: " + rowAbo.ProjGUID.ToString(), _serverSettings.LogSensitiveData),
              TraceLog.GetSensitiveDataString(rowAbo.TaskName, "TaskGuid: " + rowAbo.TaskGUID.ToString(), _serverSettings.LogSensitiveData),
              RemWork, assn.Start, assn.Finish));

        if (!_serverSettings.SendUpdateForAllUsers)
        {
          timePh.Assignments.Update();
          _projectContext.ExecuteQuery();
        }
        else
        {
          //We need to run Submit Status Updates to be able to pass a comment to Project Server
          var comment = new StringBuilder();
          // Dividing by 60000 gives hours directly: 150000 / 60000 = 2.5.
          comment.AppendFormat("Total Actual Work: {0}h, Remaining Work: {1}h; ",
                               decimal.Round(ActWork / 60000, 2),
                               decimal.Round(RemWork / 60000, 2));
          comment.AppendLine("sent by Garvilix Server");
          assn.SubmitStatusUpdates(comment.ToString());
          _projectContext.ExecuteQuery();
        }

        _traceLog.Verbose(string.Format("Status update sent to PWA:{0}                      {1}", Environment.NewLine, log.ToString()));
        #endregion
      }
    }

    ///<summary>
    ///Write a work value to PWA by setting the timephase data
    ///</summary> 
    public void AssignmentUpdateWithTD(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, datasetAbos.AbosRow rowAbo, decimal actWork,
                                       decimal remWork, DateTime remWorkStart, decimal tdActWork, DateTime tdDate, bool alwaysMarkEdited, bool updRemWork)
    {
      try
      {
        string windowsAccount = user.WindowsAccount;
        Guid assignmentUid = rowAbo.AssnGUID;
        var log = new StringBuilder();

        bool assignmentWasChangedForDateIntegrity = false;
        bool assignmentWasChangedForWorkValues = false;

        var resource = GetResourceByWindowsAccounts(user.WindowsAccount);

        _projectContext.Load(resource.Assignments);
        _projectContext.ExecuteQuery();
        // Searched in memory after loading every assignment of the resource. Not finding it ends
        // the call with only a log line.
        var mainAssn = resource.Assignments.FirstOrDefault(x => x.Id == rowAbo.AssnGUID);

        //Starting Punctual Sync since 3.8.33, we are always loading completely new status information from Project Server. 
        //If the old status could not be loaded, no work will be scheduled
        if (mainAssn == null)
        {
          _traceLog.Verbose(string.Format("Assignment '{0}' with GUID '{1}' doesnt exist. It seems to be deleted. No work will be booked on {2}.", rowAbo.TaskName, rowAbo.AssnGUID, tdDate));
          return;
        }

        #region Ensure Period of Assignment is long enough
        // Moving the start back to a weekend day lands on the Friday before: Saturday minus 1,
        // Sunday minus 2.
        if (mainAssn.Start.Date > tdDate.Date)
        {
          var newStart = tdDate.Date;
          if (newStart.DayOfWeek == DayOfWeek.Saturday)
          {
            newStart = newStart.AddDays(-1);
          }
          else if (newStart.DayOfWeek == DayOfWeek.Sunday)
          {
            newStart = newStart.AddDays(-2);
          }

          mainAssn.Start = newStart;
          // SubmitStatusUpdates is only queued here. It reaches the server with the ExecuteQuery
          // inside TimephasedDataRead further down.
          mainAssn.SubmitStatusUpdates(string.Format("New Start: {0}; sent by Garvilix Server", newStart));
          _traceLog.Verbose(string.Format("Status update sent to PWA:{0}                      {1}", Environment.NewLine,
                                          string.Format("Abo: {0} - {1}; New Start Date: {2}", TraceLog.GetSensitiveDataString(rowAbo.ProjectName, rowAbo.ProjGUID.ToString(), _serverSettings.LogSensitiveData),
                                                        TraceLog.GetSensitiveDataString(rowAbo.TaskName, rowAbo.TaskGUID.ToString(), _serverSettings.LogSensitiveData),
                                                        newStart)));
          assignmentWasChangedForDateIntegrity = true;
        }

        if (mainAssn.Finish.Date < tdDate.Date)
        {
          var newFinish = tdDate.Date;
          // A finish extended to a weekend moves on to the next Monday: Saturday plus 2, Sunday
          // plus 1.
          if (newFinish.DayOfWeek == DayOfWeek.Saturday)
          {
            newFinish = newFinish.AddDays(2);
          }
          else if (newFinish.DayOfWeek == DayOfWeek.Sunday)
          {
            newFinish = newFinish.AddDays(1);
          }

          // The stored finish is the day after that Monday at midnight, while the comment and the
          // log show the Monday itself.
          mainAssn.Finish = newFinish.AddDays(1);
          mainAssn.SubmitStatusUpdates(string.Format("New Finish: {0}; sent by Garvilix Server", newFinish));
          _traceLog.Verbose(string.Format("Status update sent to PWA:{0}                      {1}", Environment.NewLine,
                                          string.Format("Abo: {0} - {1}; New Finish Date: {2}", TraceLog.GetSensitiveDataString(rowAbo.ProjectName, rowAbo.ProjGUID.ToString(), _serverSettings.LogSensitiveData),
                                                        TraceLog.GetSensitiveDataString(rowAbo.TaskName, rowAbo.TaskGUID.ToString(), _serverSettings.LogSensitiveData),
                                                        newFinish)));

          assignmentWasChangedForWorkValues = true;
        }
        #endregion

        var startDate = tdDate.Date;
        var finishDate = startDate;
        // Returns the same resource as above, from the account map.
        var resourceX = GetResourceByWindowsAccounts(user.WindowsAccount);
        var timePhaseCurrentData = TimephasedDataRead(resourceX, startDate, finishDate);
        //we have always to load the assignments anew, because if we did not need the Alloctaus assignments before, they will be null

        var assnToUpdate = timePhaseCurrentData.Assignments.FirstOrDefault(x => x.Id == rowAbo.AssnGUID);
        if (assnToUpdate == null)
        {
          _traceLog.Verbose(string.Format("Garvilix tried to book work on assignment '{0}' with GUID '{1}' on {2}.", rowAbo.TaskName, rowAbo.AssnGUID, tdDate));
          _traceLog.Verbose("It was not possible to read the timephase on this date. No work will be booked.");
          return;
        }

        var actualWork = (decimal)assnToUpdate.ActualWorkTimeSpan.TotalMinutes * 1000;
        var remainingWork = (decimal)assnToUpdate.RemainingWorkTimeSpan.TotalMinutes * 1000;

        // Absolute differences in minutes × 1000. Example: server actual 120000 (2 h) against
        // tdActWork 150000 gives 30000, well above the one-minute threshold.
        decimal actVal = Math.Abs(decimal.Subtract(actualWork, tdActWork));
        decimal remVal = Math.Abs(decimal.Subtract(remainingWork, remWork));

        // Normally only days before today count as editable. In BeforeMidnight mode the limit
        // moves to tomorrow, so today counts too.
        DateTime minimalEditDate = DateTime.Today.Date;
        if (_serverSettings.UpdateMode == (long)UpdateMode.BeforeMidnight)
        {
          minimalEditDate = minimalEditDate.AddDays(1);
        }

        bool isAllowedToEditByDate;
        switch ((BottomUpPlanningMode)_serverSettings.BottomUpPlanningMode)
        {
          case BottomUpPlanningMode.Unlimited:
            isAllowedToEditByDate = tdDate < minimalEditDate;
            break;
          case BottomUpPlanningMode.Limited:
            // Negative for past days, so those always pass. Example: limit 5 days; a day 3 days
            // past the edit limit passes, while one 7 days past fails.
            isAllowedToEditByDate = (tdDate.Subtract(minimalEditDate).TotalDays <= _serverSettings.BottomUpPlanningLimitDays);
            break;
          default:
            throw new NotSupportedException("BottomUpPlanningMode not supported");
        }

        //Geändert am 23, 04, 2015: Sondereintrag neu aufnehmen (Auftrag 2186), wenn AW und RW auf 0 gesetzt wird und dateEditCondition zutrifft           
        bool isAllowedToBookSpecial = tdActWork == 0 && actWork == 0;
        // The date rule only matters combined with a zero booking: a day whose new and total
        // actual work are both 0 is written even when nothing differs from the server.
        isAllowedToEditByDate = (isAllowedToEditByDate && isAllowedToBookSpecial);

        if ((actVal >= 1000 || remVal >= 1000) || isAllowedToEditByDate)
        {
          try
          {
            //Workaround to avoid extreme high number for actual work in U2013 and later
            var actWorkValue = (Math.Round(tdActWork / 1000 / 60, 2)).ToString() + "h";

            assnToUpdate.ActualWork = actWorkValue;
            log.AppendLine(string.Format("Abo: {0} - {1}; item: Actual Work; value: {2}; IsPeriodChange: true; periodStart: {3}; periodEnd: {4}",
                  TraceLog.GetSensitiveDataString(rowAbo.ProjectName, "ProjGuid: " + rowAbo.ProjGUID.ToString(), _serverSettings.LogSensitiveData),
                  TraceLog.GetSensitiveDataString(rowAbo.TaskName, "TaskGuid: " + rowAbo.TaskGUID.ToString(), _serverSettings.LogSensitiveData),
                  tdActWork, startDate, finishDate));

            // Remaining work is changed only on request; otherwise the server keeps its own
            // remaining work for the day.
            if (updRemWork)
            {
              var remWorkValue = (Math.Round((remWork / 1000 / 60), 2)).ToString() + "h";

              assnToUpdate.RemainingWork = remWorkValue;
              log.AppendLine(string.Format("                      Abo: {0} - {1}; item: Remaining Work; value: {2}; IsPeriodChange: false; periodStart: {3}; periodEnd: {4}",
                  TraceLog.GetSensitiveDataString(rowAbo.ProjectName, "ProjGuid: " + rowAbo.ProjGUID.ToString(), _serverSettings.LogSensitiveData),
                  TraceLog.GetSensitiveDataString(rowAbo.TaskName, "TaskGuid: " + rowAbo.TaskGUID.ToString(), _serverSettings.LogSensitiveData),
                  remWork, startDate, finishDate));
            }


            if (!_serverSettings.SendUpdateForAllUsers)
            {
              timePhaseCurrentData.Assignments.Update();
              _projectContext.ExecuteQuery();
            }
            else
            {
              //We need to run Submit Status Updates to be able to pass a comment to Project Server
              var comment = new StringBuilder();
              comment.AppendFormat("Total Actual Work: {0}h, Remaining Work: {1}h; ",
                                   decimal.Round(actWork / 60000, 2),
                                   decimal.Round(remWork / 60000, 2));
              comment.AppendLine("sent by Garvilix Server");
              assnToUpdate.SubmitStatusUpdates(comment.ToString());
              _projectContext.ExecuteQuery();
            }

            _traceLog.Verbose(string.Format("Status update sent to PWA:{0}                      {1}", Environment.NewLine, log.ToString()));
          }
          catch (Exception ex)
          {
            // Any failure while writing becomes a new exception carrying the task name and the
            // assignment dates. Only the caught exception's inner exception is attached, and that
            // may be null.
            throw CreateUpdateAssignmentFailedException(assnToUpdate, ex.InnerException);
          }
        }
      }
      catch (ServerException se)
      {
        se.Data.Add("SharePoint Error Code", se.ServerErrorCode);
        se.Data.Add("SharePoint Error Type Name", se.ServerErrorTypeName);
        se.Data.Add("SharePoint Error Value", se.ServerErrorValue);
        se.Data.Add("SharePoint Error Details", se.ServerErrorDetails);
        se.Data.Add("SharePoint Error Trace Correlation Id", se.ServerErrorTraceCorrelationId);
        se.Data.Add("SharePoint Error Stack Trace", se.ServerStackTrace);

        throw se;
      }
      catch (Exception ex)
      {
        throw ex;
      }
    }


    ///<summary>
    ///Read a work value from PWA by getting the timephase data
    ///</summary> 
    private decimal ReadTDActWork(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings,
                                  datasetAbos.AbosRow abo, DateTime tdDate)

    {
      var wwt = AssignmentReadTD(user, userSettings, abo, WorkType.ActualWork);

      //filtere TD auf Tag = tdDate
      System.Data.EnumerableRowCollection<datasetWebWork.MSP_WEB_WORKRow> collTD = from td in wwt.MSP_WEB_WORK
                                                                                   where (td.WWORK_START >= tdDate && td.WWORK_START < tdDate.AddDays(1))
                                                                                   select td;
            if (collTD.Count() == 1)
      {
        var tdWrk = collTD.First();
        return tdWrk.WWORK_VALUE;
      }
            else
            { 
                if(collTD.Count() == 0)
        {
          return 0;
        }

        throw new ApplicationException(string.Format("Multiple TD Entries found for {0}", tdDate.Date));
      }
    }

    /// <summary>
    /// Collects the task name and the assignment dates in Data. Reading assn.Task.Name needs the
    /// task to be loaded on that assignment.
    /// </summary>
    private Exception CreateUpdateAssignmentFailedException(StatusAssignment assn, Exception innerException)
    {
      Exception ex = new Exception("Updating assignment in PWA failed.");
      if (innerException != null)
      {
        ex = new Exception("Updating assignment in PWA failed.", innerException);
      }
      ex.Data.Add("Task Name", assn.Task.Name);
      ex.Data.Add("Assignment Start", assn.Start);
      ex.Data.Add("Assignment Finish", assn.Finish);
      return ex;
    }

    #endregion

    #region GenerateNewAssignment

    public void AssignmentDelete(datasetAbos.AbosRow rowAbo)
    {
      throw new NotImplementedException();
    }

    #endregion

    #region submitting 

    public void StatusSubmit(Guid[] assnUids, ClientConfiguration.ClientConfigurationRow userSettings, string transComment)
    {
      throw new NotImplementedException();
    }

    #endregion

    #region Connections

    /// <summary>
    /// When a context exists it answers true with no request, so it does not probe the server.
    /// Otherwise it connects, and any failure is thrown wrapped. As shown it never returns false.
    /// </summary>
    public bool ServerAvailable()
    {
      try
      {
        if (_projectContext != null) { return true; }
        ConnectToServer();
        return true;
      }
      catch (Exception e)
      {
        throw _oDataExceptionHandler.Wrap(e);
      }
    }
    #endregion

    #region Init, Stubs for Quick Launch

    public void Init(ref ITraceLog _traceLog, ConfigData.ConfigRow conf, bool connectToServer)
    {
      this._traceLog = _traceLog;
      // ServicePointManager is process-wide, so every later HTTP connection in the process uses
      // TLS 1.2, including GetOdata's requests.
      ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
      _oDataConfig = new oDataConfig(conf);
      _serverSettings = conf;
      // Per-instance setup. When connectToServer is false, only the exception handler exists
      // afterwards; the context and the timephased-data cache are made at the first lookup.
      Init(connectToServer);
    }

    /// <summary>
    /// Calls made through the IPSC interface land on this explicit member, not on the public
    /// overload with default arguments; both throw.
    /// </summary>
    System.Collections.Specialized.StringCollection IPSC.FastLaneUsersReadAndDeleteQueue(DateTime fromDate, DateTime toDate)
    {
      throw new NotImplementedException();
    }
    #endregion


    /// <summary>
    /// The returned row is always new and empty. The lookup only makes an unknown account throw,
    /// and the catch passes that exception on unchanged.
    /// </summary>
    public ClientConfiguration.ClientConfigurationRow ResourceRead(string windowsAccount)
    {
      ClientConfiguration tempSettings = new ClientConfiguration();
      ClientConfiguration.ClientConfigurationRow rowSettings = tempSettings._ClientConfiguration.NewClientConfigurationRow();

      try
      {
        var resource = GetResourceByWindowsAccounts(windowsAccount);
      }
      catch (Exception)
      {
        throw;
      }
      return rowSettings;
    }

    #region UPN and SamAccountName

    private string GetSamAccountName(string windowsAccount)
    {
      if (windowsAccount.Contains("\\"))
      {
        return windowsAccount.Substring(windowsAccount.IndexOf("\\", StringComparison.Ordinal) + 1);
      }

      if (windowsAccount.Contains("@"))
      {
        // A new directory connection object is built on every call, with the domain controller,
        // TLS flag and Exchange credentials from the settings.
        ADLayer layer = new ADLayer(_serverSettings, _serverSettings.ActiveDirectoryDomainController, _serverSettings.UseTlsForActiveDirectoryAccess,
          _serverSettings.ExchangeUsername, _serverSettings.ExchangePassword, true);
        return layer.GetSamAccountNameFromUpn(ClaimsRemovePrefix(windowsAccount));
      }
      return windowsAccount;
    }

    /// <summary>
    /// A directory lookup on every call; only successful account lookups are cached, in the account
    /// map.
    /// </summary>
    private string GetUpnFromSamAccountName(string samAccountName)
    {
      ADLayer layer = new ADLayer(_serverSettings, _serverSettings.ActiveDirectoryDomainController, _serverSettings.UseTlsForActiveDirectoryAccess,
                          _serverSettings.ExchangeUsername, _serverSettings.ExchangePassword, true);
      return layer.GetUpnFromSamAccountName(samAccountName);
    }
    #endregion

    #region UserExists
    public bool UserExists(string windowsAccount)
    {
      throw new NotImplementedException();
    }

    public IEnumerable<Resources> ResourcesRead()
    {
      throw new NotImplementedException();
    }

    #endregion

    #region Implementation of IDBManager

    /// <summary>
    /// Does nothing: writes in this class reach the server at each ExecuteQuery, so there is no
    /// pending batch to control.
    /// </summary>
    public void SetAutoCommit(bool autoCommit)
    {
    }

    public void Commit()
    {
    }

    public void Rollback()
    {
    }

    # endregion

    #region fields

    private int timeoutSeconds = 60;
    private ConfigData.ConfigRow _serverSettings;
    private oDataConfig _oDataConfig;
    private ProjectContext _projectContext;
    private oDataExceptionHandler _oDataExceptionHandler;
    /// <summary>
    /// Built on first access of the ReportingData property and kept until the instance is dropped.
    /// </summary>
    private ReportingData _reportingData = null;
    private SharePointOnlineCredentials _onlineCredentials;
    /// <summary>
    /// Set once, when ReportingData is built in Project Online mode, and sent on every reporting
    /// request.
    /// </summary>
    private string _authenticationCookie;

    private ITraceLog _traceLog;

    #endregion
  }
}
