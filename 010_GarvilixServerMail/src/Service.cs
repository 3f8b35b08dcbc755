/*
 * Builds HTML notification mails and sends them. The mail kinds are absence safety switch
 * warnings, error notices, per-user permission requests, sync error summaries, per-user change
 * notifications and validation error notices. Each body is an HTML template resource whose
 * placeholders are filled in. The body gets an HTML alternate view that may link a masthead image,
 * and the private SendMail routes it to a web API, an Office 365 SMTP client with a port 25 retry,
 * or a plain SmtpClient, depending on the configured server name. Most send paths need the full
 * constructor, which stores the settings and the data-access object, parses receivers and sets the
 * initialized flag. Summaries depend on call order: AddErrorToSummary collects errors during a
 * cycle, SendSyncErrorSummaryIfNecessary sends the ones that reached the threshold, and
 * PrepareForNextCycle clears the per-cycle list while the per-user counters persist.
 */
namespace Garvilix.Server.Mail
{
    #region Using Directives

    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Net.Mail;
    using System.Collections;
    using System.IO;
    using System.Text;
    using System.Diagnostics;
    using Garvilix.SharedStandard;
    using System.Linq;

    #endregion

    /// <summary>
    /// Summary description for Service.
    /// </summary>
    public class Service
    {

        #region Local Attributes
        /// <summary>
        /// Only the full constructor sets this to true. The warning, summary, user notification,
        /// validation and error-reporting send paths throw when it is false.
        /// </summary>
        private bool _isInitialized = false;
        private ITraceLog _traceLog;
        /// <summary>
        /// Receivers of warnings and summaries, parsed from the semicolon-separated ToAddress
        /// setting. When the list is empty, warnings and summaries are skipped with a logged
        /// message instead of being sent.
        /// </summary>
        private List<MailAddress> _toAddresses = new List<MailAddress>();
        /// <summary>
        /// Null after the minimal constructor until SendError adopts the settings passed to it.
        /// Nearly every send and build method reads it, so most paths fail on a bare instance.
        /// </summary>
        private ConfigData.ConfigRow _serverSettings = null;
        /// <summary>
        /// Errors of the current cycle keyed by user name. A second error for the same user in one
        /// cycle is stored under "name||&lt;new GUID&gt;" so that no error is lost.
        /// PrepareForNextCycle clears it.
        /// </summary>
        private Dictionary<string, string> _syncErrorByUser = new Dictionary<string, string>();
        /// <summary>
        /// Per-user error counter that survives PrepareForNextCycle. It is removed by
        /// ResetUserError, either directly or after that user's errors were put into a sent
        /// summary.
        /// </summary>
        private Dictionary<string, int> _userErrorSyncCount = new Dictionary<string, int>();
        /// <summary>
        /// Data access for history, users, projects and sent validation-error records. Only the
        /// full constructor sets it.
        /// </summary>
        private IHDA _ihda ;
        #endregion

        #region Constructors
        /// <summary>
        /// Stores only the trace log. The instance stays uninitialized and has no settings, so the
        /// only send path here that can work is SendError, which takes its settings as an argument.
        /// </summary>
        public Service(ref ITraceLog _traceLog)
        {
            this._traceLog = _traceLog;
        }

        /// <summary>
        /// Initializes everything the send paths need. The receiver list is parsed here once, so an
        /// invalid address in ToAddress makes MailAddress throw a FormatException from the
        /// constructor.
        /// </summary>
        public Service(ref ITraceLog traceLog, ConfigData.ConfigRow serverSettings, IHDA hda)
        {
            this._traceLog = traceLog;
            this._serverSettings = serverSettings;
            this._ihda = hda;
            SetToAddresses(serverSettings.ToAddress);
            this._isInitialized = true;
            this._syncErrorByUser = new Dictionary<string, string>();
            // Replaces the dictionary created by the property initializer with a fresh empty one.
            this.AbsenceSafetySwitchWarnings = new Dictionary<Guid, Tuple<datasetApps.AppsRow, String>>();
        }
        #endregion




        /// <summary>
        /// Warnings keyed by appointment GUID. Each entry pairs the appointment row with its change
        /// text.
        /// </summary>
        public Dictionary<Guid, Tuple<datasetApps.AppsRow, string>> AbsenceSafetySwitchWarnings { get; set; } = new Dictionary<Guid, Tuple<datasetApps.AppsRow, string>>() ;

        /// <summary>
        /// The first warning recorded for a GUID is kept. Later calls for the same GUID are ignored
        /// rather than overwriting it.
        /// </summary>
        public void AddAbsenceSafetySwitchWarning(Guid appGuid, datasetApps.AppsRow app, string change)
        {
            if (AbsenceSafetySwitchWarnings.ContainsKey(appGuid) == false)
                AbsenceSafetySwitchWarnings.Add(appGuid, new Tuple<datasetApps.AppsRow, string>(app, change));
        }



        #region Send

        /// <summary>
        /// Throws when uninitialized. With no receivers configured it logs a warning and returns
        /// without building a message; otherwise the message goes through the shared SendMail
        /// routing.
        /// </summary>
        public void SendAbsenceSafetySwitchWarningMail(datasetApps.AppsRow app, datasetAbos.AbosRow abo, 
            datasetHistory history, datasetHistory aboHistory, string change, ConfigData.ConfigRow serverSettings)
        {

            if (!_isInitialized)
                throw new Exception("Mail Service not initialized!");

            if (_toAddresses.Count < 1)
            {
                this._traceLog.Warning("No Absence Safety Switch Warning will be sent since no receiver email address is specifed.");
                return;
            }

            MailMessage msg = CreateAbsenceSafetySwitchWarningMail(app, abo, history, aboHistory, change, serverSettings);
            SendMail(msg);
        }



        #endregion

        #region Create

        private MailMessage CreateAbsenceSafetySwitchWarningMail(datasetApps.AppsRow app, datasetAbos.AbosRow abo, 
            datasetHistory history, datasetHistory aboHistory, string change, ConfigData.ConfigRow serverSettings)
        {
            // The sender comes from the settings parameter, while the receivers come from the list
            // parsed by the constructor.
            MailMessage msg = new MailMessage();

            // adding sender and receivers
            msg.From = new MailAddress(serverSettings.FromAddress);
            foreach (MailAddress mailAddress in _toAddresses)
                msg.To.Add(mailAddress);

            msg.Subject = "Garvilix Absence Safety Switch Warning";
            // The body must be complete before the alternate view is created, because the view is
            // built from the final body text and checked for the masthead reference.
            msg.Body = CreateAbsenceSafetySwitchWarningMailBody(app, abo, history, aboHistory, change);
            msg.IsBodyHtml = true;
            msg.Priority = MailPriority.Normal;
            // When the body references cid:masthead, the masthead image is linked into this view
            // from the Images folder next to the entry assembly.
            msg.AlternateViews.Add(CreateHtmlViewForMailBody(msg.Body));
            return msg;
        }

