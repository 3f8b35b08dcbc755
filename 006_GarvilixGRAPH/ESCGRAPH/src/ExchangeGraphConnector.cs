using System;
using System.Collections.Generic;
using System.Linq;
using Garvilix.GRAPH;
using Garvilix.GRAPH.Exceptions;
using Garvilix.Server;
using Garvilix.Server.ESC;

namespace Garvilix.Esc.Exchange
{
    /// <summary>
    /// Groupware connector for Exchange Online through Microsoft Graph (Garvilix.GRAPH):
    /// appointments are calendar events, tasks are items of the user's default To Do list. It
    /// signs in as the application (client credentials, ExchangeUsername "client@tenant" and
    /// ExchangePassword the client secret) and works on the mailbox of the context's e-mail
    /// address. Authorization failures of Graph surface as EscAuthorizationException.
    /// </summary>
    public class ExchangeGraphConnector : IESC
    {
        #region Fields

        /// <summary>
        /// Server settings from Init; PrepareMailbox and ToEvent read the category and reminder
        /// options from it.
        /// </summary>
        private ConfigData.ConfigRow _settings;
        private ITraceLog _traceLog;
        /// <summary>
        /// Context from Init; the parameterless ResolveEmailAddress updates it in place.
        /// </summary>
        private IUserSynchronizationContext _userCtx;
        /// <summary>
        /// Signed-in Graph session, set inside Init; null before Init and after Dispose.
        /// </summary>
        private Oauth _oauth;
        /// <summary>
        /// The mailbox user found by e-mail in Init; it is the target of every item call.
        /// </summary>
        private User _user;

        #endregion

        #region Init

        /// <summary>
        /// Runs in a fixed order: the permission mode is checked before signing in, and _oauth must
        /// exist before ResolveEmailAddress and User.GetByMail can run.
        /// </summary>
        public bool Init(ConfigData.ConfigRow serverSettings, ref ITraceLog traceLog, ref IUserSynchronizationContext userCtx)
        {
            _settings = serverSettings;
            _traceLog = traceLog;
            _userCtx = userCtx;

            // No setting or an empty one means Application mode; a name is parsed ignoring case,
            // and Enum.Parse throws on a name the enum lacks.
            var mode = GraphPermissionMode.Application;
            if (!serverSettings.IsGraphPermissionModeNull() && !string.IsNullOrEmpty(serverSettings.GraphPermissionMode))
            {
                mode = (GraphPermissionMode)Enum.Parse(typeof(GraphPermissionMode), serverSettings.GraphPermissionMode, true);
            }

            if (mode != GraphPermissionMode.Application)
            {
                // A delegated token would have to be kept per user, and nothing stores one.
                throw new NotSupportedException("Graph permission mode '" + mode + "' is not supported; use Application.");
            }

            // Connect(false) gets the application token through the client credentials held by
            // Oauth.
            Call(() =>
            {
                _oauth = new Oauth(serverSettings.ExchangeUsername, serverSettings.ExchangePassword);
                _oauth.Connect(false);
            });

            // ResolveEmailAddress falls back to the Windows account and writes the address it
            // finds back into userCtx.
            if (string.IsNullOrEmpty(userCtx.EMail))
            {
                ResolveEmailAddress(ref userCtx);
            }

            // A ref parameter cannot be captured by a lambda, so the address is copied to a local
            // first.
            var email = userCtx.EMail;
            _user = Call(() => User.GetByMail(_oauth, email));
            if (_user == null)
            {
                throw new ApplicationException("No mailbox found for the e-mail address '" + email + "'.");
            }

            // This runs after _user is set, because GetUserTimeZone reads that mailbox.
            userCtx.TimeZone = GetUserTimeZone();
            _traceLog?.Verbose("Graph connector signed in for mailbox " + _user.Id);
            return true;
        }

        /// <summary>
        /// Throws unless Init has signed in and Dispose has not cleared the session. It then asks
        /// Graph again for the mailbox, so a removed mailbox or revoked rights show up here.
        /// </summary>
        public void ServerAvailable()
        {
            if (_oauth == null || _oauth.RestClient == null || _oauth.RestClient.Token == null)
            {
                throw new InvalidOperationException("The Graph connector is not signed in.");
            }

            if (Call(() => User.GetByMail(_oauth, _userCtx.EMail)) == null)
            {
                throw new ApplicationException("No mailbox found for the e-mail address '" + _userCtx.EMail + "'.");
            }
        }

