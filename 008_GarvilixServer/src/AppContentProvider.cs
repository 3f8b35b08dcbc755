/*
 * Turns one task row plus server and per-user settings into the fields of a calendar entry: busy
 * status, location, subject, categories and a body text. Most public entry points read the
 * configured body layout key and switch to a layout-specific builder, and a null key counts as
 * empty, which takes the default branch. Many builders pull extra values out of the row's
 * CustomFields XML through one lookup helper that yields an empty string for absent fields. One
 * body layout also appends a change log rebuilt from stored history diffgrams, which are read
 * through the database interface and shifted into the caller's time zone. The instance holds only
 * its injected settings, database and log, so its methods can be called in any order.
 */
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Linq;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using static Garvilix.Server.DiffGram;
using Datensatz = Garvilix.Server.datasetAbos;

namespace Garvilix.Server
{
    /// <summary>
    /// Each public method takes the same task row and produces one piece of the entry
    /// independently; the body builders for several layouts call CreateSubject again, so subject
    /// rules also shape the mail links inside bodies.
    /// </summary>
    public class AppContentProvider : IAppContentProvider
    {
        /// <summary>
        /// Server-wide settings: BodyLayoutFor picks the layout, and the same row also supplies
        /// subject slicing bounds, the base category, the absence filter and the base URLs used for
        /// links.
        /// </summary>
        private readonly ConfigData.ConfigRow _serverSettings;
        /// <summary>
        /// Only CreateHistory reads from this, to fetch the stored change entries for one calendar
        /// entry.
        /// </summary>
        private readonly IHDA _database;
        /// <summary>
        /// Only one body builder writes to this, to record a custom-field XML parse failure before
        /// it carries on with empty values.
        /// </summary>
        private ITraceLog _traceLog;

        /// <summary>
        /// The log parameter is passed by reference but only read here; the field keeps the same
        /// log object the caller passed.
        /// </summary>
        public AppContentProvider(ref ITraceLog _traceLog, ConfigData.ConfigRow serverSettings, IHDA database)
        {
            this._traceLog = _traceLog;
            _serverSettings = serverSettings;
            _database = database;
        }

        #region BusyStatus

        /// <summary>
        /// An unknown or null layout key falls to the default rule, which is driven purely by the
        /// user's configured statuses; only that rule and one layout rule read userSettings at all.
        /// </summary>
        public BusyStatus GetBusyStatus(Datensatz.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            var bodyLayoutFor = _serverSettings.BodyLayoutFor ?? "";
            switch (bodyLayoutFor)
            {
                case "Jalvenix":
                    return GetBusyStatusForJalvenix(abo, userSettings);
                case "Garrofen":
                    return GetBusyStatusForGarrofen(abo);
                case "SiemensCH":
                    return GetBusyStatusForSiemensCH(abo);
                case "beltaRix":
                    return GetBusyStatusForxSuite(abo);
                case "Lapp":
                    return GetBusyStatusForLapp(abo);
                default:
                    return GetBusyStatusForDefaultBodyLayout(abo, userSettings);
            }
        }

        private BusyStatus GetBusyStatusForJalvenix(Datensatz.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            // Checks run in order, so someone else's task always takes the user's setting even if
            // it is an offer or on site. Example: own task, FaktStatus "Angebot", Location
            // "OnSite" gives Tentative, because the status check comes before the location check.
            if (abo.IsMyTask == false)
                return (BusyStatus)Conversions.ToInteger(userSettings.OtherTasksBusyStatus);
            if (string.IsNullOrEmpty(abo.FaktStatus) || abo.FaktStatus == "Angebot")
                return BusyStatus.Tentative;
            if (abo.Location == "OnSite")
                return BusyStatus.OutOfOffice;
            return BusyStatus.Busy;
        }

        private BusyStatus GetBusyStatusForLapp(Datensatz.AbosRow abo)
        {
            // Empty custom fields return Tentative before the absence check, so an absence project
            // with no custom fields is still shown as tentative rather than out of office.
            if (string.IsNullOrEmpty(abo.CustomFields))
                return BusyStatus.Tentative;

            // The absence match is a case-sensitive substring test on the project name against the
            // configured filter text.
            if (abo.ProjectName.Contains(_serverSettings.AbsenceFilterProjNameLike))
                return BusyStatus.OutOfOffice;

            XElement x;
            // Unparsable custom field XML is treated like a missing value and yields Tentative
            // instead of letting the exception leave the method.
            try
            {
                x = XElement.Parse(abo.CustomFields);
            }
            catch (Exception)
            {
                return BusyStatus.Tentative;
            }

            string isFixed = GetCustomFieldFromXMLStructureByName(x, "Fixed");

            // Only these four exact spellings mark the task as fixed; values such as "YES", "true"
            // or an absent field all fall to Tentative.
            switch (isFixed ?? "")
            {
                case "Yes":
                case "yes":
                case "Ja":
                case "ja":
                    return BusyStatus.Busy;
                default:
                    return BusyStatus.Tentative;
            }
        }

        private BusyStatus GetBusyStatusForGarrofen(Datensatz.AbosRow abo)
        {
            // A null or empty location counts as on the premises; any other location is compared
            // after lowercasing, so "GARROFEN" and "garrofen" both give Busy and everything else
            // gives OutOfOffice.
            if ((abo.Location ?? "") == string.Empty || abo.Location.ToLower() == "garrofen")
                return BusyStatus.Busy;
            return BusyStatus.OutOfOffice;
        }

        private BusyStatus GetBusyStatusForSiemensCH(Datensatz.AbosRow abo)
        {
            // Here CustomFields holds a single plain word rather than XML; an empty, null or
            // unrecognised value gives Busy, the same as "Gebucht".
            switch (abo.CustomFields ?? "")
            {
                case "Reserviert":
                    return BusyStatus.Tentative;
                case "Abwesend":
                    return BusyStatus.OutOfOffice;
                case "Gebucht":
                    return BusyStatus.Busy;
                default:
                    return BusyStatus.Busy;
            }
        }

        private BusyStatus GetBusyStatusForxSuite(Datensatz.AbosRow abo)
        {
            // The default here is the opposite of the other XML-based rule: empty or unparsable
            // custom fields mean Busy, and only an explicit yes in the Tentative field makes the
            // entry tentative.
            if (string.IsNullOrEmpty(abo.CustomFields))
                return BusyStatus.Busy;

            XElement x;
            try
            {
                x = XElement.Parse(abo.CustomFields);
            }
            catch (Exception)
            {
                return BusyStatus.Busy;
            }

            string isTentative = GetCustomFieldFromXMLStructureByName(x, "Tentative");

            switch (isTentative ?? "")
            {
                case "Yes":
                case "yes":
                case "Ja":
                case "ja":
                    return BusyStatus.Tentative;
                default:
                    return BusyStatus.Busy;
            }
        }

