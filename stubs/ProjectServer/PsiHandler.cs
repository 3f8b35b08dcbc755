// Stand-in for Project Server: the PSI web services (Project Server Interface) that Garvilix.PSCPSI (016) calls, as SOAP 1.1
// document/literal under <PwaUrl>/_vti_bin/psi/<Service>.asmx (ASMX, component 12) and the Statusing operations under
// <PwaUrl>/_vti_bin/PSI/ProjectServer.svc (WCF basicHttp, components 14/15). DataSets are answered as the XmlSerializer
// reads a DataSet: an inline schema followed by a diffgram. Everything is read from and written to the same store as the
// other handlers; the PjAuth header names the user a Statusing call acts for.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.Json.Nodes;
using System.Xml;
using System.Xml.Linq;

namespace ProjectServerStandIn
{
  public partial class PsiHandler : IRequestHandler
  {
    private const string ServiceNamespace = "http://schemas.microsoft.com/office/project/server/webservices/";
    private static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";

    /// <summary>Error ids and names as PSLib's PSClientError reads them from a fault's detail.</summary>
    private const int GeneralSecurityAccessDenied = 20010;
    private const int GeneralItemDoesNotExist = 20011;

    public string PathMarker
    {
      get { return "/_vti_bin/PSI/"; }
    }

    /// <summary>
    /// A PSI error: answered as a SOAP fault whose detail holds the error element that PSClientError reads.
    /// </summary>
    private class PsiException : Exception
    {
      public PsiException(int id, string name, string message) : base(message)
      {
        Id = id;
        Name = name;
      }

      public int Id { get; }

      public string Name { get; }
    }

    public void Handle(HttpListenerContext context, Store store)
    {
      var path = context.Request.Url.AbsolutePath;
      var service = Path.GetFileNameWithoutExtension(path);
      // The real ProjectServer.svc hosts every PSI service, but here any call to it is treated as
      // a Statusing call.
      if (service.Equals("ProjectServer", StringComparison.OrdinalIgnoreCase))
      {
        // The WCF endpoint serves the Statusing operations.
        service = "Statusing";
      }

      XElement operation;
      try
      {
        operation = XDocument.Parse(Program.ReadBody(context.Request)).Root.Element(Soap + "Body").Elements().First();
      }
      catch (Exception ex)
      {
        Program.WriteText(context.Response, 400, "text/plain", "No SOAP request: " + ex.Message);
        return;
      }

      var name = operation.Name.LocalName;
      var ns = ServiceNamespace + service + "/";
      try
      {
        var result = Dispatch(service, name, new Request(operation, context.Request.Headers["PjAuth"]), store);
        var response = new XElement(XName.Get(name + "Response", ns));
        if (result != null)
        {
          result.Name = XName.Get(name + "Result", ns);
          response.Add(result);
        }
        WriteEnvelope(context.Response, 200, response);
      }
      catch (PsiException ex)
      {
        var error = new XElement("errinfo", new XElement("general", new XElement("class", new XAttribute("name", ex.Message),
          new XElement("error", new XAttribute("id", ex.Id), new XAttribute("name", ex.Name)))));
        var fault = new XElement(Soap + "Fault",
          new XElement("faultcode", "soap:Server"),
          new XElement("faultstring", "ProjectServerError(s) LastError=" + ex.Name + " Instructions: Pass this into PSClientError constructor to access all error information"),
          new XElement("detail", new XElement("ServerExecutionFault", new XElement("ExceptionDetails", error))));
        WriteEnvelope(context.Response, 500, fault);
      }
    }

    private static void WriteEnvelope(HttpListenerResponse response, int status, XElement body)
    {
      var envelope = new XElement(Soap + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName), new XElement(Soap + "Body", body));
      Program.WriteText(response, status, "text/xml; charset=utf-8", "<?xml version=\"1.0\" encoding=\"utf-8\"?>" + envelope.ToString(SaveOptions.DisableFormatting));
    }