        /// <summary>
        /// Puts the configured category into the user's master category list with the configured
        /// colour, when CategoryUpdateMasterList is set.
        /// </summary>
        public void PrepareMailbox()
        {
            // Does nothing unless a non-empty category is configured and CategoryUpdateMasterList
            // is true.
            if (_settings.IsCategoryNull() || string.IsNullOrEmpty(_settings.Category) ||
                _settings.IsCategoryUpdateMasterListNull() || !_settings.CategoryUpdateMasterList)
            {
                return;
            }

            // The stored number is cast directly, so 7 becomes preset7 and a missing colour
            // becomes none (-1).
            var color = _settings.IsCategoryColorNull() ? CategoryColor.none : (CategoryColor)_settings.CategoryColor;
            Call(() =>
            {
                // Names match ignoring case; a category that exists gets an update only when its
                // colour differs, and a new one is inserted otherwise.
                var category = OutlookCategory.List(_oauth, _user).FirstOrDefault(c => string.Equals(c.DisplayName, _settings.Category, StringComparison.OrdinalIgnoreCase));
                if (category == null)
                {
                    new OutlookCategory { DisplayName = _settings.Category, Color = color }.Insert(_oauth, _user);
                }
                else if (category.Color != color)
                {
                    category.Color = color;
                    category.Update(_oauth, _user);
                }
            });
        }

        #endregion

        #region Read

        /// <summary>
        /// The items whose billing information is appId (0..n rows).
        /// </summary>
        public datasetApps ReadItem(Guid appId, ItemType itemType)
        {
            // Graph gets no filter for tasks: every task of the list is read, and the ones
            // matching appId are kept on the client.
            if (itemType == ItemType.Task)
            {
                return ToApps(Call(() => TodoTask.List(_oauth, _user)).Where(t => t.BillingInformation == appId), null);
            }

            // Events are filtered by Graph on the billing information, given as the Guid's string
            // form.
            return ToApps(null, Call(() => Event.GetByBillingInfo(_oauth, _user, appId.ToString())));
        }

        /// <summary>
        /// The items with (or without) billing information; withCategory keeps only those with
        /// the configured category (events only: Garvilix.GRAPH reads no categories of tasks).
        /// </summary>
        public datasetApps ReadItems(ItemType itemType, bool withBillingInformation, bool withCategory)
        {
            // Tasks are filtered on the client. With withBillingInformation false, only tasks
            // whose billing string is null or empty are kept; with true, only the others.
            if (itemType == ItemType.Task)
            {
                var tasks = Call(() => TodoTask.List(_oauth, _user));
                return ToApps(tasks.Where(t => string.IsNullOrEmpty(t.BillingInformationString) != withBillingInformation), null);
            }

            // The category filter is joined to the billing filter with "and", so an event has to
            // meet both.
            var filter = withBillingInformation ? Const.ExtendedProperties.WithBillingInfoFilter : Const.ExtendedProperties.WithoutBillingInfoFilter;
            if (withCategory)
            {
                filter += " and " + Const.ExtendedProperties.WithCategoryFilter(_settings.Category);
            }

            return ToApps(null, Call(() => Event.List(_oauth, _user, filter)));
        }