        /// <summary>
        /// Fills the warning template. A null abo leaves the project and resource placeholders
        /// empty. Names and the appointment text are HTML-encoded. The GUID, the change text and
        /// the two generated history tables are inserted as they are.
        /// </summary>
        private string CreateAbsenceSafetySwitchWarningMailBody(datasetApps.AppsRow app, datasetAbos.AbosRow abo, datasetHistory history, datasetHistory aboHistory, string change)
        {
            string result = Properties.Resources.AbsenceSafetySwitchWarning;
            string resourceName = "";
            string projectName = "";

            if (abo!=null)
            {
                resourceName = abo.ResourceName;
                projectName = abo.ProjectName;
            }


            result = result.Replace("[Placeholder_ProjectName]", System.Net.WebUtility.HtmlEncode(projectName));
            result = result.Replace("[Placeholder_ResourceName]", System.Net.WebUtility.HtmlEncode(resourceName));
            result = result.Replace("[Placeholder_Taskname]", System.Net.WebUtility.HtmlEncode(app.MSP_TASK_NAME));

            // For subject "Kickoff" the text becomes "Kickoff, <start> - <end>", using the default
            // DateTime string format of the current culture.
            string appInfo = string.Format("{0}, {1} - {2}", app.APP_SUBJECT, app.APP_START, app.APP_END);
            result = result.Replace("[Placeholder_Appointment]", System.Net.WebUtility.HtmlEncode(appInfo));

            result = result.Replace("[Placeholder_AppointmentGUID]", app.APP_GUID.ToString());
            result = result.Replace("[Placeholder_Action]", change);
            // The appointment's own history is rendered without group headers. The abo history
            // gets an "Appointment Subject" header row at the start of each appointment's entries.
            result = result.Replace("[Placeholder_History]", CreateHistoryTableHTML(history, false));
            result = result.Replace("[Placeholder_AboHistory]", CreateHistoryTableHTML(aboHistory, true));

            return result;
        }