    private XElement Dispatch(string service, string operation, Request request, Store store)
    {
      // Only the operations listed here are answered, while the real services have many more. Any
      // other operation gets a GeneralItemDoesNotExist fault instead of a result.
      switch (service.ToLowerInvariant() + "." + operation)
      {
        case "resource.ReadResources": return ReadResources(store, request.Text("xmlFilter"));
        case "resource.ReadResource": return ReadResource(store, request.Guid("resUid"));
        case "project.ReadProjectList": return ReadProjectList(store);
        case "project.ReadProject": return ReadProject(store, request.Guid("projectUid"));
        case "queuesystem.ReadAllJobStatus": return ReadAllJobStatus(store, request.Date("fromDate"), request.Date("toDate"));
        case "lookuptable.ReadLookupTables": return ReadLookupTables(store);
        case "customfields.ReadCustomFields": return ReadCustomFields(store);
        case "statusing.ReadStatus": return ReadStatus(store, request.User(store), request.Guid("assnid"), request.Date("mindate"), request.Date("maxdate"));
        case "statusing.ReadStatusTimephasedData": return ReadStatusTimephasedData(store, request.User(store), request.Guid("assnid"), request.Date("start"), request.Date("end"));
        case "statusing.UpdateStatus": UpdateStatus(store, request.User(store), request.Text("changexml")); return null;
        case "statusing.SubmitStatus": SubmitStatus(store, request.User(store), request.Guids("updateGuids"), request.Text("comment")); return null;
        default: throw new PsiException(GeneralItemDoesNotExist, "GeneralItemDoesNotExist", "The stand-in does not answer " + service + "." + operation);
      }
    }

    /// <summary>
    /// The parameters of a SOAP request (child elements of the operation element) and its PjAuth header.
    /// </summary>
    private class Request
    {
      private readonly XElement _operation;
      private readonly string _pjAuth;

      public Request(XElement operation, string pjAuth)
      {
        _operation = operation;
        _pjAuth = pjAuth;
      }

      private XElement Parameter(string name)
      {
        return _operation.Elements().FirstOrDefault(e => e.Name.LocalName == name);
      }

      public string Text(string name)
      {
        var parameter = Parameter(name);
        return parameter == null ? string.Empty : parameter.Value;
      }

      public Guid Guid(string name)
      {
        var text = Text(name);
        return text.Length == 0 ? System.Guid.Empty : System.Guid.Parse(text);
      }

      public Guid[] Guids(string name)
      {
        var parameter = Parameter(name);
        return parameter == null ? new Guid[0] : parameter.Elements().Select(e => System.Guid.Parse(e.Value)).ToArray();
      }

      /// <summary>A date as the client's clock shows it (a time zone offset, if sent, is left out).</summary>
      public DateTime Date(string name)
      {
        var text = Text(name);
        return DateTime.ParseExact(text.Substring(0, 19), "yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture);
      }

      /// <summary>
      /// The resource a Statusing call acts for: the user of the PjAuth header (by its resource id, else by its account).
      /// </summary>
      public JsonObject User(Store store)
      {
        if (string.IsNullOrEmpty(_pjAuth))
        {
          throw new PsiException(GeneralSecurityAccessDenied, "GeneralSecurityAccessDenied", "No PjAuth header.");
        }
        var context = XElement.Parse(_pjAuth);
        var userGuid = (string)context.Element("UserGuid");
        var account = (string)context.Element("UserName");
        var user = store.Items("Resources").FirstOrDefault(r => userGuid != null && Store.Id(r) == System.Guid.Parse(userGuid))
          ?? store.Items("Resources").FirstOrDefault(r => SameAccount((string)r["Account"], account));
        if (user == null)
        {
          throw new PsiException(GeneralSecurityAccessDenied, "GeneralSecurityAccessDenied", "Unknown user " + account);
        }
        return user;
      }
    }