        /// <summary>
        /// One row per task or event. Several items may share an APP_GUID (duplicates, or
        /// Guid.Empty for items without billing information), and the engine needs to see each,
        /// so the dataset does not enforce the APP_GUID key.
        /// </summary>
        private static datasetApps ToApps(IEnumerable<TodoTask> tasks, IEnumerable<Event> events)
        {
            // A null sequence counts as empty, so each read passes null for the item kind it does
            // not return.
            var apps = new datasetApps();
            apps.EnforceConstraints = false;
            foreach (var task in tasks ?? Enumerable.Empty<TodoTask>())
            {
                var row = apps.Apps.NewAppsRow();
                // Count is read before the row is added, so the ids run 0, 1, 2 in the order
                // added; for example, the third row gets APP_ID 2.
                row.APP_ID = apps.Apps.Count;
                row.APP_TYPE = (int)AppointmentType.Single;
                row.APP_ENTRY_ID = task.Id;
                SetBilling(row, task.BillingInformation, task.BillingInformationString);
                row.APP_SUBJECT = task.Title ?? string.Empty;
                // The reminder carries the start and the due date the end; a task without them
                // is dated by its creation.
                row.APP_START = ToLocal(task.ReminderDate, task.CreatedDateTime);
                // For example, a task with no reminder but a due date gets its creation time as
                // start and the due date as end.
                row.APP_END = ToLocal(task.DueDate, task.CreatedDateTime);
                if (task.BodyContent != null)
                {
                    row.APP_BODY = task.BodyContent;
                }

                // The status is the only progress a To Do task has.
                if (task.Status == TodoTask.TaskStatus.completed)
                {
                    // Any other status, such as inProgress, leaves APP_PERCENT_COMPLETE unset.
                    row.APP_PERCENT_COMPLETE = 100;
                }
                else if (task.Status == TodoTask.TaskStatus.notStarted)
                {
                    row.APP_PERCENT_COMPLETE = 0;
                }

                apps.Apps.AddAppsRow(row);
            }

            foreach (var ev in events ?? Enumerable.Empty<Event>())
            {
                var row = apps.Apps.NewAppsRow();
                row.APP_ID = apps.Apps.Count;
                // EventType uses the same numbers as AppointmentType, so the value is stored
                // without mapping.
                row.APP_TYPE = (int)ev.EventType;
                row.APP_ENTRY_ID = ev.Id;
                SetBilling(row, ev.BillingInformation, ev.BillingInformationString);
                row.APP_SUBJECT = ev.Subject ?? string.Empty;
                // Graph times come back in UTC and are stored in the local time zone of the
                // machine running the sync.
                row.APP_START = TimeZoneInfo.ConvertTimeFromUtc(ev.Start.UniversalTime, TimeZoneInfo.Local);
                row.APP_END = TimeZoneInfo.ConvertTimeFromUtc(ev.End.UniversalTime, TimeZoneInfo.Local);
                row.APP_ALL_DAY_EVENT = ev.IsAllDay;
                row.APP_BUSY_STATUS = (int)ev.BusyStatus;
                if (ev.LocationDisplayName != null)
                {
                    // The location is kept in APP_MESSAGE_CLASS, and ToEvent reads it back from
                    // there when writing.
                    row.APP_MESSAGE_CLASS = ev.LocationDisplayName;
                }

                if (ev.BodyContent != null)
                {
                    row.APP_BODY = ev.BodyContent;
                }

                row.APP_CATEGORIES = ev.CategoriesString;
                if (ev.TotalWork.HasValue)
                {
                    row.APP_TOTAL_WORK = ev.TotalWork.Value;
                }

                if (ev.ActualWork.HasValue)
                {
                    row.APP_ACTUAL_WORK = ev.ActualWork.Value;
                }

                if (ev.PercentComplete.HasValue)
                {
                    row.APP_PERCENT_COMPLETE = ev.PercentComplete.Value;
                }

                apps.Apps.AddAppsRow(row);
            }

            return apps;
        }

        private static void SetBilling(datasetApps.AppsRow row, Guid? billing, string billingString)
        {
            // Items without billing information get Guid.Empty, so many rows can share that
            // APP_GUID.
            row.APP_GUID = billing ?? Guid.Empty;
            if (billingString != null)
            {
                row.APP_BILLING_INFORMATION = billingString;
            }
        }

        private static DateTime ToLocal(DateTimeWithZone value, DateTime fallback)
        {
            // An unset DateTimeWithZone has no zone and DateTime.MinValue.
            var utc = value.UniversalTime == DateTime.MinValue ? fallback.ToUniversalTime() : value.UniversalTime;
            // ConvertTimeFromUtc throws for a Local kind, so the kind is set to Unspecified to
            // have the value read as UTC.
            return TimeZoneInfo.ConvertTimeFromUtc(DateTime.SpecifyKind(utc, DateTimeKind.Unspecified), TimeZoneInfo.Local);
        }

        #endregion

        #region Write

