/*
 * Creates Garvilix users for resources returned by _ipsc.ResourcesRead that have both a Windows
 * account and an email address. A resource is skipped when a user with that account is already in
 * _datasetUsers or a client configuration row already has that email, both compared
 * case-insensitively. A new user is created through _ihda, with settings copied from the settings
 * row read for "NT Authority\Everyone". The new user and settings rows are then added to the
 * in-memory tables, so later resources in the same run see them.
 */
using Garvilix.DBModelFramework;
using System;
using System.Collections.Generic;
using System.Linq;

namespace Garvilix.Server
{
    public class PrCUserManager
    {

        #region-Private Variables-
        ITraceLog _traceLog;
        IPSC _ipsc;
        IHDA _ihda;
        /// <summary>
        /// Caller-supplied users table; new users are merged into it in place.
        /// </summary>
        datasetUsers _datasetUsers;
        /// <summary>
        /// Caller-supplied settings table, searched by email and extended with each new user's
        /// settings row.
        /// </summary>
        ClientConfiguration _datasetUserSettings;
        #endregion

        #region-Constructor-
        /// <summary>
        /// PrC user manager constructor
        /// </summary>
        public PrCUserManager(
            ref ITraceLog _traceLog, 
            IPSC ipsc, 
            IHDA m_IHDA,
            datasetUsers datasetUsers,
            ClientConfiguration datasetUserSettings)
        {
            this._traceLog = _traceLog;
            this._ipsc = ipsc;
            this._ihda = m_IHDA;
            this._datasetUsers = datasetUsers;
            this._datasetUserSettings = datasetUserSettings;
        }
        #endregion

        #region-Internal Methods-

        #region-PrCUsersManage-
        /// <summary>
        /// PrC users manage
        /// </summary>
        internal void PrCUsersManage()
        {
            this._traceLog.Verbose("PrCUsersManage");

            IEnumerable<Resources> lstResources = _ipsc.ResourcesRead();

            // The non-short-circuit | evaluates both checks; a resource is dropped when either
            // value is null, empty or whitespace.
            foreach (Resources resource
                in
                    from res in lstResources
                    where !(string.IsNullOrWhiteSpace(res.ResourceWindowsAccount) | string.IsNullOrWhiteSpace(res.ResourceEmailAddress))
                    select res)
            {
                // The first row whose WindowsAccount matches case-insensitively, or null when no
                // user has this account yet.
                datasetUsers.UsersRow datasetUsersRow = (from u in this._datasetUsers.Users
                                                         where String.Equals(u.WindowsAccount, resource.ResourceWindowsAccount, StringComparison.InvariantCultureIgnoreCase)
                                                         select u).FirstOrDefault();

                if (datasetUsersRow == null)
                {
                    // Only rows with a non-null email are compared, case-insensitively; a match
                    // means the resource is only logged.
                    if(_datasetUserSettings._ClientConfiguration.Any(x => x.IsEMailAddressNull() == false && x.EMailAddress.Equals(resource.ResourceEmailAddress, StringComparison.InvariantCultureIgnoreCase) == true))
                    {
                        this._traceLog.Verbose("Garvilix user with Windows Account " + resource.ResourceWindowsAccount + " not auto created because a user with the same email address is already existing: " + resource.ResourceEmailAddress);
                    }
                    else
                    {
                        this._traceLog.Verbose("Auto create Garvilix user with Windows Account: " + resource.ResourceWindowsAccount + ", Resource Name: " + resource.ResourceName + ", Email Address: " + resource.ResourceEmailAddress);
                        // -1 is passed as resEuid for every auto-created user.
                        Guid userGuid = this.CreateUserWithSettings(resource.ResourceWindowsAccount, resource.ResourceName, -1, resource.ResourceEmailAddress);
                        // Both lists learn of the new user, so the same resource in another project finds it.
                        this._datasetUsers.Merge(this._ihda.UserRead(userGuid));
                        this._datasetUserSettings._ClientConfiguration.ImportRow(this._ihda.UserSettingsRead(userGuid));
                    }
                }
            }

            this._traceLog.Verbose("PrCUsersManage finished");
        }
        #endregion

        #region-CreateUserWithSettings-
        /// <summary>
        /// Create user
        /// </summary>
        private Guid CreateUserWithSettings(string windowsAccount, string resourceName, int resEuid, string email)
        {
            //User Settings
            ClientConfiguration datasetUserSettings = this._ihda.UserSettingsRead("NT Authority\\Everyone");

            //Create user with user guid
            Guid userGuid = this._ihda.UserCreate(windowsAccount, resEuid, resourceName);

            //Create user row
            object[] objRow = (object[])datasetUserSettings._ClientConfiguration[0].ItemArray.Clone();
            // The cloned ItemArray fills the new row, so the template row keeps its values. Only
            // the account, the user GUID and a non-empty email are overwritten; with an empty
            // email the template's address stays.
            ClientConfiguration.ClientConfigurationRow newfRow = datasetUserSettings._ClientConfiguration.NewClientConfigurationRow();
            newfRow.BeginEdit();
            newfRow.ItemArray = objRow;
            newfRow.WindowsAccount = windowsAccount;
            if (!string.IsNullOrEmpty(email))
            {
                newfRow.EMailAddress = email;
            }
            newfRow.UserGUID = userGuid;
            newfRow.EndEdit();
            datasetUserSettings._ClientConfiguration.AddClientConfigurationRow(newfRow);
            // The row is stored through _ihda and then marked Unchanged; it lives in the local
            // copy only, which is why the caller reads the settings again.
            this._ihda.UserSettingsUpdate(newfRow);
            newfRow.AcceptChanges();

            return userGuid;
        }
        #endregion

        #endregion

    }
}