    /// <summary>
    /// Accounts compare without case; a claims account ("i:0#.w|domain\user") also matches its plain Windows form.
    /// </summary>
    private static bool SameAccount(string stored, string asked)
    {
      if (stored == null || asked == null) { return false; }
      if (string.Equals(stored, asked, StringComparison.OrdinalIgnoreCase)) { return true; }
      return string.Equals(stored.Substring(stored.IndexOf('|') + 1), asked.Substring(asked.IndexOf('|') + 1), StringComparison.OrdinalIgnoreCase);
    }

    #region Resource, Project, QueueSystem, LookupTable, CustomFields

    private static readonly PsiDataSet ResourceDataSet = new PsiDataSet("ResourceDataSet")
      .Table("Resources", "RES_UID", "RES_UID:Guid", "RES_ID:Int32", "RES_TYPE:Int32", "RES_NAME:String", "RES_IS_WINDOWS_USER:Boolean", "WRES_ACCOUNT:String", "WRES_EMAIL:String")
      .Table("ResourceCustomFields", "CUSTOM_FIELD_UID", "CUSTOM_FIELD_UID:Guid", "RES_UID:Guid", "MD_PROP_UID:Guid", "TEXT_VALUE:String");

    /// <summary>
    /// Resources; the filter (PSLib Filter XML) may compare one column with a value ("Equal").
    /// </summary>
    private XElement ReadResources(Store store, string xmlFilter)
    {
      var resources = store.Items("Resources");
      if (!string.IsNullOrEmpty(xmlFilter))
      {
        // Only the first FieldOperator counts, and its operation type is never read, so it is
        // always tested as equality. The filter's list of fields is ignored as well, and every
        // column comes back. PSLib filters allow other operations, several criteria and a choice
        // of fields.
        var criteria = XElement.Parse(xmlFilter).Descendants("FieldOperator").FirstOrDefault();
        if (criteria != null)
        {
          var column = (string)criteria.Attribute("fieldName");
          var operand = (string)criteria.Element("Operand");
          resources = resources.Where(r => string.Equals(ResourceValue(r, column), operand, StringComparison.OrdinalIgnoreCase));
        }
      }
      return ResourceRows(resources);
    }

    private XElement ReadResource(Store store, Guid resUid)
    {
      var resource = store.Find("Resources", resUid);
      if (resource == null)
      {
        throw new PsiException(GeneralItemDoesNotExist, "GeneralItemDoesNotExist", "No resource " + resUid);
      }
      return ResourceRows(new[] { resource });
    }

    private static string ResourceValue(JsonObject resource, string column)
    {
      switch (column)
      {
        case "WRES_ACCOUNT": return (string)resource["Account"];
        case "WRES_EMAIL": return (string)resource["Email"];
        case "RES_NAME": return (string)resource["Name"];
        case "RES_UID": return (string)resource["Id"];
        default: throw new PsiException(GeneralItemDoesNotExist, "FilterInvalid", "The stand-in cannot filter by " + column);
      }
    }

    private static XElement ResourceRows(IEnumerable<JsonObject> resources)
    {
      var data = ResourceDataSet.Create();
      foreach (var resource in resources)
      {
        var account = (string)resource["Account"];
        // Forms accounts ("i:0#.f|...") are no Windows users; a resource without an account is no user at all.
        data.Tables["Resources"].Rows.Add(Store.Id(resource), -1, 2, (string)resource["Name"],
          account != null && !account.StartsWith("i:0#.f|", StringComparison.OrdinalIgnoreCase), account, (string)resource["Email"]);
      }
      return PsiDataSet.ToXml(data);
    }