        /// <summary>
        /// Emits table rows only, without the surrounding table tag. The view sorts by AppGuid
        /// descending, then LogDate descending, so all entries of one appointment are adjacent and
        /// the newest comes first. Each entry gives one row with log date, change type text, sync
        /// cycle, old range and new range. Modified entries (types 2 and 5) get an extra "Changes:"
        /// row listing each field difference from the entry's DiffGram.
        /// </summary>
        private string CreateHistoryTableHTML(datasetHistory history, bool addAppointmentSubject)
        {
            StringBuilder result = new StringBuilder();

            System.Data.DataView dw = new DataView(history.History, "", "AppGuid desc, LogDate desc", DataViewRowState.CurrentRows);

            string nextAppGuid = "";
            bool isNextApp = true;
            foreach (DataRowView rowView in dw)
            {
                datasetHistory.HistoryRow row = (datasetHistory.HistoryRow)rowView.Row;
                // The DiffGram XML of every row is parsed, even for rows that are not
                // modifications. Invalid XML throws and aborts the whole table.
                var diffGramMap = DiffGramCreate(row.DiffGram);

                string fieldName = "";
                string newValue = "";
                string oldValue = "";

                // nextAppGuid holds the GUID of the current group. For rows with GUIDs A, A, B,
                // isNextApp becomes true, false, true, so a header row appears before the first A
                // and before B.
                if (string.IsNullOrEmpty(nextAppGuid))
                {
                    nextAppGuid = row.AppGuid.ToString();
                    isNextApp = true;
                }
                else
                {
                    if ((nextAppGuid ?? "") == (row.AppGuid.ToString() ?? ""))
                    {
                        isNextApp = false;
                    }
                    else
                    {
                        nextAppGuid = row.AppGuid.ToString();
                        isNextApp = true;
                    }
                }


                if (addAppointmentSubject & isNextApp)
                {
                    result.Append("<tr style=\"background-color:#E9EBED\">");
                    result.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\">");
                    result.Append("Appointment Subject:");
                    result.Append("</td>");
                    result.Append("<td align=\"center\" class=\"smalltext\" colspan=\"4\" style=\"padding: 5px 10px 5px 10px\">");
                    result.Append(string.Format("{0} ({1})", System.Net.WebUtility.HtmlEncode(row.Subject), row.AppGuid));
                    result.Append("</td>");
                    result.Append("</tr>");
                }


                result.Append("<tr style=\"background-color:#FFFFFF\">");
                result.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\">");
                result.Append(row.LogDate);
                result.Append("</td>");
                result.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\">");
                // A change type outside 1 to 6 leaves this cell empty.
                switch (row.ChangeType)
                {
                    case 1: result.Append("Added by Project Manager"); break;
                    case 2:  result.Append("Modified by Project Manager"); break;
                    case 3:  result.Append("Deleted by Project Manager"); break;
                    case 4: result.Append("Added by Team Member"); break;
                    case 5: result.Append("Modified by Team Member"); break;
                    case 6: result.Append("Deleted by Team Member"); break;
                }
                result.Append("</td>");
                result.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\">");
                result.Append(row.SyncCycle);
                result.Append("</td>");


                string oldAppointment = "";
                // The old range appears only when both old start and old end are set, formatted as
                // "dd.MM.yyyy HH:mm - dd.MM.yyyy HH:mm". Otherwise the cell stays empty.
                if ((false == row.IsOldStartNull() ) && (false == row.IsOldEndNull()))
                {
                    oldAppointment = row.OldStart.ToString("dd.MM.yyyy HH:mm") + " - " + row.OldEnd.ToString("dd.MM.yyyy HH:mm");
                }
                result.Append("</td>");
                result.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\">");
                result.Append(oldAppointment);
                result.Append("</td>");


                string newAppointment = "";
                // Same rule for the new range: both new start and new end must be present.
                if ((false == row.IsNewStartNull()) && (false == row.IsNewEndNull()))
                {
                    newAppointment = row.NewStart.ToString("dd.MM.yyyy HH:mm") + " - " + row.NewEnd.ToString("dd.MM.yyyy HH:mm");
                }
                result.Append("</td>");
                result.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\">");
                result.Append(newAppointment);
                result.Append("</td>");
                result.Append("</tr>");


                // Only the two "Modified" change types have field-level differences worth listing.
                if ((row.ChangeType==2) || (row.ChangeType==5))
                {

                    result.Append("<tr style=\"background-color:#E9EBED\">");
                    result.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\">");
                    result.Append("Changes:");
                    result.Append("</td>");
                    result.Append("<td align=\"center\" class=\"smalltext\" colspan=\"4\" style=\"padding: 5px 10px 5px 10px\">");

                    // A null name or value is shown as the literal text "DBNull". Each difference
                    // becomes one HTML-encoded line of the form "name: old -> new".
                    foreach (DiffGram.FieldRow fieldRow in diffGramMap.Field.Rows)
                    {
                        if (!fieldRow.IsNameNull())
                        {
                            fieldName = fieldRow.Name;
                        }
                        else
                        {
                            fieldName = "DBNull";
                        }

                        if (!fieldRow.IsNewValueNull())
                        {
                            newValue = fieldRow.NewValue;
                        }
                        else
                        {
                            newValue = "DBNull";
                        }

                        if (!fieldRow.IsOldvalueNull())
                        {
                            oldValue = fieldRow.Oldvalue;
                        }
                        else
                        {
                            oldValue = "DBNull";
                        }

                        result.Append(string.Format("{0}: {1} -> {2} </br>",
                            System.Net.WebUtility.HtmlEncode(fieldName),
                            System.Net.WebUtility.HtmlEncode(oldValue),
                            System.Net.WebUtility.HtmlEncode(newValue)) );
                    }
                    result.Append("</td>");
                    result.Append("</tr>");

                }

            }

            return result.ToString();
        }

        /// <summary>
        /// Loads the XML into a typed DiffGram dataset through an XmlDataDocument bound to it. The
        /// document and dataset stay synchronized, so the parsed rows are read back through
        /// doc.DataSet.
        /// </summary>
        private DiffGram DiffGramCreate(string diffGramString)
        {
            DiffGram diffGram = new DiffGram();

            System.Xml.XmlDataDocument doc = new System.Xml.XmlDataDocument(diffGram);

            doc.LoadXml(diffGramString);

            return (DiffGram)doc.DataSet;

        }

        #region Properties

        /// <summary>
        /// Each receiver address followed by one space, so the text ends with a trailing space. It
        /// is empty when there are no receivers.
        /// </summary>
        public string ToAddresses
        {
            get
            {
                StringBuilder addresses = new StringBuilder();
                foreach (MailAddress address in this._toAddresses)
                    addresses.Append(address.Address + " ");

                return addresses.ToString();
            }
        }

        /// <summary>
        /// Resolves the current log file from the trace log's writers.
        /// SendSyncErrorSummaryIfNecessary treats an empty result as "no summary", and the summary
        /// attaches this file.
        /// </summary>
        public string DiagnosticLogFilePath
        {
            get
            {
                return global::Garvilix.Server.FileLog.GetFilenameFromLogwriter(_traceLog.GetLogWriters());
            }
        }

        #endregion

        #endregion

        #region ConvertStreamToString
        /// <summary>
        /// Rewinds before reading, so the stream must be seekable. Disposing the StreamReader also
        /// disposes the stream it wraps.
        /// </summary>
        public string StreamToString(Stream stream)
        {
            stream.Position = 0;
            using (StreamReader reader = new StreamReader(stream, Encoding.UTF8))
            {
                return reader.ReadToEnd();
            }
        }
        #endregion

        #region Private Methods

        #region Send
        /// <summary>
        /// Connects a web API client with the configured URI, tenant, client id and secret, then
        /// sends through it. Only the first To recipient, the subject and the body are passed on.
        /// Alternate views and attachments do not travel this way.
        /// </summary>
        private bool SendMailWithWebApi(MailMessage message)
        {
            var webApi = new OauthWebApiController();
            webApi.OAuthWebApiUri = _serverSettings.OAuthWebApiUri;
            webApi.DirectoryTenantId = _serverSettings.OAuthWebApiTenantUid;
            webApi.ApplicationClientId = _serverSettings.OAuthWebApiClientUid;
            webApi.ClientSecret = _serverSettings.OAuthWebApiClientSecret;
            webApi.ConnectWebApi();

            // webapi does not support embedding pictures inside the body for some reason
            // therefore we just replace this string with an url leading to the asset
            if (message.Body.Contains("cid:masthead"))
            {
                // With no matching layout the reference becomes
                // "<OAuthWebApiUri>/images/masthead_transparent.png".
                message.Body = message.Body.Replace("cid:masthead", _serverSettings.OAuthWebApiUri + "/images/" + GetMasterHeaderImageFileName());
            }
            
            
            // With no recipients, FirstOrDefault gives null and a null address is handed to the
            // web API.
            webApi.SendMail(message.To.FirstOrDefault()?.Address, message.Subject, message.Body);
            
            return true;
        }


        /// <summary>
        /// Routing is case-insensitive. "webapi" uses the web API, "smtp.office365.com" uses an
        /// authenticated client on port 587 with TLS, and any other value is used as the host of a
        /// plain SmtpClient. On failure, Office 365 gets one retry on port 25 without SSL. If that
        /// retry fails or was not possible, a wrapped exception is thrown. Every path that returns
        /// gives true, so callers see failure only as an exception.
        /// </summary>
        private bool SendMail(MailMessage message)
        {
            bool isOffice365 = false;
            SmtpClient mailClient = null;

            try
            {
                // A null SmtpServer throws inside the try, so it is reported through the wrapped
                // exception below.
                if ((_serverSettings.SmtpServer.ToLower())== "webapi")
                {
                    SendMailWithWebApi(message);
                }
                else
                {
                    if ((_serverSettings.SmtpServer.ToLower() ?? "") == "smtp.office365.com")
                    {
                        mailClient = GetSMTPClientForOffice365(_serverSettings);
                        isOffice365 = true;
                    }
                    else
                    {
                        mailClient = new SmtpClient(_serverSettings.SmtpServer);
                    }
                    mailClient.Send(message);

                }

                // The message, including its alternate views and linked images, is disposed only
                // after a successful send. A failed message is left for the caller or the retry.
                message.Dispose();

            }
            catch (Exception ex)
            {
                bool retryOnPort25Successfully = false;
                // isOffice365 is set only after the client was built, so a failure while building
                // the client skips the retry.
                if (isOffice365)
                {
                    retryOnPort25Successfully = TrySendOffice365MailWithoutSSL(mailClient, message);
                }

                if (!retryOnPort25Successfully)
                {
                    StringBuilder exceptionComment = new StringBuilder();
                    exceptionComment.Append("Cannot send e-mail notification to smtp server. ");
                    exceptionComment.Append("Garvilix will retry on next sync. ");
                    exceptionComment.Append("Please check smtp server address in Garvilix Server Configuration and make sure relaying is allowed. ");


                    Exception exceptionMessage = new Exception(exceptionComment.ToString(), ex);

                    // Data carries the configured server, sender and ToAddress for whoever logs
                    // the exception. It holds the configured receivers even when the message went
                    // to a single user.
                    exceptionMessage.Data.Add("SmtpServer", _serverSettings.SmtpServer);
                    exceptionMessage.Data.Add("From", _serverSettings.FromAddress);
                    exceptionMessage.Data.Add("To", _serverSettings.ToAddress);
                    exceptionMessage.HelpLink = "http://community.product.example/forums/thread/520.aspx";

                    throw exceptionMessage;
                }
            }

            return true;

        }

        /// <summary>
        /// Reuses the Office 365 client with its host and credentials and changes only the port and
        /// the SSL flag. Any exception is swallowed and reported as false.
        /// </summary>
        private bool TrySendOffice365MailWithoutSSL(SmtpClient mailClient, MailMessage message)
        {
            _traceLog.Information("Try sending mail over port 25, withoutS SSL");
            _traceLog.Information(string.Format("FromAddress: {0},  ToAdddress: {1}", message.From.ToString(), message.To.ToString()));

            try
            {
                mailClient.Port = 25;
                mailClient.EnableSsl = false;
                mailClient.Send(message);
                return true; 
            }
            catch
            {
                return false;
            }

        }

        /// <summary>
        /// Authenticates with the Exchange user name and password. The host is the configured
        /// SmtpServer, which on this path is the Office 365 host.
        /// </summary>
        private SmtpClient GetSMTPClientForOffice365(ConfigData.ConfigRow serverSettings)
        {
            SmtpClient mailClient = new SmtpClient();
            string exchangeFullUsername = serverSettings.ExchangeUsername;

            mailClient = new SmtpClient();
            mailClient.Credentials = new System.Net.NetworkCredential(exchangeFullUsername, serverSettings.ExchangePassword);
            mailClient.Port = 587;
            mailClient.Host = serverSettings.SmtpServer;
            mailClient.DeliveryMethod = SmtpDeliveryMethod.Network;
            mailClient.EnableSsl = true;

            return mailClient;
        }
        #endregion

        #region Create

        private void SetToAddresses(string toAddresses)
        {
            // The list is replaced as a whole, so the new setting fully replaces the old
            // receivers.
            _toAddresses = GetToAddresses(toAddresses);
        }

        /// <summary>
        /// Uses the Images folder one level above the entry assembly's directory. The overload
        /// below takes an explicit folder instead.
        /// </summary>
        private AlternateView CreateHtmlViewForMailBody(string body)
        {
            AlternateView htmlView = AlternateView.CreateAlternateViewFromString(body, Encoding.UTF8, "text/html");

            if (body.Contains("cid:masthead"))
            {
                // For an entry assembly in "<dir>\bin" the image folder becomes
                // "<dir>\bin\..\Images", with backslashes converted to the platform separator in
                // CreateImageLinkedResource.
                AddMasterHeaderImage(htmlView, @"\..\Images");
            }

            return htmlView;
        }

        /// <summary>
        /// Used by the error-notification mail, which resolves images from the web application's
        /// root folder.
        /// </summary>
        private AlternateView CreateHtmlViewForMailBody(string body, string path)
        {
            AlternateView htmlView = AlternateView.CreateAlternateViewFromString(body, Encoding.UTF8, "text/html");

            if (body.Contains("cid:masthead"))
            {
                AddMasterHeaderImage(htmlView, path);
            }

            return htmlView;
        }

        #region MasterheadImage

        /// <summary>
        /// The content id "masthead" matches the "cid:masthead" reference in the body, so the mail
        /// client shows the linked image in place.
        /// </summary>
        private void AddMasterHeaderImage(AlternateView htmlView, string path)
        {
            LinkedResource img = CreateImageLinkedResource(GetMasterHeaderImageFileName(), "masthead", path);
            htmlView.LinkedResources.Add(img);
        }

        /// <summary>
        /// The BodyLayoutFor setting selects the image by exact, case-sensitive match. A null or
        /// unknown value falls back to the transparent image. The same name is used for the web API
        /// image URL.
        /// </summary>
        private string GetMasterHeaderImageFileName()
        {
            if ((_serverSettings.BodyLayoutFor ?? "") == "norneno")
            {
                return "masthead_norneno.png";
            }

            if ((_serverSettings.BodyLayoutFor ?? "") == "ZalviVik")
            {
                return "masthead_zalvivik.png";
            }

            if ((_serverSettings.BodyLayoutFor ?? "") == "BrineNor")
            {
                return "masthead_brinenor.png";
            }

            return "masthead_transparent.png";
        }

        private LinkedResource CreateImageLinkedResource(string imageFileName, string contentId, string path)
        {

            #region path
            string path2 = "";
            // With no entry assembly the base stays empty, and only the given path is used.
            System.Reflection.Assembly a = System.Reflection.Assembly.GetEntryAssembly();
            if (a != null)
            {
                path2 = System.IO.Path.GetDirectoryName(a.Location);
            }
            // Joining by string concatenation relies on the path argument starting with a
            // separator.
            path2 = (path2 + path).Replace('\\', System.IO.Path.DirectorySeparatorChar);
            #endregion

            // The PNG must exist at the resolved path under the given file name.
            LinkedResource lnkRes = new LinkedResource(System.IO.Path.Combine(path2, imageFileName), "image/png");
            lnkRes.ContentId = contentId;
            return lnkRes;
        }

        #endregion

        private List<MailAddress> GetToAddresses(string toAddress)
        {
            // Splitting "x;;y;" gives four pieces; the two empty ones are skipped, so two
            // addresses are added. A null input throws.
            string[] tos = toAddress.Split(';');

            List<MailAddress> mailAddressess = new List<MailAddress>();

            foreach (var to in tos)
            {
                if (!String.IsNullOrEmpty(to))
                    mailAddressess.Add(new MailAddress(to.Trim()));
            }

            return mailAddressess;

        }

        private void AttachFiles(MailMessage message, IEnumerable<string> filesToAttach)
        {
            // A null list means no attachments.
            if (filesToAttach == null)
                return;

            foreach (String fileName in filesToAttach)
                message.Attachments.Add(CreateAttachment(fileName));
        }

        private Attachment CreateAttachment(string fileName)
        {
            Attachment attachment = new Attachment(fileName);
            // Base64 transfer encoding keeps attachment content intact regardless of its bytes.
            attachment.TransferEncoding = System.Net.Mime.TransferEncoding.Base64;
            return attachment;
        }

        #endregion

        #endregion

        #region Public methods

        #region Send

        #region SendMail

        /// <summary>
        /// Sends message with attachments files.
        /// </summary>
        /// <param name="host">SMTD server</param>
        /// <param name="from">Message sender</param>
        /// <param name="recepient">Message recepient</param>
        /// <param name="subject">Message subject</param>
        /// <param name="body">Message body</param>
        /// <param name="isBodyHtml">true - message is HTML</param>
        /// <param name="filesToAttach">files to attach</param>
        public void SendMail(string host, string from, string recepient, string subject, string body, bool isBodyHtml, IEnumerable<String> filesToAttach)
        {
            // Nothing happens when ErrorReporting is off. Otherwise the message is routed by the
            // private SendMail, which uses the configured SmtpServer.
            if (_serverSettings.ErrorReporting)
            {
                if (!_isInitialized)
                    throw new Exception("Mail Service not initialized!");

                SmtpClient mailClient = new SmtpClient(host);

                // The using block disposes the message and its attachments once the send has
                // returned or thrown.
                using (MailMessage message = CreateMessage(from, recepient, subject, body, isBodyHtml, filesToAttach))
                {
                    SendMail(message);
                }
            }
        }



        #endregion

        #region Create

        /// <summary>
        /// The recepient text is split on semicolons, so several receivers are allowed.
        /// </summary>
        private MailMessage CreateMessage(string from, string recepient, string subject, string body, bool isBodyHtml, IEnumerable<string> filesToAttach)
        {
            MailMessage message = new MailMessage();

            message.From = new MailAddress(from);

            foreach (MailAddress eMailAddress in GetToAddresses(recepient))
                message.To.Add(eMailAddress);


            message.Subject = subject;
            message.Body = body;
            message.IsBodyHtml = isBodyHtml;
            AttachFiles(message, filesToAttach);

            return message;
        }



        #endregion

        /// <summary>
        /// Adopts the passed settings only when none are stored, which lets a minimally constructed
        /// instance send this mail. When ToAddress or SmtpServer is empty, nothing is sent and no
        /// message is logged.
        /// </summary>
        public void SendError(string errDesc, ConfigData.ConfigRow serverSettings)
        {
            if (_serverSettings == null)
                _serverSettings = serverSettings;

            string body = CreateErrorMailBody(errDesc);

            if (!(string.IsNullOrEmpty(_serverSettings.ToAddress) | string.IsNullOrEmpty(_serverSettings.SmtpServer)))
            {
                List<MailAddress> eMailAddresses = GetToAddresses(_serverSettings.ToAddress);

                MailMessage message = CreateMailMessage(eMailAddresses, body);

                SendMail(message);
            }
        }

        #region Create

        private string CreateErrorMailBody(string errDesc)
        {
            string body = Garvilix.Server.Mail.Properties.Resources.ESCAuthPageErrorMail;
            // The error text is inserted without HTML encoding.
            body = body.Replace("[ErrorMessage]", errDesc);
            return body;
        }

        private MailMessage CreateMailMessage(List<MailAddress> eMailAddresses, string body)
        {
            MailMessage msg = new MailMessage();

            // adding sender and receivers
            msg.From = new MailAddress(_serverSettings.FromAddress);
            foreach (MailAddress mailAddress in eMailAddresses)
                msg.To.Add(mailAddress);

            msg.Subject = "Garvilix ESC Authorization Page Error Notification";
            msg.Body = body;
            msg.IsBodyHtml = true;
            msg.Priority = MailPriority.Normal;
            // Images are resolved from the web application's root path, not from the entry
            // assembly.
            msg.AlternateViews.Add(CreateHtmlViewForMailBody(msg.Body, string.Format("{0}Images", System.Web.HttpRuntime.AppDomainAppPath)));
            return msg;
        }

        #endregion

        /// <summary>
        /// Chooses between the welcome, credentials-refresh and additional-permissions templates
        /// when the OAuth interface is configured.
        /// </summary>
        public enum EscPermissionRequestMailType
        {
            welcomePleaseGiveConsent = 0,
            credentialsRefresh = 1,
            additionalPermissions = 2,
        }

        /// <summary>
        /// Only SmtpFailedRecipientException is translated into the relaying hint. Every other
        /// exception reaches the caller unchanged.
        /// </summary>
        public void SendEscPermissionRequest(IUserSynchronizationContext userCtx, EscPermissionRequestMailType escPermissionRequestMailType)
        {
            try
            {
                TrySendEscPermissionRequest(userCtx, escPermissionRequestMailType);
            }
            catch (SmtpFailedRecipientException ex)
            {
                HandleSmtpFailedRecipientException(userCtx.EMail, ex);
            }

        }

        /// <summary>
        /// Always throws. The exception wraps the original and records the server, the sender and
        /// the user's address in Data.
        /// </summary>
        private void HandleSmtpFailedRecipientException(string toAddress, SmtpFailedRecipientException ex)
        {
            Exception exceptionMessage = new Exception("Cannot send e-mail notification to smtp server. You have to allow anonymous relaying for Garvilix Server", ex);

            exceptionMessage.Data.Add("SmtpServer", _serverSettings.SmtpServer);
            exceptionMessage.Data.Add("From", _serverSettings.FromAddress);
            exceptionMessage.Data.Add("To", toAddress);
            exceptionMessage.HelpLink = "http://community.product.example/forums/thread/592.aspx";

            throw exceptionMessage;
        }

        /// <summary>
        /// Always throws. It keeps the full exception text and appends a timeout note when that
        /// text contains "4.4.1".
        /// </summary>
        private void HandleSmtpException(SmtpException ex)
        {
            string exStr = ex.ToString();

            StringBuilder msg = new StringBuilder();
            msg.Append(exStr);

            if (exStr.Contains("4.4.1"))
            {
                msg.Append("Exchange Server connection timed out. Garvilix will try again in next Sync.");
            }

            throw new Exception(msg.ToString(), ex);
        }


        /// <summary>
        /// The HTML is delivered through the alternate view, which links the masthead when it is
        /// referenced. Body holds the same text.
        /// </summary>
        private void TrySendEscPermissionRequest(IUserSynchronizationContext userCtx, EscPermissionRequestMailType escPermissionRequestMailType)
        {
            MailMessage msg = new MailMessage();

            string body = GetEscPermissionRequestEmailBody(userCtx, _serverSettings.ExchangeUsername, escPermissionRequestMailType);

            // adding sender and receivers
            msg.From = new MailAddress(_serverSettings.FromAddress);
            // With the ZalbeVel layout, every permission request goes to a fixed service-desk
            // address instead of the user.
            msg.To.Add((_serverSettings.BodyLayoutFor ?? "") == "ZalbeVel" ? new MailAddress("servicedesk@campus.example") : new MailAddress(userCtx.EMail));

            // The subject comes from configuration and is used unchanged for all three request
            // types.
            msg.Subject = _serverSettings.ESCPermissionRequestEmailSubject;
            msg.AlternateViews.Add(CreateHtmlViewForMailBody(body));
            msg.Body = body;

            SendMail(msg);
        }

        /// <summary>
        /// OAuth installations choose a template by request type. Welcome mails are then chosen by
        /// layout; for the default case they are chosen by CreateTaskAsOutlookType, where 0 means
        /// appointment sync and 1 means task sync, and any other value leaves the body empty. The
        /// [OAuthLink] placeholder is then filled. Other installations choose by layout and replace
        /// user id and server URL. One layout case sets no template, so its body stays empty.
        /// </summary>
        private string GetEscPermissionRequestEmailBody(IUserSynchronizationContext userCtx, string OAuthFullAppID, EscPermissionRequestMailType escPermissionRequestMailType)
        {
            string result = "";
            // OAuth installations embed a per-user authorization link; others substitute user id,
            // server URL and, for ZalbeVel, the Windows account.
            if (_serverSettings.ExchangeInterface ==  ESCType.OAuth.ToString())
            {
                if (escPermissionRequestMailType == EscPermissionRequestMailType.credentialsRefresh)
                {
                    result = Properties.Resources.PermissionRequestCredentialsRefreshEmailBody;
                }
                else
                    if (escPermissionRequestMailType == EscPermissionRequestMailType.additionalPermissions)
                {
                    result = Properties.Resources.PermissionRequestAdditionalPermissionsEmailBody;
                }
                else
                {
                    switch (_serverSettings.BodyLayoutFor ?? "")
                    {
                        case "norneno":
                            {
                                result = Properties.Resources.PermissionRequestEmailBodyNorneno;
                                break;
                            }
                        case "BrineNor":
                            {
                                result = Properties.Resources.PermissionRequestEmailBodyBRINENOR;
                                break;
                            }
                        case "SOLRINEX":
                        default:
                            {

                                switch (userCtx.UserSettings.CreateTaskAsOutlookType)
                                {
                                    case 0:
                                        {
                                            result = Properties.Resources.PermissionRequestEmailBodyOAuthAppointmentSync;
                                            break;
                                        }
                                    case 1:
                                        {
                                            result = Properties.Resources.PermissionRequestEmailBodyOAuthTaskSync;
                                            break;
                                        }
                                }



                                break;
                            }
                    }
                }
                // Each call connects to the web API and creates a new token request, so every mail
                // carries a new state value.
                result = result.Replace("[OAuthLink]", BuildOAuthCalAuthLink(userCtx.EMail, userCtx.UserSettings.CreateTaskAsOutlookType));
            }
            else
            {
                switch (_serverSettings.BodyLayoutFor ?? "")
                {
                    case "ZalbeVel":
                        {
                            result = Properties.Resources.PermissionRequestEmailBodyZalbeVel;
                            break;
                        }
                    case "SOLRINEX":
                        {
                            result = Properties.Resources.PermissionRequestEmailBodySOLRINEX;
                            break;
                        }
                    case "BrineNor":
                        {
                            break;
                        }
                    default:
                        {
                            result = Properties.Resources.PermissionRequestEmailBody;
                            break;
                        }
                }

                result = result.Replace("[UserId]", userCtx.UserSettings.UserGUID.ToString());
                result = result.Replace("[ServerUrl]", _serverSettings.ESCPermissionRequestUrl);
                if ((_serverSettings.BodyLayoutFor ?? "") == "ZalbeVel")
                {
                    result = result.Replace("[WindowsAccount]", userCtx.WindowsAccount);
                }
            }

            return result;
        }

        /// <summary>
        /// Connects to the web API and selects the application id: type 1 uses the task-sync id,
        /// and 0 or any other value uses the appointment id. It registers a token request for the
        /// e-mail address, whose returned state ties the authorization reply to this user. The
        /// result is the public Microsoft identity authorize URL with redirect
        /// "&lt;OAuthWebApiUri&gt;/redirect".
        /// </summary>
        public string BuildOAuthCalAuthLink(string email, int createTaskAsOutlookType)
        {
            OauthWebApiController webApi = new OauthWebApiController();
            webApi.OAuthWebApiUri = _serverSettings.OAuthWebApiUri;
            webApi.DirectoryTenantId = _serverSettings.OAuthWebApiTenantUid;
            webApi.ApplicationClientId = _serverSettings.OAuthWebApiClientUid;
            webApi.ClientSecret = _serverSettings.OAuthWebApiClientSecret;
            webApi.ConnectWebApi();

            string applicationId = "";
            switch (createTaskAsOutlookType)
            {
                case 0:
                    {
                        applicationId = _serverSettings.AzureApplicationClientID;
                        break;
                    }
                case 1:
                    {
                        applicationId = _serverSettings.AzureApplicationClientIDTaskSync;
                        break;
                    }
                default:
                    {
                        applicationId = _serverSettings.AzureApplicationClientID;
                        break;
                    }
            }

            string state = webApi.CreateTokenRequest(email, applicationId);

            string redirectUri = _serverSettings.OAuthWebApiUri + "/redirect";
            string result = "https://login.microsoftonline.com/common/oauth2/authorize?client_id=" + applicationId + "&response_type=code&scope=.default&redirect_uri=" + redirectUri + "&response_mode=query&state=" + state;
            return result;
        }

        #endregion

        #region AddErrorToSummary
        /// <summary>
        /// The first error of a user in a cycle is stored under the plain name and raises that
        /// user's counter. Further errors of the same cycle are stored under suffixed keys and do
        /// not raise it. Example: two errors for "u" in cycle 1 give keys "u" and "u||&lt;guid&gt;"
        /// with count 1; one error in cycle 2 brings the count to 2.
        /// </summary>
        public void AddErrorToSummary(string userName, string userError)
        {
            bool isAddedSuccessfully = true;

            try
            {
                // Dictionary.Add throws on a duplicate key, which sends the call into the
                // suffixed-key branch.
                this._syncErrorByUser.Add(userName, userError);
            }
            catch
            {
                this._syncErrorByUser.Add((userName + "||" + Guid.NewGuid().ToString()), userError);
                isAddedSuccessfully = false;
            }


            if (isAddedSuccessfully)
            {
                if (!this._userErrorSyncCount.ContainsKey(userName))
                {
                    this._userErrorSyncCount.Add(userName, 1);
                }
                else
                {
                    int numberOfErrors = 0;

                    this._userErrorSyncCount.TryGetValue(userName, out numberOfErrors);
                    this._userErrorSyncCount[userName] = numberOfErrors + 1;

                }
            }
        }

        /// <summary>
        /// Only the per-cycle errors are cleared. The counters remain, so they keep growing across
        /// cycles until they are reset.
        /// </summary>
        public void PrepareForNextCycle()
        {
            this._syncErrorByUser.Clear();
        }


        /// <summary>
        /// After removal, the user's next error starts the count again at 1.
        /// </summary>
        public void ResetUserError(string username)
        {
            if (this._userErrorSyncCount.ContainsKey(username))
            {
                this._userErrorSyncCount.Remove(username);
            }
        }

        #endregion

        #region SendSummaryIfNecessary

        /// <summary>
        /// Checks in order: a log file path, at least one collected error, at least one receiver.
        /// Each failing check logs a message and returns.
        /// </summary>
        public void SendSyncErrorSummaryIfNecessary()
        {
            if (string.IsNullOrEmpty(DiagnosticLogFilePath))
            {
                this._traceLog.Warning("No Sync Error Summary will be sent since the last logfile is not set.");
                return;
            }

            if (_syncErrorByUser.Count < 1)
            {
                this._traceLog.Verbose("No Sync Error Summary will be sent since no errors occured in the last sync.");
                return;
            }

            if (_toAddresses.Count < 1)
            {
                this._traceLog.Warning("No Sync Error Summary will be sent since no receiver email address is specified.");
                return;
            }


            // The sent message is logged only when a summary actually went out.
            if (SendSyncErrorSummary(this._syncErrorByUser))
                this._traceLog.Verbose("Sync Summary sent to: " + this.ToAddresses);
        }

        /// <summary>
        /// Returns false when no collected error reached the threshold, because the builder then
        /// returns null and nothing is sent.
        /// </summary>
        private bool SendSyncErrorSummary(Dictionary<string, string> userErrors)
        {
            if (!_isInitialized)
                throw new Exception("Mail Service not initialized!");

            MailMessage msg = CreateSyncErrorSummaryMessage(userErrors);
            if (msg != null)
            {
                SendMail(msg);
                return true;
            }

            this._traceLog.Verbose(string.Format("There were errors in the last sync but no email will be sent. Errors will be sent if they occur {0} syncs in a row.", this._serverSettings.SyncSummarySendErrorAfterNumberOfSyncs.ToString()));
            return false;
        }

        /// <summary>
        /// Receivers with an empty address are skipped. The subject counts every collected error,
        /// including those below the threshold: 3 collected errors with 1 past the threshold still
        /// give "(3 Errors)". Building the body resets the counters of included users before the
        /// message is sent.
        /// </summary>
        private MailMessage CreateSyncErrorSummaryMessage(Dictionary<string, string> userErrors)
        {
            MailMessage msg = new MailMessage();

            // adding sender and receivers
            msg.From = new MailAddress(_serverSettings.FromAddress);
            foreach (MailAddress mailAddress in _toAddresses)
                if (!string.IsNullOrEmpty(mailAddress.Address))
                {
                    msg.To.Add(mailAddress);
                }


            String errorCountString = "(" + userErrors.Count.ToString() + " Errors)";

            msg.Subject = "Garvilix Sync Error Summary " + errorCountString;
            string body = CreateSyncErrorSummaryMessageBody(userErrors);
            // A null result tells SendSyncErrorSummary that no error passed the threshold.
            if (string.IsNullOrWhiteSpace(body))
                return null;

            msg.Body = body;
            msg.IsBodyHtml = true;
            msg.Priority = MailPriority.Normal;
            msg.AlternateViews.Add(CreateHtmlViewForMailBody(msg.Body));

            // FileInfo.Length throws when the log file does not exist.
            FileInfo fi = new FileInfo(this.DiagnosticLogFilePath);


            // Megabytes are bytes divided by 1,000,000, truncated. 10,999,999 bytes give 10 and
            // are attached; 11,000,000 bytes give 11 and are not.
            int fileMegaBytes = (int)(fi.Length / (1000 * 1000));

            if (fileMegaBytes <= 10)
            {
                msg.Attachments.Add(CreateAttachment(this.DiagnosticLogFilePath));
            }
            else
            {
                this._traceLog.Verbose(string.Format("Log file of last sync is too large. It's size is {0} MB. Only 10 MB are allowed. The file will not be attached.", fileMegaBytes));

            }

            return msg;
        }

        private string CreateSyncErrorSummaryMessageBody(Dictionary<string, string> userErrors)
        {
            // Returns an empty string when no error passes the threshold, so the caller knows to
            // skip the mail.
            string result = Garvilix.Server.Mail.Properties.Resources.SyncErrorNotificationSummary;
            string ErrorsInHTML = GetErrorsInHTML(userErrors);

            if (string.IsNullOrWhiteSpace(ErrorsInHTML))
                return string.Empty;

            result = result.Replace("[ErrorRowsPlaceholder]", ErrorsInHTML);

            return result;
        }

        /// <summary>
        /// rowNumber advances only for emitted rows, so row colors alternate over the rows actually
        /// shown. Each emitted user's counter is removed, so that user must reach the threshold
        /// again before the next summary.
        /// </summary>
        private string GetErrorsInHTML(Dictionary<string, string> userErrors)
        {
            StringBuilder errors = new StringBuilder();
            int rowNumber = 1;

            foreach (KeyValuePair<string, string> error in userErrors)
            {
                if (ErrorShouldBeSent(error))
                {
                    errors.Append(AddSyncErrorRow(error, rowNumber));
                    rowNumber++;
                    this.ResetUserError(error.Key);
                }
            }

            return errors.ToString();
        }

        /// <summary>
        /// Removes the "||" suffix so that extra entries share their user's counter. A user with no
        /// counter counts as 0. With threshold 3, a count of 2 is held back and 3 is sent. A
        /// threshold of 0 sends every error.
        /// </summary>
        private bool ErrorShouldBeSent(KeyValuePair<string, string> err)
        {
            int numberOfErrors = 0;
            string key = err.Key;

            //remove the unique element of the key to find the number of errors
            if (key.Contains("||"))
                key = key.Substring(0, key.IndexOf("||"));

            this._userErrorSyncCount.TryGetValue(key, out numberOfErrors);
            if (numberOfErrors >= this._serverSettings.SyncSummarySendErrorAfterNumberOfSyncs)
                return true;

            return false;

        }

        private string AddSyncErrorRow(KeyValuePair<string, string> pair, int rowNumber)
        {
            StringBuilder errorRow = new StringBuilder();
            // Odd rows are white and even rows are gray, starting with white for row 1.
            string backgroundColor = (rowNumber % 2 == 0) ? "#E9EBED" : "#FFFFFF";
            string key = pair.Key;
            int sepPos = key.IndexOf("||");
            // The suffix is stripped only when "||" appears after the first character.
            if (sepPos > 0)
                key = key.Substring(0, sepPos);

            errorRow.AppendLine(string.Format("<tr style=\"background-color:{0}\">", backgroundColor));

            errorRow.AppendLine("<td align=\"left\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\" >");
            // The user name and the error text are written without HTML encoding.
            errorRow.AppendLine(key);
            errorRow.AppendLine("</td>");


            errorRow.AppendLine("<td align=\"left\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px\" >");
            errorRow.AppendLine((pair.Value));
            errorRow.AppendLine("</td>");
            errorRow.AppendLine("</tr>");

            return errorRow.ToString();
        }
        #endregion

        #region Regular user notification

        /// <summary>
        /// Sends the pending change notifications of a user.
        /// </summary>
        /// <param name="userGuid"></param>
        /// <param name="eMailAddress"></param>
        public void SendUserNotification(Guid userGuid, string eMailAddress)
        {
            if (!_isInitialized)
                throw new Exception("Mail Service not initialized!");

            _ihda.HistoryMarkEventswithoutChangeAsSent(userGuid);

            datasetUsers.UsersRow user = _ihda.UserRead(userGuid).Users[0];

            using (datasetHistory dtsHistory = HistoryReadPendingMessagesForUser(userGuid))
            {
                datasetHistory.HistoryDataTable dtHistory = dtsHistory.History;

                if (dtHistory?.Rows?.Count == 0)
                    return;

                string body = CreateUserNotificationBody(dtHistory, user);

                MessageCreateandSend(eMailAddress, body);

                MarkMessagesAsSent(dtsHistory);


            }

        }

        private datasetHistory HistoryReadPendingMessagesForUser(Guid userGuid)
        {
            // Selects the user's unsent rows whose start or end changed, or where one side is
            // missing because of a creation or deletion. The text passed to HistoryRead also
            // carries an ORDER BY on Subject and ActionDate.
            string filter = string.Format("(UserGuid='{0}' AND SendDate is NULL) " +
                                          "and ((OldStart <> NewStart) or (OldEnd <> NewEnd) or (NewStart is Null) or (OldStart is Null)) ORDER BY Subject, ActionDate", userGuid.ToString());
            datasetHistory result = _ihda.HistoryRead(filter);

            return result;
        }



        #region User notification
        private string CreateUserNotificationBody(datasetHistory.HistoryDataTable dtHistory, datasetUsers.UsersRow user)
        {
            // The user name is HTML-encoded. The change rows are inserted as generated.
            string result = Garvilix.Server.Mail.Properties.Resources.UserNotification;

            result = result.Replace("[ChangeRowsPlaceholder]", GetChangeLinesHTML(dtHistory));
            result = result.Replace("[UserNamePlaceholder]", System.Net.WebUtility.HtmlEncode(user.Username));

            return result;
        }

        private string GetChangeLinesHTML(datasetHistory.HistoryDataTable dtHistory)
        {
            StringBuilder lines = new StringBuilder();
            int rowNumber = 1;

            // Rows are numbered from 1 so that LineAdd alternates white and gray backgrounds.
            foreach (datasetHistory.HistoryRow rowHistory in dtHistory)
            {
                lines.Append(LineAdd(rowHistory, rowNumber));
                rowNumber++;
            }

            return lines.ToString();
        }

        /// <summary>
        /// Builds one table row: action icon, subject cut to a fixed width, old range, new range
        /// and a mail link to the project owner. A SyncWay other than 1 or 3 throws and aborts the
        /// whole notification.
        /// </summary>
        private string LineAdd(datasetHistory.HistoryRow rowHistory, int rowNumber)
        {
            string backgroundColor = (rowNumber % 2 == 0) ? "#E9EBED" : "#FFFFFF";
            string syncIteration;
            switch (rowHistory.SyncWay)
            {
                case 1:
                    syncIteration = "PM";
                    break;

                case 3:
                    syncIteration = "TM";
                    break;
                default:
                    throw new ApplicationException("SyncWay not supported");
            }

            StringBuilder msg = new StringBuilder();

            msg.Append(string.Format("<tr style=\"background-color:{0}\">", backgroundColor));


            datasetHistory.HistoryRow row = rowHistory;
            // Subjects are padded or cut to this width. With 10, "Weekly sync meeting" becomes
            // "Weekly syn" and "Demo" becomes "Demo" followed by six spaces. A width of 0 yields
            // an empty subject.
            int subjectLength = _serverSettings.UserNotificationsSubjectLength;

            #region Create and Delete Icons
            string iconimagePath = string.Empty;
            string iconAltText = string.Empty;

            // An action type other than 1, 2 or 3 leaves the icon path and alt text empty.
            switch (row.ActionType)
            {
                case 1:
                    iconimagePath = "blue_creation.png";
                    iconAltText = "Created";
                    break;
                case 3:
                    iconimagePath = "blue_deletion.png";
                    iconAltText = "Deleted";
                    break;
                case 2:
                    iconimagePath = "blue_update.png";
                    iconAltText = "Updated";
                    break;
            }

            msg.Append("<td align=\"center\" style=\"padding: 2px 10px 2px 10px; vertical-align: middle;\">");
            // Icons are loaded from the web API host rather than embedded in the mail.
            msg.Append("<img src=\"" + _serverSettings.OAuthWebApiUri + "/images/icons/" + iconimagePath + "\" alt=\"" + iconAltText + "\" width=\"25\" height=\"25\" />");
            msg.Append("</td>");
            #endregion

            msg.Append("<td align=\"left\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px; vertical-align: middle;\">");
            msg.Append(System.Net.WebUtility.HtmlEncode(row.Subject.PadRight(subjectLength).Substring (0,subjectLength).ToString()) + " ");
            msg.Append("</td>");
           
            msg.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px; vertical-align: middle;\">");
            string dateTimeFormatFrom;
            string dateTimeFormatTo ;
            bool isAppointment = true;

            // A range counts as all-day when both start and end hours are 0. When both ranges
            // exist, the new range decides. An all-day range then prints as "dd.MM.yy-dd.MM.yy ",
            // and a timed range prints as "dd.MM.yy HH:mm-HH:mm ".
            if (false == row.IsOldStartNull())
            {
                isAppointment = !(row.OldStart.Hour == 0 & row.OldEnd.Hour == 0);
            }

            if (false == row.IsNewStartNull())
            {
                isAppointment = !(row.NewStart.Hour == 0 & row.NewEnd.Hour == 0);
            }

            if (isAppointment)
            {
                dateTimeFormatFrom = "dd.MM.yy HH:mm-";
                dateTimeFormatTo = "HH:mm ";
            }
            else
            {
                dateTimeFormatFrom = "dd.MM.yy-";
                dateTimeFormatTo = "dd.MM.yy ";
            }



            if (false == row.IsOldStartNull())
            {
                msg.Append(row.OldStart.ToString(dateTimeFormatFrom));
                msg.Append(row.OldEnd.ToString(dateTimeFormatTo));
            }
            else
            { 
                // Rows without an old range, such as creations, get a run of spaces in this cell.
                msg.Append("                     "); 
            }


            msg.Append("</td>");

            msg.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px; vertical-align: middle;\">");
            if (false == row.IsNewStartNull())
            {
                msg.Append(row.NewStart.ToString(dateTimeFormatFrom));
                msg.Append(row.NewEnd.ToString(dateTimeFormatTo));
            }
            msg.Append("</td>");

            #region ProjectManager

            msg.Append("<td align=\"center\" class=\"smalltext\" style=\"padding: 5px 10px 5px 10px; vertical-align: middle;\">");

            // Any failure reading the project leaves the owner cell empty instead of stopping the
            // notification.
            try
            {
                datasetPrC.ProjectsRow project = _ihda.ReadProject(rowHistory.ProjectGuid).Projects[0];
                // The project name is escaped for the URL query and then HTML-encoded for the
                // attribute. The owner's address and name are HTML-encoded.
                msg.Append("<a href=\"mailto:" + System.Net.WebUtility.HtmlEncode(project.ProjectOwnerEmailAddress)
                    + "?Subject=" + System.Net.WebUtility.HtmlEncode(Uri.EscapeDataString(project.ProjectName ?? ""))
                    + "\">" + System.Net.WebUtility.HtmlEncode(project.ProjectOwnerName) + "</a>");
            }
            catch (Exception)
            {
            }

            msg.Append("</td>");
            #endregion

            msg.Append("</tr>");

            return msg.ToString();
        }

        private void MessageCreateandSend(string eMailAddress, string body)
        {
            // Skips sending without logging when the address or the SMTP server is empty.
            if (!(string.IsNullOrEmpty(eMailAddress) | string.IsNullOrEmpty(_serverSettings.SmtpServer)))
            {
                MailMessage message = CreateRegularUserNotificationMailMessage(eMailAddress, body);

                SendMail(message);
            }
        }

        /// <summary>
        /// Create the summary Mail
        /// </summary>
        /// <param name="eMailAddress"></param>
        /// <param name="body"></param>
        /// <returns></returns>
        private MailMessage CreateRegularUserNotificationMailMessage(string eMailAddress, string body)
        {
            MailMessage msg = new MailMessage();
            msg.From = new MailAddress(_serverSettings.FromAddress);
            msg.To.Add(new MailAddress(eMailAddress));

            msg.Subject = "Garvilix User Notification";
            msg.Body = body;
            msg.IsBodyHtml = true;
            // Routine change notifications are sent with low priority.
            msg.Priority = MailPriority.Low;

            msg.AlternateViews.Add(CreateHtmlViewForMailBody(msg.Body));
            return msg;
        }

        /// <summary>
        /// Stamps every row of the loaded dataset with the local current time, then writes them
        /// back in one HistoryUpdate call.
        /// </summary>
        private void MarkMessagesAsSent(datasetHistory dtsHistory)
        {
            // Set the send time for all mails we did send
            foreach (DataRow dr in dtsHistory.History.Rows)
            {
                dr["SendDate"] = DateTime.Now;
            }
            _ihda.HistoryUpdate(dtsHistory);

        }
        #endregion

        #region Validation Error Notification
        /// <summary>
        /// Identifies the validation rule behind a notice. Its integer value is the type key stored
        /// with sent-notice records.
        /// </summary>
        public enum ValidationErrorType
        {
            MultidayAppointment,
            MaxWorkPerDayExceeded,
            ItemOverlap,
        }


        /// <summary>
        /// Carries the fields needed to build one validation notice mail.
        /// </summary>
        private class ValidationError
        {
            public ValidationErrorType Type;
            public string Email;
            public string ErrorMessage;
            public string AppName;
            public DateTime AppStartDate;
            public DateTime AppEndDate;
            public Guid AppGuid;
            public DateTime SendDate;

            public ValidationError() { }
        }

        /// <summary>
        /// Reading the user's e-mail is guarded, and any exception becomes an empty address. A
        /// notice is skipped when a record for this appointment and type is newer than
        /// ValidationErrorsRepeatEmailSendDays. With 7 days, a record from 3 days ago blocks the
        /// mail and one from 8 days ago does not. A new record is written only after SendMail
        /// returns true.
        /// </summary>
        public void SendValidationErrorNotification(datasetApps.AppsRow app, IUserSynchronizationContext userCtx, String errorMessage, ValidationErrorType type)
        {
            string email;
            try
            {
                email = userCtx.EMail;
            }
            catch (Exception)
            {
                email = "";
            }

            if (!_isInitialized) throw new Exception("Mail Service not initialized!");

            datasetValidationErrorsSent.ValidationErrorsSentRow validationErrorAlreadySent =

                _ihda.ValidationErrorsSentRead(app.APP_GUID, (int)type).ValidationErrorsSent
                    ?.FirstOrDefault(x =>
                        x.SentTime > DateTime.Now.AddDays(_serverSettings.ValidationErrorsRepeatEmailSendDays * -1));


            // A null record list makes the lookup null, so the notice is sent.
            if (validationErrorAlreadySent != null)
            {
                _traceLog.Verbose("A notification for this validation error was already sent on " + validationErrorAlreadySent.SentTime.ToString("u"));
                return;
            }
            else
            {
                // The address is checked only after the repeat check, so a recent record
                // suppresses the mail even for users without an address.
                if (string.IsNullOrEmpty(email))
                {
                    _traceLog.Warning("A notification will not be sent to the user since user email is null ");
                    return;
                }

                ValidationError valErr =
                    new ValidationError()
                    {
                        Type = type,
                        Email = email,
                        ErrorMessage = errorMessage,
                        AppStartDate = app.APP_START,
                        AppEndDate = app.APP_END,
                        AppGuid = app.APP_GUID,
                        AppName = app.APP_SUBJECT,
                        SendDate = DateTime.MinValue
                    };

                MailMessage msg = CreateValidationErrorNotificationMail(valErr);
                bool mailSentSuccessfully = SendMail(msg);
                if (mailSentSuccessfully)
                {
                    _traceLog.Verbose("Validation Error Notification successfully sent.");
                    _ihda.ValidationErrorsSentAdd(valErr.AppGuid, (int)valErr.Type);
                }
                else
                {
                    _traceLog.Verbose("Validation Error Notification could not be sent.");
                }

            }
        }


        #region Create
        private MailMessage CreateValidationErrorNotificationMail(ValidationError valErr)
        {
            MailMessage msg = new MailMessage();

            // adding sender and receivers
            msg.From = new MailAddress(_serverSettings.FromAddress);
            msg.To.Add(new MailAddress(valErr.Email));

            msg.Subject = "Garvilix Validation Error Notification";
            msg.Body = CreateValidationErrorNotificationMailBody(valErr);
            msg.IsBodyHtml = true;
            msg.Priority = MailPriority.Normal;
            msg.AlternateViews.Add(CreateHtmlViewForMailBody(msg.Body));
            return msg;
        }

        private string CreateValidationErrorNotificationMailBody(ValidationError valErr)
        {
            string result = Properties.Resources.ValidationErrorNotification;

            // The error message is inserted raw, while the appointment name is HTML-encoded. Dates
            // use the "u" universal sortable format, and the GUID uses its default string form.
            result = result.Replace("[Placeholder_ErrorMessage]", valErr.ErrorMessage);
            result = result.Replace("[Placeholder_AppointmentName]", System.Net.WebUtility.HtmlEncode(valErr.AppName));
            result = result.Replace("[Placeholder_AppointmentStart]", valErr.AppStartDate.ToString("u"));
            result = result.Replace("[Placeholder_AppointmentEnd]", valErr.AppEndDate.ToString("u"));
            result = result.Replace("[Placeholder_AppointmentGuid]", valErr.AppGuid.ToString());

            return result;
        }
        #endregion

        #endregion

        #endregion
        #endregion

    }
}