        /// <summary>
        /// The stored user setting is converted to an integer and cast straight to BusyStatus, so
        /// its numeric values must follow the enum's numbering.
        /// </summary>
        private BusyStatus GetBusyStatusForDefaultBodyLayout(Datensatz.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            if (abo.IsMyTask == true)
                return (BusyStatus)Conversions.ToInteger(userSettings.MyTasksBusyStatus);
            return (BusyStatus)Conversions.ToInteger(userSettings.OtherTasksBusyStatus);
        }

        #endregion BusyStatus

        #region Location

        /// <summary>
        /// The location is the row's Location value unchanged for every layout; the layout key is
        /// read but does not affect the result.
        /// </summary>
        public string CreateLocation(Datensatz.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            string location = abo.Location;
            var bodyLayoutFor = _serverSettings.BodyLayoutFor ?? "";
            return location;
        }

        #endregion Location

        #region Subject

        /// <summary>
        /// The chosen builder's text is then length-limited, so every layout, including those
        /// reached only through the default builder, shares the same cap.
        /// </summary>
        public string CreateSubject(Datensatz.AbosRow abo)
        {
            string subject;
            var bodyLayoutFor = _serverSettings.BodyLayoutFor ?? "";
            switch (bodyLayoutFor)
            {
                case "EvsaZa":
                    subject = CreateSubjectForEvsaZa(abo);
                    break;

                case "CaldaDex":
                    subject = CreateSubjectForCaldaDex(abo);
                    break;

                default:
                    subject = CreateSubjectDefault(abo);
                    break;
            }

            if (subject.Length > 200)
            {
                subject = subject.Substring(0, 199);
            }
            return subject;
        }

        /// <summary>
        /// Missing fields become empty segments but keep their separators. Example: Customer "C",
        /// Task "T", TaskName "N" and the other two absent give "C////T//N//". Malformed XML is not
        /// caught here and the exception leaves CreateSubject.
        /// </summary>
        private string CreateSubjectForCaldaDex(Datensatz.AbosRow abo)
        {
            XElement x = string.IsNullOrEmpty(abo.CustomFields) ? new XElement("CustomFields") : XElement.Parse(abo.CustomFields);

            string customer = GetCustomFieldFromXMLStructureByName(x, "Customer");
            string contactPerson = GetCustomFieldFromXMLStructureByName(x, "Contact_Person");
            string task = GetCustomFieldFromXMLStructureByName(x, "Task");
            string taskName = abo.TaskName;
            string orderNumber = GetCustomFieldFromXMLStructureByName(x, "Order_Number");

            return $"{customer}//{contactPerson}//{task}//{taskName}//{orderNumber}";
        }

        /// <summary>
        /// Builds the subject from a slice of the project name and the task name, with the slice
        /// bounds taken from the server settings and clamped to the name's real length.
        /// </summary>
        private string CreateSubjectDefault(Datensatz.AbosRow abo)
        {
            var delimiter = "-";
            string subject;
            int start = (int)_serverSettings.SubjectProjNameStart;
            int length = (int)_serverSettings.SubjectProjNameLength;
            // One layout separates the two parts with a pipe instead of a hyphen.
            if (_serverSettings.BodyLayoutFor == "beltaRix")
            {
                delimiter = "|";
            }

            // A negative start or a zero or negative length disables the project-name part, and
            // the subject is just the task name.
            if (start >= 0 && length > 0)
            {
                // Shortens the slice when it would run past the end. Example: start 5, length 3,
                // project name of 6 characters: 3+5 exceeds 6, so length becomes 6-5=1 and the
                // slice is the final character.
                if (abo.ProjectName.Length < (length + start))
                {
                    // Required for situations where the projectname is shorter than expected.
                    length = abo.ProjectName.Length - start;
                    // Example: start 5, length 3, project name "abc": length becomes 3-5=-2, which
                    // is raised to 0 here.
                    if (length < 0)
                    {
                        // Required for situations where the projectname is shorter than the expected start point.
                        length = 0;
                    }
                }

                // Continuing that example: the name is shorter than start 5, so start takes the
                // already-clamped length 0, and Substring(0, 0) yields an empty slice, giving " -
                // TaskName".
                if (abo.ProjectName.Length < start)
                {
                    // Required for situations where the projectname is shorter than expected.
                    start = length;
                }

                // The setting decides only the order of the two parts; the delimiter and its
                // surrounding spaces stay the same.
                if (_serverSettings.SubjectProjNameAfterTaskName)
                    subject = abo.TaskName + " " + delimiter + " " + abo.ProjectName.Substring(start, length);
                else
                    subject = abo.ProjectName.Substring(start, length) + " " + delimiter + " " + abo.TaskName;
            }
            else
            {
                subject = abo.TaskName;
            }
            return subject;
        }

        /// <summary>
        /// Uses the project number, summary task and task name when a non-blank project number
        /// exists, otherwise falls back to the default subject. Example: "P-17", "Phase 1",
        /// "Review" gives "P-17 - Phase 1 - Review".
        /// </summary>
        private string CreateSubjectForEvsaZa(Datensatz.AbosRow abo)
        {
            XElement x;
            string projNumber = "";
            string summaryTask = "";
            // Without custom fields both values stay empty, so the default subject is used.
            if (!string.IsNullOrEmpty(abo.CustomFields))
            {
                x = XElement.Parse(abo.CustomFields);
                summaryTask = GetCustomFieldFromXMLStructureByName(x, "SummaryTaskName");
                projNumber = GetCustomFieldFromXMLStructureByName(x, "Projektnummer");
            }
            if (!string.IsNullOrWhiteSpace(projNumber))
            {
                return projNumber + " - " + summaryTask + " - " + abo.TaskName;
            }
            return CreateSubjectDefault(abo);
        }

        #endregion Subject

        #region Category