        /// <summary>
        /// Creates the item and sets APP_ENTRY_ID to its id. The billing information is
        /// APP_BILLING_INFORMATION, else APP_GUID, and the row keeps what the item got.
        /// </summary>
        public void CreateItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType)
        {
            // When APP_BILLING_INFORMATION is null, the Guid's string form is used and written
            // back to the row, so the row and the new item hold the same value.
            var billing = rowApp.IsAPP_BILLING_INFORMATIONNull() ? rowApp.APP_GUID.ToString() : rowApp.APP_BILLING_INFORMATION;
            rowApp.APP_BILLING_INFORMATION = billing;
            if (itemType == ItemType.Task)
            {
                var task = ToTask(rowApp);
                task.BillingInformationString = billing;
                // The Id comes from the item that Create returns, which is how the row learns the
                // Graph id for later updates and deletes.
                rowApp.APP_ENTRY_ID = Call(() => task.Create(_oauth, _user)).Id;
            }
            else
            {
                var ev = ToEvent(rowApp);
                ev.BillingInformationString = billing;
                rowApp.APP_ENTRY_ID = Call(() => ev.Create(_oauth, _user)).Id;
            }
        }

        /// <summary>
        /// Writes the row to the item APP_ENTRY_ID. A set APP_BILLING_INFORMATION replaces the
        /// event's billing information (empty clears it); tasks keep theirs.
        /// </summary>
        public void UpdateItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType)
        {
            // ToTask sets no billing information, which is why an update leaves a task's billing
            // information as it is.
            if (itemType == ItemType.Task)
            {
                var task = ToTask(rowApp);
                task.Id = rowApp.APP_ENTRY_ID;
                Call(() => task.Update(_oauth, _user));
            }
            else
            {
                var ev = ToEvent(rowApp);
                ev.Id = rowApp.APP_ENTRY_ID;
                // A null column sends null, which leaves the event's billing information as it is.
                ev.BillingInformationString = rowApp.IsAPP_BILLING_INFORMATIONNull() ? null : rowApp.APP_BILLING_INFORMATION;
                Call(() => ev.Update(_oauth, _user));
            }
        }

        public void DeleteItem(datasetApps.AppsRow rowApp, bool writeAction, ItemType itemType)
        {
            if (itemType == ItemType.Task)
            {
                // Only the id is needed to delete a task.
                Call(() => TodoTask.Delete(_oauth, _user, rowApp.APP_ENTRY_ID));
            }
            else
            {
                // An Event holding only the Id is enough for Delete.
                Call(() => new Event { Id = rowApp.APP_ENTRY_ID }.Delete(_oauth, _user));
            }
        }

        private Event ToEvent(datasetApps.AppsRow row)
        {
            // A missing busy status becomes busy. Reminder options come from the server settings,
            // not from the row, and the reminder time is 15 minutes before start when
            // ReminderMinutesBeforeStart is null.
            var ev = new Event
            {
                Subject = row.IsAPP_SUBJECTNull() ? string.Empty : row.APP_SUBJECT,
                Start = new DateTimeWithZone(row.APP_START, TimeZoneInfo.Local),
                End = new DateTimeWithZone(row.APP_END, TimeZoneInfo.Local),
                IsAllDay = !row.IsAPP_ALL_DAY_EVENTNull() && row.APP_ALL_DAY_EVENT,
                BusyStatus = row.IsAPP_BUSY_STATUSNull() ? LegacyFreeBusyStatus.busy : (LegacyFreeBusyStatus)row.APP_BUSY_STATUS,
                LocationDisplayName = row.IsAPP_MESSAGE_CLASSNull() ? null : row.APP_MESSAGE_CLASS,
                BodyContentType = Event.BodyType.HTML.ToString(),
                BodyContent = row.IsAPP_BODYNull() ? null : row.APP_BODY,
                IsOrganizer = true,
                IsReminderOn = !_settings.IsReminderSetNull() && _settings.ReminderSet,
                ReminderMinutesBeforeStart = _settings.IsNull("ReminderMinutesBeforeStart") ? 15 : _settings.ReminderMinutesBeforeStart
            };

            if (!row.IsAPP_CATEGORIESNull())
            {
                // Categories are split on comma plus space and empty pieces are dropped, so "Red,
                // Blue" gives ["Red", "Blue"].
                ev.Categories = row.APP_CATEGORIES.Split(new[] { ", " }, StringSplitOptions.RemoveEmptyEntries).ToList();
            }

            return ev;
        }

        private static TodoTask ToTask(datasetApps.AppsRow row)
        {
            // A null percentage counts as 0. Values of 100 or more give completed, 1 to 99 give
            // inProgress, and 0 or less gives notStarted; for example, 40 maps to inProgress.
            var percent = row.IsAPP_PERCENT_COMPLETENull() ? 0 : row.APP_PERCENT_COMPLETE;
            return new TodoTask
            {
                Title = row.IsAPP_SUBJECTNull() ? string.Empty : row.APP_SUBJECT,
                ReminderDate = new DateTimeWithZone(row.APP_START, TimeZoneInfo.Local),
                DueDate = new DateTimeWithZone(row.APP_END, TimeZoneInfo.Local),
                Status = percent >= 100 ? TodoTask.TaskStatus.completed : percent > 0 ? TodoTask.TaskStatus.inProgress : TodoTask.TaskStatus.notStarted,
                BodyContentType = Event.BodyType.HTML.ToString(),
                BodyContent = row.IsAPP_BODYNull() ? null : row.APP_BODY
            };
        }

        #endregion

        #region User

        public string ResolveEmailAddress()
        {
            // Passing the field by ref lets the resolved address land in the connector's own
            // context.
            return ResolveEmailAddress(ref _userCtx);
        }

        /// <summary>
        /// Sets userCtx.EMail to the mailbox's address: the user found by that address, else the
        /// user whose principal name is the Windows account (an account in the form user@domain).
        /// </summary>
        public string ResolveEmailAddress(ref IUserSynchronizationContext userCtx)
        {
            // The ref parameter is copied to a local so the lambdas below can use it; the result
            // is still written to userCtx at the end.
            var ctx = userCtx;
            User user = null;
            if (!string.IsNullOrEmpty(ctx.EMail))
            {
                user = Call(() => User.GetByMail(_oauth, ctx.EMail));
            }

            if (user == null && !string.IsNullOrEmpty(ctx.WindowsAccount) && ctx.WindowsAccount.Contains("@"))
            {
                // Single quotes are doubled so the account stays one OData string literal; the
                // first match is used.
                user = Call(() => User.List(_oauth, "?$filter=userPrincipalName eq '" + ctx.WindowsAccount.Replace("'", "''") + "'")).FirstOrDefault();
            }

            // A user with no Mail address counts as not found, since every item call is made by
            // address.
            if (user == null || string.IsNullOrEmpty(user.Mail))
            {
                throw new ApplicationException("No mailbox found for the user '" + ctx.WindowsAccount + "'.");
            }

            userCtx.EMail = user.Mail;
            return user.Mail;
        }

        public IEscPermissionManager GetPermissionmanager()
        {
            // Each call returns a new manager, and it works through this connector and its
            // session.
            return new GraphPermissionManager(this);
        }

        public IUserSynchronizationContext GetUserSynchronizationContext()
        {
            return _userCtx;
        }

        public TimeZoneInfo GetUserTimeZone()
        {
            return Call(() => User.GetUserTimeZone(_oauth, _user));
        }

        public void Dispose()
        {
            // After this, ServerAvailable throws InvalidOperationException and any item call has
            // no session to use.
            _oauth = null;
            _user = null;
        }

        #endregion

        #region Errors

        /// <summary>
        /// Runs a Graph call; its authorization failures become EscAuthorizationException with
        /// the Graph exception inside.
        /// </summary>
        private static T Call<T>(Func<T> call)
        {
            // The exception filter keeps every other exception unchanged.
            try
            {
                return call();
            }
            catch (Exception ex) when (ex is InsufficientPrivilegesException || ex is InvalidGrantException || ex is TokenExpiredException)
            {
                throw new EscAuthorizationException(ex.Message, ex);
            }
        }

        private static void Call(Action call)
        {
            // The action is wrapped as a Func<bool> so both overloads share the same exception
            // mapping.
            Call(() =>
            {
                call();
                return true;
            });
        }

        #endregion
    }
}