    private static readonly PsiDataSet ProjectDataSet = new PsiDataSet("ProjectDataSet")
      .Table("Project", "PROJ_UID", "PROJ_UID:Guid", "PROJ_NAME:String", "PROJ_TYPE:Int32", "WPROJ_TRACKING_METHOD:Int32", "PROJ_CHECKOUTBY:Guid", "PROJ_CHECKOUTDATE:DateTime", "PROJ_LAST_SAVED:DateTime", "WPROJ_LAST_PUB:DateTime")
      .Table("Task", "TASK_UID,PROJ_UID", "TASK_UID:Guid", "PROJ_UID:Guid", "TASK_NAME:String", "TASK_NOTES:String", "TASK_START_DATE:DateTime", "TASK_FINISH_DATE:DateTime")
      .Table("ProjectResource", "RES_UID,PROJ_UID", "RES_UID:Guid", "PROJ_UID:Guid", "RES_NAME:String", "WRES_ACCOUNT:String")
      .Table("Assignment", "ASSN_UID,PROJ_UID", "ASSN_UID:Guid", "PROJ_UID:Guid", "TASK_UID:Guid", "RES_UID:Guid", "ASSN_START_DATE:DateTime", "ASSN_FINISH_DATE:DateTime", "TASK_NAME:String", "RES_NAME:String");

    private XElement ReadProjectList(Store store)
    {
      var data = ProjectDataSet.Create();
      foreach (var project in store.Items("Projects"))
      {
        // Every project of the store is a working project (PROJ_TYPE 0, PSLib EProjType.WORKING_PROJECT).
        data.Tables["Project"].Rows.Add(Store.Id(project), (string)project["Name"], 0, 0);
      }
      return PsiDataSet.ToXml(data);
    }

    /// <summary>
    /// A project with its tasks, assignments and the resources assigned (working and published store alike).
    /// </summary>
    private XElement ReadProject(Store store, Guid projectUid)
    {
      var project = store.Find("Projects", projectUid);
      if (project == null)
      {
        throw new PsiException(GeneralItemDoesNotExist, "ProjectNotFound", "No project " + projectUid);
      }
      var data = ProjectDataSet.Create();
      // The project is never shown as checked out here, because PROJ_CHECKOUTBY and
      // PROJ_CHECKOUTDATE are always null.
      data.Tables["Project"].Rows.Add(projectUid, (string)project["Name"], 0, 0, DBNull.Value, DBNull.Value,
        Store.Date(project, "LastSavedDate"), Store.Date(project, "LastPublishedDate"));
      var tasks = store.Items("Tasks").Where(t => Store.Id(t, "ProjectId") == projectUid).ToList();
      var assignments = store.Items("Assignments").Where(a => Store.Id(a, "ProjectId") == projectUid).ToList();
      foreach (var task in tasks)
      {
        var ofTask = assignments.Where(a => Store.Id(a, "TaskId") == Store.Id(task)).ToList();
        // Task dates come from the earliest assignment start and the latest assignment finish. A
        // task with no assignments therefore has no dates, unlike real tasks, which carry dates of
        // their own.
        data.Tables["Task"].Rows.Add(Store.Id(task), projectUid, (string)task["Name"], (string)task["Notes"],
          ofTask.Count == 0 ? (object)DBNull.Value : ofTask.Min(a => Store.Date(a, "Start")),
          ofTask.Count == 0 ? (object)DBNull.Value : ofTask.Max(a => Store.Date(a, "Finish")));
      }
      foreach (var assignment in assignments)
      {
        var resource = store.Find("Resources", Store.Id(assignment, "ResourceId"));
        var task = store.Find("Tasks", Store.Id(assignment, "TaskId"));
        data.Tables["Assignment"].Rows.Add(Store.Id(assignment), projectUid, Store.Id(task), Store.Id(resource),
          Store.Date(assignment, "Start"), Store.Date(assignment, "Finish"), (string)task["Name"], (string)resource["Name"]);
        if (data.Tables["ProjectResource"].Rows.Find(new object[] { Store.Id(resource), projectUid }) == null)
        {
          data.Tables["ProjectResource"].Rows.Add(Store.Id(resource), projectUid, (string)resource["Name"], (string)resource["Account"]);
        }
      }
      return PsiDataSet.ToXml(data);
    }