        /// <summary>
        /// Starts from the server-wide category string and, for two layouts, prefixes extra
        /// comma-separated categories; other layouts return the base value unchanged.
        /// </summary>
        public string CreateCategory(Datensatz.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings)
        {
            string categories = _serverSettings.Category;
            var bodyLayoutFor = _serverSettings.BodyLayoutFor ?? "";
            switch (bodyLayoutFor)
            {
                case "beltaRix":
                    // Both conditions are evaluated with the non-short-circuit operator; the
                    // prefix is added only when the user's SyncMode is not 4 and the location is
                    // exactly "Vor Ort".
                    if (userSettings.SyncMode != 4 & abo.Location == "Vor Ort")
                        categories = "beltaRix Projects Vor Ort," + categories;
                    break;

                case "EvsaZa":
                    categories = CreateCategoriesForEvsaZa(abo, userSettings, categories);
                    break;

                default:
                    break;
            }
            return categories;
        }

        /// <summary>
        /// Prefixes the project number as its own category. Example: project number "P-17" and base
        /// "Projects" give "P-17,Projects"; without custom fields or the field, the number part is
        /// empty.
        /// </summary>
        public string CreateCategoriesForEvsaZa(Datensatz.AbosRow abo, ClientConfiguration.ClientConfigurationRow userSettings, string categories)
        {
            XElement x;
            string projNumber = "";
            if (!string.IsNullOrEmpty(abo.CustomFields))
            {
                x = XElement.Parse(abo.CustomFields);
                projNumber = GetCustomFieldFromXMLStructureByName(x, "Projektnummer");
            }
            return projNumber + "," + categories;
        }

        #endregion Category

        #region Body

        /// <summary>
        /// Every branch fills a builder with lines for one layout; several layouts hand off to a
        /// dedicated builder that returns a new instance, replacing the one created here.
        /// </summary>
        public string CreateBody(Datensatz.AbosRow abo, Guid appGuid, TimeZoneInfo timeZoneInfo)
        {
            // Notes have their line endings normalised first and are then trimmed, so an
            // all-whitespace note counts as empty in the length checks below.
            string taskNotes = GetTaskNotes(abo).Trim();
            // The timesheet link needs the assignment GUID, so it is only offered when the setting
            // is on and the row actually has one.
            var addTimesheetLinkToNotesField = _serverSettings.AddTimesheetLinkToNotesField & !abo.IsAssnGUIDNull();
            var sb = new HtmlStringBuilder();

            string bodyLayoutFor = _serverSettings.BodyLayoutFor ?? "";
            switch (bodyLayoutFor)
            {
                case "norneno":
                    // This layout lists the viewer link, resources and notes, then appends the
                    // change log from stored history when there is one.
                    sb.AppendLine("Calendar View:");
                    sb.AppendLine(GetProjectViewerUrl(abo));
                    sb.AppendLine("");

                    sb.AppendLine("Resources:");
                    sb.AppendLine(abo.ResourceName);
                    sb.AppendLine("");

                    sb.AppendLine("Notes:");
                    sb.AppendLine(taskNotes);

                    // CreateHistory returns an empty string when nothing is logged, so the length
                    // test keeps a blank change-log line out of the body.
                    string history = CreateHistory(appGuid, timeZoneInfo);
                    if (history != null && history.Length > 0)
                        sb.AppendLine(history);
                    break;

                case "Jalvenix":
                    sb.Append("FaktStatus: " + abo.FaktStatus);
                    sb.AppendLine("FaktId: " + abo.FaktId);
                    sb.AppendLine("Resource Name(s): " + abo.ResourceName);
                    sb.AppendLine("Project Name: " + abo.ProjectName + "<br>");

                    // The project GUID is inserted into a fixed viewer link.
                    sb.AppendLine("").AppendHtml($"<a href=\"https://webapp.cloud.example/Projects/Project/{ abo.ProjGUID }\">Open project in viewer</a>");

                    sb.AppendLine("Status Manager: " + abo.StatusManager + "<br>");
                    // The address and the recomputed subject are HTML-encoded before being placed
                    // into the mailto link and its text.
                    sb.AppendLine("Status Manager E-Mail-Address: ").AppendHtml("<a href=\"mailto:" + WebUtility.HtmlEncode(abo.StatusManagerEMailAddress) + "?Subject=" + WebUtility.HtmlEncode(CreateSubject(abo)) + "\">" + WebUtility.HtmlEncode(abo.StatusManagerEMailAddress) + "</a>");

                    sb.AppendLine("Task Notes: ");
                    sb.Append(taskNotes);
                    break;

                case "Stud.IP":
                    // The next three layouts differ only in the fixed notice line; each then
                    // prints the task title and the notes.
                    sb.AppendLine("Dies ist ein automatisch generierter Veranstaltungstermin aus Stud.IP. Änderungen können nur im Stud.IP unter https://elearning.university-one.example vorgenommen werden.");
                    sb.AppendLine("----");
                    sb.AppendLine("Titel: " + abo.TaskName);
                    sb.Append(taskNotes);
                    break;
                case "BrineNor":
                    sb.AppendLine("Dies ist ein automatisch generierter Veranstaltungstermin aus Stud.IP. Änderungen können nur im Stud.IP unter https://lms.university-two.example vorgenommen werden.");
                    sb.AppendLine("----");
                    sb.AppendLine("Titel: " + abo.TaskName);
                    sb.Append(taskNotes);
                    break;

                case "SOLRINEX":
                    sb.AppendLine("Dies ist ein automatisch generierter Veranstaltungstermin aus Stud.IP. Änderungen können nur im Stud.IP unter http://lms.university-three.example vorgenommen werden.");
                    sb.AppendLine("----");
                    sb.AppendLine("Titel: " + abo.TaskName);
                    sb.Append(taskNotes);
                    break;

                case "Garrofen":
                case "Bririzo":
                case "SiemensCH":
                case "Standard":
                    // Four layout keys share this body: project, resources, a drill-down link
                    // built from the configured base URL, then the notes.
                    sb.AppendLine("Project name: " + abo.ProjectName);
                    sb.AppendLine("Resources: " + abo.ResourceName);

                    sb.AppendLine("Project view:");
                    sb.AppendLine(GetProjectDetailsUrl(abo) + "<br>");

                    sb.Append("Task notes: <br>");
                    sb.Append(taskNotes);
                    break;

                case "Caldarex":
                    // An empty CustomFields value becomes an empty element so every lookup below
                    // yields an empty string; malformed XML is not caught and the exception leaves
                    // CreateBody.
                    XElement x = string.IsNullOrEmpty(abo.CustomFields) ? new XElement("CustomFields") : XElement.Parse(abo.CustomFields);

                    sb.AppendLine("Projektname: " + abo.ProjectName);
                    sb.AppendLine("Resources: " + abo.ResourceName);
                    sb.AppendLine("Ansprechpartner: " + GetCustomFieldFromXMLStructureByName(x, "ContactPerson"));
                    sb.AppendLine("Telefon: " + GetCustomFieldFromXMLStructureByName(x, "Telephone"));
                    sb.AppendLine("Anmerkungen: " + GetCustomFieldFromXMLStructureByName(x, "Notes"));
                    var url = GetCustomFieldFromXMLStructureByName(x, "ProjectwebsiteUrl");
                    // The website line is left out when the field is absent or empty, since the
                    // lookup helper returns an empty string in both cases.
                    if (url.Length > 0)
                        sb.AppendLine("Projectwebsite: " + url);
                    break;

                case "CaldaDex":
                case "PrCDefault":
                    // Two layout keys share this body, which adds the status manager and a mailto
                    // link whose subject is this row's computed subject.
                    sb.Append("Project name: " + abo.ProjectName);
                    sb.AppendLine("Task name: " + abo.TaskName);
                    sb.AppendLine("Resources: " + abo.ResourceName);
                    sb.AppendLine("Status manager: " + abo.StatusManager);
                    sb.AppendLine("Status manager email address: ").AppendHtml("<a href=\"mailto:" + WebUtility.HtmlEncode(abo.StatusManagerEMailAddress) + "?Subject=" + WebUtility.HtmlEncode(CreateSubject(abo)) + "\">" + WebUtility.HtmlEncode(abo.StatusManagerEMailAddress) + "</a>");
                    sb.AppendLine("").AppendHtml($"<a href=\"https://webapp.cloud.example/Projects/Project/{ abo.ProjGUID }\">Open project in viewer</a>{ "<br>" }");

                    // The notes heading is written only when there are notes.
                    if (taskNotes.Length > 0)
                    {
                        sb.AppendLine("Notes: ");
                        sb.AppendLine(taskNotes);
                    }
                    break;

                case "EvsaZa":
                    // The dedicated builders below return their own instance, which replaces the
                    // builder created at the top.
                    sb = CreateBodyForEvsaZa(abo, taskNotes);
                    break;

                case "ZalneNia":
                    sb = CreateBodyForZalneNia(abo, taskNotes);
                    break;

                case "IxtaLin":
                    sb = CreateBodyForIxtaLin(abo, taskNotes);
                    break;

                case "ZalviVik":
                    XElement xElement;
                    // Resources here come from the custom field, not from the row's ResourceName,
                    // and stay empty when there are no custom fields; malformed XML is not caught.
                    string resources = "";
                    if (!(string.IsNullOrEmpty(abo.CustomFields)))
                    {
                        xElement = XElement.Parse(abo.CustomFields);
                        resources = GetCustomFieldFromXMLStructureByName(xElement, "Resources");
                    }

                    sb.AppendLine("Projectname: " + abo.ProjectName);
                    sb.AppendLine("Taskname: " + abo.TaskName);
                    sb.AppendLine("Resources: " + resources);

                    if (taskNotes.Length > 0)
                    {
                        sb.AppendLine("");
                        sb.AppendLine("Notes: ");
                        sb.Append(taskNotes);
                    }
                    break;

                case "beltaRix":
                    sb = CreateBodyForxSuite(abo, taskNotes);
                    break;

                case "Lapp":
                    sb = CreateBodyForLapp(abo, taskNotes);
                    break;

                default:
                    // Default layout: project and resources, an optional timesheet block, the
                    // project drill-down link, a separator and the notes.
                    sb.AppendLine("Project name: " + abo.ProjectName);
                    sb.AppendLine("Resources: " + abo.ResourceName);

                    if (addTimesheetLinkToNotesField)
                    {
                        sb.AppendLine("");
                        sb.AppendLine("Timesheet: ");
                        sb.AppendLine(GetStatusingUrl(abo));
                        sb.AppendLine("");
                    }

                    // The "Project View:" label only appears together with the timesheet block;
                    // otherwise the drill-down link stands alone under the resources.
                    if (addTimesheetLinkToNotesField)
                    {
                        sb.AppendLine("Project View:");
                    }

                    sb.AppendLine(GetProjectDetailsUrl(abo));
                    sb.AppendLine("");
                    sb.Append("----");

                    if (taskNotes.Length > 0)
                    {
                        sb.AppendLine(taskNotes);
                    }
                    break;
            }

            return Regex.Replace(sb.ToString(), @"[^\u0009\u000A\u000D\u0020-\uD7FF\uE000-\uFFFD\u10000-x10FFFF]+", string.Empty);
        }