    private static readonly PsiDataSet QueueStatusDataSet = new PsiDataSet("QueueStatusDataSet")
      .Table("Status", null, "CorrelationGUID:Guid", "JobCompletionState:Int32", "QueueCompletedTime:DateTime");

    /// <summary>
    /// The successful publish jobs from fromDate to toDate, newest first: one per project, completed at its last publish.
    /// </summary>
    private XElement ReadAllJobStatus(Store store, DateTime fromDate, DateTime toDate)
    {
      var data = QueueStatusDataSet.Create();
      var published = store.Items("Projects")
        .Where(p => Store.Date(p, "LastPublishedDate") >= fromDate && Store.Date(p, "LastPublishedDate") <= toDate)
        .OrderByDescending(p => Store.Date(p, "LastPublishedDate"));
      foreach (var project in published)
      {
        data.Tables["Status"].Rows.Add(Store.Id(project), 4, Store.Date(project, "LastPublishedDate"));
      }
      return PsiDataSet.ToXml(data);
    }

    private static readonly PsiDataSet LookupTableDataSet = new PsiDataSet("LookupTableDataSet")
      .Table("LookupTables", "LT_UID", "LT_UID:Guid", "LT_NAME:String")
      .Table("LookupTableTrees", "LT_STRUCT_UID", "LT_STRUCT_UID:Guid", "LT_UID:Guid", "LT_VALUE_TEXT:String", "LT_VALUE_FULL:String");

    /// <summary>
    /// One lookup table per custom field with lookup entries (the table has the field's id and name).
    /// </summary>
    private XElement ReadLookupTables(Store store)
    {
      // Any filter sent with the request is ignored, and every lookup table is returned.
      var data = LookupTableDataSet.Create();
      foreach (var field in store.Items("CustomFields").Where(f => f["LookupEntries"] != null))
      {
        data.Tables["LookupTables"].Rows.Add(Store.Id(field), (string)field["Name"]);
        foreach (var entry in field["LookupEntries"].AsArray().OfType<JsonObject>())
        {
          // LT_VALUE_TEXT gets the full value too, whereas Project Server puts only the node's own
          // value there and keeps the whole path in LT_VALUE_FULL.
          data.Tables["LookupTableTrees"].Rows.Add(Store.Id(entry), Store.Id(field), (string)entry["FullValue"], (string)entry["FullValue"]);
        }
      }
      return PsiDataSet.ToXml(data);
    }

    /// <summary>Entity type of task custom fields.</summary>
    private static readonly Guid TaskEntity = new Guid("ebad9ea6-15a4-4ad4-8a88-e0d8a0c8f53e");

    private static readonly PsiDataSet CustomFieldDataSet = new PsiDataSet("CustomFieldDataSet")
      .Table("CustomFields", "MD_PROP_UID", "MD_PROP_UID:Guid", "MD_ENT_TYPE_UID:Guid", "MD_PROP_NAME:String", "MD_PROP_TYPE_ENUM:Byte", "MD_LOOKUP_TABLE_UID:Guid");

    private XElement ReadCustomFields(Store store)
    {
      // Any filter in the request is ignored. Each field is reported as a text field of the task
      // entity, whatever it is in the store.
      var data = CustomFieldDataSet.Create();
      foreach (var field in store.Items("CustomFields"))
      {
        var hasLookup = field["LookupEntries"] != null;
        // Type 21 is text.
        data.Tables["CustomFields"].Rows.Add(Store.Id(field), TaskEntity, (string)field["Name"], (byte)21, hasLookup ? Store.Id(field) : (object)DBNull.Value);
      }
      return PsiDataSet.ToXml(data);
    }

    #endregion
  }
}