        /// <summary>
        /// Builds a long structured body from many named custom fields: a header line, task facts,
        /// notes, a run of optional text fields in a fixed order, then rating and date lines that
        /// are always printed, even when empty.
        /// </summary>
        private HtmlStringBuilder CreateBodyForZalneNia(Datensatz.AbosRow abo, string taskNotes)
        {
            var sb = new HtmlStringBuilder();
            XElement ci;
            string einschraenkungsart = "";
            string einschraenkungstermin = "";
            string text1 = "";
            string text2 = "";
            string text3 = "";
            string text4 = "";
            string text5 = "";
            string text6 = "";
            string text8 = "";
            string text9 = "";
            string text10 = "";
            string text12 = "";
            string text13 = "";
            string text14 = "";
            string text15 = "";
            string text19 = "";
            string text30 = "";
            string number1 = "";
            string number18 = "";
            string number19 = "";
            string priority = "";
            string created = "";
            string taskStart = "";
            string taskEnde = "";
            string taskName = "";
            string stichtag = "";
            string link = "";
            // Without custom fields every value stays empty and the fallback for the date field
            // below is never applied, so its line prints with an empty value.
            if (!(string.IsNullOrEmpty(abo.CustomFields)))
            {
                ci = XElement.Parse(abo.CustomFields);
                // Trim is applied directly because the lookup helper returns an empty string
                // rather than null for absent fields.
                einschraenkungsart = GetCustomFieldFromXMLStructureByName(ci, "Einschraenkungsart").Trim();
                einschraenkungstermin = GetCustomFieldFromXMLStructureByName(ci, "Einschraenkungstermin").Trim();
                text1 = GetCustomFieldFromXMLStructureByName(ci, "Text1").Trim();
                text2 = GetCustomFieldFromXMLStructureByName(ci, "Text2").Trim();
                text3 = GetCustomFieldFromXMLStructureByName(ci, "Text3").Trim();
                text4 = GetCustomFieldFromXMLStructureByName(ci, "Text4").Trim();
                text5 = GetCustomFieldFromXMLStructureByName(ci, "Text5").Trim();
                text6 = GetCustomFieldFromXMLStructureByName(ci, "Text6").Trim();
                text8 = GetCustomFieldFromXMLStructureByName(ci, "Text8").Trim();
                text9 = GetCustomFieldFromXMLStructureByName(ci, "Text9").Trim();
                text10 = GetCustomFieldFromXMLStructureByName(ci, "Text10").Trim();
                text12 = GetCustomFieldFromXMLStructureByName(ci, "Text12").Trim();
                text13 = GetCustomFieldFromXMLStructureByName(ci, "Text13").Trim();
                text14 = GetCustomFieldFromXMLStructureByName(ci, "Text14").Trim();
                text15 = GetCustomFieldFromXMLStructureByName(ci, "Text15").Trim();
                text19 = GetCustomFieldFromXMLStructureByName(ci, "Text19").Trim();
                text30 = GetCustomFieldFromXMLStructureByName(ci, "Text30").Trim();
                number1 = GetCustomFieldFromXMLStructureByName(ci, "Number1").Trim();
                number18 = GetCustomFieldFromXMLStructureByName(ci, "Number18").Trim();
                number19 = GetCustomFieldFromXMLStructureByName(ci, "Number19").Trim();
                priority = GetCustomFieldFromXMLStructureByName(ci, "Priority").Trim();
                created = GetCustomFieldFromXMLStructureByName(ci, "Erstellt").Trim();
                taskStart = GetCustomFieldFromXMLStructureByName(ci, "TaskStart").Trim();
                taskEnde = GetCustomFieldFromXMLStructureByName(ci, "TaskEnde").Trim();
                taskName = GetCustomFieldFromXMLStructureByName(ci, "TaskName").Trim();
                stichtag = GetCustomFieldFromXMLStructureByName(ci, "Stichtag").Trim();
                link = GetCustomFieldFromXMLStructureByName(ci, "HyperlinkAddress").Trim();
                // This compares the value with the empty string; an absent or blank date field is
                // replaced by "keiner" before printing.
                if ((stichtag ?? "") == (string.Empty ?? ""))
                {
                    stichtag = "keiner";
                }
            }
            // The header line is always written, so with both fields empty it is a single space.
            sb.AppendLine($"{number1} {text1}");
            // Each of these checks is a plain non-empty test; empty fields are skipped so they
            // leave no blank lines.
            if ((text9 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text9);
            }

            if ((text4 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text4);
            }
            sb.AppendLine("");
            // The task name printed here comes from the custom field, not from the row's TaskName
            // column.
            sb.AppendLine($"{"Aufgabe:"} {taskName}");
            sb.AppendLine($"{"Verantwortlich:"} {abo.ResourceName}");
            sb.AppendLine($"{"Anfang:"} {taskStart}");
            sb.AppendLine($"{"Ende:"} {taskEnde}");

            sb.AppendLine("");
            if (taskNotes.Length > 0)
            {
                sb.AppendLine(taskNotes);
                sb.AppendLine("");
            }


            // The optional text fields are printed in this fixed sequence, with the hyperlink
            // placed between the fields numbered 15 and 5.
            if ((text2 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text2);
            }

            if ((text3 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text3);
            }

            if ((text8 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text8);
            }

            if ((text10 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text10);
            }

            if ((text12 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text12);
            }

            if ((text13 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text13);
            }

            if ((text14 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text14);
            }

            if ((text15 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text15);
            }

            if ((link ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(link);
            }

            if ((text5 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text5);
            }

            if ((text6 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text6);
            }

            if ((text19 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text19);
            }

            if ((text30 ?? "") != (string.Empty ?? ""))
            {
                sb.AppendLine(text30);
            }

            sb.AppendLine("");
            // These labelled lines are always written, even when their values are empty.
            sb.AppendLine($"{"Priorität:"} {priority}");
            sb.AppendLine($"{"Wert:"} {number19}");
            sb.AppendLine($"{"Umsetzung:"} {number18}");
            sb.AppendLine("");
            sb.AppendLine($"{"Erster Veranstaltungstag:"} {stichtag}");
            sb.AppendLine($"{"Termin:"} {einschraenkungstermin}");
            sb.AppendLine($"{"Art:"} {einschraenkungsart}");

            sb.AppendLine("");
            sb.AppendLine($"{"Erstellt:"} {created}");

            return sb;
        }

        /// <summary>
        /// Unlike the other builders, a parse failure here is caught and logged, and the body is
        /// still built with empty values for the four custom fields.
        /// </summary>
        private HtmlStringBuilder CreateBodyForIxtaLin(Datensatz.AbosRow abo, string taskNotes)
        {
            var sb = new HtmlStringBuilder();
            XElement x;
            string taskStart = "";
            string taskFinish = "";
            string resources = "";
            string customer = "";
            if (!(string.IsNullOrEmpty(abo.CustomFields)))
            {
                // A parse failure leaves all four values empty, because the lookup helper catches
                // its own missing-field errors and only the parse itself can throw here.
                try
                {
                    x = XElement.Parse(abo.CustomFields);
                    taskStart = GetCustomFieldFromXMLStructureByName(x, "TaskStart");
                    taskFinish = GetCustomFieldFromXMLStructureByName(x, "TaskFinish");
                    resources = GetCustomFieldFromXMLStructureByName(x, "Resources");
                    customer = GetCustomFieldFromXMLStructureByName(x, "Customer");
                }
                catch (Exception ex)
                {
                    // The log entry includes the task name and the raw custom field string to make
                    // the failing input traceable.
                    _traceLog.Error(ex, "Couldnt read required custom fields for task '" + abo.TaskName + "' with customfield string '" + abo.CustomFields + "'");
                }
            }

            sb.AppendLine("Project Name: " + abo.ProjectName);
            sb.AppendLine("Task Start: " + taskStart);
            sb.AppendLine("Task Finish: " + taskFinish);
            sb.AppendLine("Resources: " + resources);
            sb.AppendLine("Customer: " + customer);

            if (taskNotes.Length > 0)
            {
                sb.AppendLine("Notes: ");
                sb.Append(taskNotes);
            }
            return sb;
        }

        /// <summary>
        /// Lists project, customer and staff details from the custom fields plus fixed links; empty
        /// or missing fields print as empty values, while malformed XML is not caught.
        /// </summary>
        private HtmlStringBuilder CreateBodyForxSuite(Datensatz.AbosRow abo, string taskNotes)
        {
            var sb = new HtmlStringBuilder();
            XElement x;
            string companyname = "";
            string sapNr = "";
            string projectle = "";
            string projectleEmail = "";
            string consultants = "";
            string srv_projNr = "";

            if (!(string.IsNullOrEmpty(abo.CustomFields)))
            {
                x = XElement.Parse(abo.CustomFields);
                companyname = GetCustomFieldFromXMLStructureByName(x, "Companyname").Trim();
                sapNr = GetCustomFieldFromXMLStructureByName(x, "SAPNr").Trim();
                projectle = GetCustomFieldFromXMLStructureByName(x, "Projectlead").Trim();
                projectleEmail = GetCustomFieldFromXMLStructureByName(x, "ProjectleadEMail").Trim();
                consultants = GetCustomFieldFromXMLStructureByName(x, "ProjectConsultants").Trim();
                srv_projNr = GetCustomFieldFromXMLStructureByName(x, "ProjectNumber").Trim();
            }
            sb.AppendLine("Project name: " + abo.ProjectName);
            sb.AppendLine("Project number: " + srv_projNr);
            sb.AppendLine("Resources: " + abo.ResourceName);
            sb.AppendLine("Company name (Firmenname): " + companyname);
            sb.AppendLine("SAP no.: " + sapNr);
            sb.AppendLine("Project leader (Projektleiter): " + projectle);
            sb.AppendLine("Projekt-Consultants: " + consultants);
            // A fixed time-recording link that does not depend on the row.
            sb.AppendLine("Time recording (Zeiterfassung): ").AppendHtml("<a href=\"https://crm.timerecording.example/index.php?module=ProjectTask&amp;action=index\">https://crm.timerecording.example</a>");
            // The mail link uses the row's status manager address under the project leader label,
            // with the encoded computed subject.
            sb.AppendLine("E-Mail Project leader (Projektleiter): ").AppendHtml("<a href=\"mailto:" + WebUtility.HtmlEncode(abo.StatusManagerEMailAddress) + "?Subject=" + WebUtility.HtmlEncode(CreateSubject(abo)) + "\">" + WebUtility.HtmlEncode(abo.StatusManagerEMailAddress) + "</a>");
            sb.AppendLine("Task Notes: ");
            sb.AppendLine(taskNotes);
            return sb;
        }

        /// <summary>
        /// Builds the body from the row's project data plus deadline, demand number and PSP element
        /// taken from the custom fields, followed by a link built from the demand number.
        /// </summary>
        private HtmlStringBuilder CreateBodyForLapp(Datensatz.AbosRow abo, string tasknotes)
        {
            var sb = new HtmlStringBuilder();
            XElement x;
            string deadline = "";
            string demandNo = "";
            string pSPElement = "";
            string objectGuid = "";

            if (!(string.IsNullOrEmpty(abo.CustomFields)))
            {
                x = XElement.Parse(abo.CustomFields);
                deadline = GetCustomFieldFromXMLStructureByName(x, "Deadline");
                demandNo = GetCustomFieldFromXMLStructureByName(x, "LappDemandNo");
                pSPElement = GetCustomFieldFromXMLStructureByName(x, "PSPElement");
                objectGuid = GetCustomFieldFromXMLStructureByName(x, "ObjectGuid");
            }

            sb.AppendLine("Project Name: " + abo.ProjectName);
            sb.AppendLine("Task Name: " + abo.TaskName);
            sb.AppendLine("Resources: " + abo.ResourceName);
            sb.AppendLine("Status Manager: " + abo.StatusManager + "<br>");
            // This mail link is assembled from the raw address and subject, without the HTML
            // encoding used by the other builders.
            sb.AppendLine("Status Manager E-Mail-Address: <a href=\"mailto:" + abo.StatusManagerEMailAddress + "?Subject=" + CreateSubject(abo) + "\">" + abo.StatusManagerEMailAddress + "</a><br>");
            sb.AppendLine("-------");
            // A deadline equal to the fixed literal compared here is left out; any other value,
            // including an empty one, is printed.
            if (deadline != "31.12.9999")
                sb.AppendLine("Spät. End-Termin: " + deadline);
            sb.AppendLine("Demand Nummer: " + demandNo);
            sb.AppendLine("PSP Element: " + pSPElement);
            // The demand number is inserted unchanged into the query string; when it is empty the
            // objectid parameter is empty.
            sb.AppendLine("https://sap.demand.example:8369/sap/bc/ags_workcenter/ags_crm_docln?objectid=" + demandNo + "&proctype=ZMIR&");

            if (tasknotes.Length > 0)
            {
                sb.AppendLine("-------");
                sb.AppendLine("<br>");
                sb.AppendLine("Notes: ");
                sb.Append(tasknotes);
            }
            return sb;
        }

        /// <summary>
        /// Prints project, task, summary task, hyperlink, resources and status manager, then the
        /// notes when there are any; missing custom fields print as empty values.
        /// </summary>
        private HtmlStringBuilder CreateBodyForEvsaZa(Datensatz.AbosRow abo, string taskNotes)
        {
            var sb = new HtmlStringBuilder();
            XElement x;
            string hyperlink = "";
            string summaryTask = "";
            if (!string.IsNullOrEmpty(abo.CustomFields))
            {
                x = XElement.Parse(abo.CustomFields);
                hyperlink = GetCustomFieldFromXMLStructureByName(x, "HyperlinkAddress");
                summaryTask = GetCustomFieldFromXMLStructureByName(x, "SummaryTaskName");
            }

            sb.AppendLine("Projectname: " + abo.ProjectName);
            sb.AppendLine("Taskname: " + abo.TaskName);
            sb.AppendLine("Summary Task: " + summaryTask);
            sb.AppendLine("Hyperlink: " + hyperlink);
            sb.AppendLine("Resources: " + abo.ResourceName);
            sb.Append("Status Manager: " + abo.StatusManager);
            sb.Append("Status Manager E-Mail-Address: <a href=\"mailto:" + abo.StatusManagerEMailAddress + "?Subject=" + CreateSubject(abo) + "\">" + abo.StatusManagerEMailAddress + "</a>");
            if (taskNotes.Length > 0)
            {
                sb.AppendLine("Notes: ");
                sb.Append(taskNotes);
            }
            return sb;
        }

        #endregion Body

        #region HistoryLog

        /// <summary>
        /// Rebuilds a readable change log for one calendar entry from its stored history rows, each
        /// holding a diffgram of old and new field values.
        /// </summary>
        private string CreateHistory(Guid appGuid, TimeZoneInfo timeZoneInfo)
        {
            // The filter string selects this entry's rows and orders them by ActionDate ascending,
            // so the log reads oldest first.
            datasetHistory dsHistory = _database.HistoryRead("AppGuid = '" + appGuid.ToString() + "' ORDER BY ActionDate ASC");
            StringBuilder sb = new StringBuilder();

            if (dsHistory != null)
            {
                foreach (datasetHistory.HistoryRow rHistory in dsHistory.Tables[0].Rows)
                {
                    string strDiffGram;
                    // A DBNull diffgram becomes an empty string and the row is skipped by the
                    // length check below.
                    strDiffGram = Convert.ToString(Interaction.IIf(Information.IsDBNull(rHistory["DiffGram"]), "", rHistory["DiffGram"]));
                    if (strDiffGram.Length > 0)
                    {
                        DateTime dActionDate;
                        // The action date is rendered as the culture's short date followed by a
                        // 24-hour hour and minute.
                        string strActionDate = string.Format("{0:d} {0:HH}:{0:mm}", rHistory["ActionDate"]);

                        // Here's our diffgram. Let's see what has changed since the last run.
                        DiffGram dgHistoryEntry = new DiffGram();
                        // The diffgram XML is loaded into a typed DiffGram dataset whose Field
                        // table holds one row per changed field.
                        dgHistoryEntry.ReadXml(new XmlTextReader(new StringReader(strDiffGram)));
                        FieldDataTable tblFields = dgHistoryEntry.Field;

                        // Default values
                        string strOldSubject = "";
                        string strNewSubject = "";
                        string strOldStart = "";
                        string strNewStart = "";
                        string strOldEnd = "";
                        string strNewEnd = "";
                        string strOldBusyStatus = "";
                        string strNewBusyStatus = "";

                        // Check if it was a linked or updated record
                        string strTextTemplate;
                        string strText;
                        // ActionType is stored as text, parsed to an integer and cast to the enum.
                        ActionTypes iActionType = (ActionTypes)Conversions.ToInteger(int.Parse(rHistory["ActionType"].ToString()));
                        // Only Linked and Update entries contribute lines; rows with any other
                        // action type are read but produce no output.
                        if (iActionType == ActionTypes.Linked | iActionType == ActionTypes.Update)
                        {
                            // Iterate through the list of fields and get the required values
                            foreach (FieldRow rField in tblFields.Rows)
                            {
                                // Old and New values
                                object strOldValue = DBNull.Value;
                                // Old values are only taken for updates; for a linked entry the
                                // old value stays empty.
                                if (iActionType == ActionTypes.Update && !rField.IsOldvalueNull())
                                {
                                    strOldValue = rField.Oldvalue;
                                }

                                object strNewValue = DBNull.Value;
                                if (!rField.IsNewValueNull())
                                {
                                    strNewValue = rField.NewValue;
                                }

                                string strOldVal = Conversions.ToString(Interaction.IIf(Information.IsDBNull(strOldValue), "", strOldValue));
                                string strNewVal = Conversions.ToString(Interaction.IIf(Information.IsDBNull(strNewValue), "", strNewValue));
                                // The field name is lowercased before matching, so the stored
                                // names match regardless of case.
                                string strField = Conversions.ToString(rField.ItemArray[tblFields.Columns["Name"].Ordinal]).ToLower();
                                switch (strField ?? "")
                                {
                                    case "app_subject":
                                        {
                                            strOldSubject = strOldVal;
                                            strNewSubject = strNewVal;
                                            break;
                                        }

                                    case "app_start":
                                        {
                                            try
                                            {
                                                if (strOldVal.Length > 0)
                                                {
                                                    DateTime dt = DateTime.Parse(strOldVal);
                                                    // The shift is the target zone's offset minus the
                                                    // server's local offset. Example: local +1 h, target
                                                    // -5 h gives -6 h, so 03:00 becomes 21:00 the
                                                    // previous day and the shown date moves back by one
                                                    // day.
                                                    var diff = -TimeZoneInfo.Local.GetUtcOffset(dt) + timeZoneInfo.GetUtcOffset(dt);
                                                    dActionDate = dt.Add(diff);
                                                    strOldStart = dActionDate.ToShortDateString();
                                                }
                                            }

                                            catch (Exception exc)
                                            {
                                            }

                                            // Parse failures are swallowed, leaving the value
                                            // empty, so one bad date does not stop the log.
                                            try
                                            {
                                                if (strNewVal.Length > 0)
                                                {
                                                    DateTime dt = DateTime.Parse(strNewVal);
                                                    var diff = -TimeZoneInfo.Local.GetUtcOffset(dt) + timeZoneInfo.GetUtcOffset(dt);
                                                    dActionDate = dt.Add(diff);
                                                    strNewStart = dActionDate.ToShortDateString();
                                                }
                                            }

                                            catch (Exception ex)
                                            {
                                            }

                                            break;
                                        }

                                    case "app_end":
                                        {
                                            try
                                            {
                                                if (strOldVal.Length > 0)
                                                {
                                                    DateTime dt = DateTime.Parse(strOldVal);
                                                    var diff = -TimeZoneInfo.Local.GetUtcOffset(dt) + timeZoneInfo.GetUtcOffset(dt);
                                                    dActionDate = dt.Add(diff);
                                                    // End dates are shown one day earlier than the
                                                    // shifted stored value. Example: an end stored at
                                                    // 00:00 on a Monday, with no zone shift, is shown
                                                    // with Sunday's date.
                                                    dActionDate = dActionDate.AddDays(-1);
                                                    strOldEnd = dActionDate.ToShortDateString();
                                                }
                                            }

                                            catch (Exception ex)
                                            {
                                            }

                                            try
                                            {
                                                if (strNewVal.Length > 0)
                                                {
                                                    DateTime dt = DateTime.Parse(strNewVal);
                                                    var diff = -TimeZoneInfo.Local.GetUtcOffset(dt) + timeZoneInfo.GetUtcOffset(dt);
                                                    dActionDate = dt.Add(diff);
                                                    dActionDate = dActionDate.AddDays(-1);
                                                    strNewEnd = dActionDate.ToShortDateString();
                                                }
                                            }

                                            catch (Exception ex)
                                            {
                                            }

                                            break;
                                        }

                                    case "app_busy_status":
                                        {
                                            strOldBusyStatus = strOldVal;
                                            strNewBusyStatus = strNewVal;
                                            break;
                                        }
                                }
                            }

                            // Old and new values are compared as display strings, so changes that
                            // do not alter the shown date, such as a time-only move, produce no
                            // line.
                            switch (iActionType)
                            {
                                case ActionTypes.Linked:
                                    {
                                        strText = string.Format("{0}: from {1} to {2}", strNewSubject, strNewStart, strNewEnd);
                                        // Linked entries print the new subject and the date span,
                                        // with two tabs after the label.
                                        strTextTemplate = strActionDate + "\tLinked\t\t{0}";
                                        sb.AppendLine(string.Format(strTextTemplate, strText));
                                        break;
                                    }

                                case ActionTypes.Update:
                                    {
                                        strTextTemplate = strActionDate + "\tUpdated\t{0}";
                                        // Each kind of change gets its own line under the same
                                        // date and label, so one update can yield up to three
                                        // lines.
                                        if (!strOldSubject.Equals(strNewSubject))
                                        {
                                            strText = string.Format("Renamed to '{0}'", strNewSubject);
                                            sb.AppendLine(string.Format(strTextTemplate, strText));
                                        }

                                        // When start and end both changed, a single combined line
                                        // is written; otherwise only the side that changed is
                                        // reported.
                                        if (!strOldStart.Equals(strNewStart) & !strOldEnd.Equals(strNewEnd))
                                        {
                                            strText = string.Format("Start moved from '{0}' to '{1}', end from '{2}' to '{3}'.", strOldStart, strNewStart, strOldEnd, strNewEnd);
                                            sb.AppendLine(string.Format(strTextTemplate, strText));
                                        }

                                        else if (!strOldStart.Equals(strNewStart))
                                        {
                                            strText = string.Format("Start moved from '{0}' to '{1}'.", strOldStart, strNewStart);
                                            sb.AppendLine(string.Format(strTextTemplate, strText));
                                        }

                                        else if (!strOldEnd.Equals(strNewEnd))
                                        {
                                            strText = string.Format("End moved from '{0}' to '{1}'.", strOldEnd, strNewEnd);
                                            sb.AppendLine(string.Format(strTextTemplate, strText));
                                        }

                                        // Only the fact of a busy-status change is logged, not the
                                        // old or new status values.
                                        if (!strOldBusyStatus.Equals(strNewBusyStatus))
                                        {
                                            strText = "Busy status changed.";
                                            sb.AppendLine(string.Format(strTextTemplate, strText));
                                        }

                                        break;
                                    }
                            }
                        }
                    }
                }

                // Show the history?
                if (sb.Length > 0)
                {
                    // The "Change log:" label is joined directly to the first entry without a
                    // separator.
                    return ("Change log:" + sb.ToString());
                }
            }
            // A null dataset or one with no usable entries yields an empty string.
            return "";
        }

        #endregion HistoryLog

        /// <summary>
        /// Normalises every line-ending style to CRLF. Example: "a\rb\nc\r\nd" first turns CRLF
        /// into LF, then lone CR into LF, then every LF into CRLF, giving "a\r\nb\r\nc\r\nd"
        /// without doubling existing pairs.
        /// </summary>
        private string GetTaskNotes(Datensatz.AbosRow abo)
        {
            if (abo.IsTaskNotesNull())
                return string.Empty;
            return abo.TaskNotes.Replace("\r\n", Conversions.ToString('\n')).Replace('\r', '\n').Replace(Conversions.ToString('\n'), "\r\n");
        }

        /// <summary>
        /// The extranet URL wins whenever it is non-empty; otherwise the internal URL is used.
        /// </summary>
        private string GetPwaUrl()
        {
            if (string.IsNullOrEmpty(_serverSettings.PwaExtranetUrl))
                return _serverSettings.PwaUrl;
            return _serverSettings.PwaExtranetUrl;
        }

        /// <summary>
        /// Link to the project drill-down page, using the base URL chosen by GetPwaUrl.
        /// </summary>
        private string GetProjectDetailsUrl(Datensatz.AbosRow abo)
        {
            return GetPwaUrl() + "/ProjectDrillDown.aspx?" + "_projectUID=" + abo.ProjGUID.ToString();
        }

        /// <summary>
        /// Link to the project's schedule detail page, using the same base URL choice.
        /// </summary>
        private string GetProjectDetailsUrlForProjectOnline(Datensatz.AbosRow abo)
        {
            return GetPwaUrl() + "/Project%20Detail%20Pages/Schedule.aspx?" + "ProjUid=" + abo.ProjGUID.ToString();
        }

        /// <summary>
        /// The viewer link is the configured prefix, the project GUID and the configured suffix
        /// joined without separators.
        /// </summary>
        private string GetProjectViewerUrl(Datensatz.AbosRow abo)
        {
            return _serverSettings.ProjectViewerUrl + abo.ProjGUID.ToString() + _serverSettings.ProjectViewerUrlSuffix;
        }

        /// <summary>
        /// Component values 2 to 4 and 15 to 17 select the TaskDetails page; any other value
        /// selects the statusing details path. Example: 3 gives TaskDetails.aspx, 5 gives the
        /// statusing path. Both embed the project and assignment GUIDs.
        /// </summary>
        private string GetStatusingUrl(Datensatz.AbosRow abo)
        {
            string value;
            long num = _serverSettings.ProjectServerComponent;
            value = ((num >= 2 && num <= 4) || (num >= 15 && num <= 17)) ? string.Format("{0}/TaskDetails.aspx?Proj={1}&Assn={2}", GetPwaUrl(), abo.ProjGUID.ToString(), abo.AssnGUID.ToString()) : string.Format("{0}/_layouts/pwa/Statusing/Details.aspx?Proj={1}&Assn={2}", GetPwaUrl(), abo.ProjGUID.ToString(), abo.AssnGUID.ToString());
            return value;
        }

        /// <summary>
        /// Returns the text of the first direct child element whose local name matches exactly
        /// (case-sensitive, namespace ignored); nested elements are not searched. When no child
        /// matches, First throws and the catch turns that into an empty string, so callers never
        /// receive null.
        /// </summary>
        private string GetCustomFieldFromXMLStructureByName(XElement customFields, string fieldName)
        {
            try
            {
                return customFields.Elements().First(e => e.Name.LocalName == fieldName).Value;
            }
            catch (Exception ex)
            {
                return string.Empty;
            }
        }

    }
}
