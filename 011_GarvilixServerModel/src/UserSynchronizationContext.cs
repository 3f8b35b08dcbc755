/*
 * Holds the per-user state for one synchronization pass: the user row, its client configuration
 * row, the time zone, current and deleted abo datasets, and the Esc and Psc objects. The
 * WindowsAccount and EMail setters keep these values mirrored between the context and both rows,
 * and any exception they raise is swallowed. Commit and Rollback pass straight to Psc. FindAbo
 * searches the current abos first, then the deleted ones.
 */
using System;
using System.Linq;

namespace Garvilix.Server.Model
{
	/// <summary>
	/// Describes an UserSynchronizationContext with all required datasets and channels.
	/// </summary>
	public class UserSynchronizationContext : IDisposable, IUserSynchronizationContext
	{

		#region Properties

		public Int64 CycleNumber { get; set; }

		#region User

		private datasetUsers.UsersRow user;
		public datasetUsers.UsersRow User
		{
			get { return user; }
			set
			{
				// Exceptions are swallowed, so a failed row write can leave the field and the rows
				// out of step.
				try
				{
					user = value;
					// This goes through the WindowsAccount setter, which also writes into the new
					// row and into UserSettings, so assigning null clears the account on
					// UserSettings too.
					this.WindowsAccount = value?.WindowsAccount;

					if (this.UserSettings != null)
					{
						this.UserSettings.WindowsAccount = value?.WindowsAccount;
					}
				}
				catch { }
			}
		}

		#endregion // User

		#region UserSettings

		private ClientConfiguration.ClientConfigurationRow userSettings;
		public ClientConfiguration.ClientConfigurationRow UserSettings
		{
			get { return userSettings; }
			set
			{
				try
				{
					userSettings = value;
					// The WindowsAccount setter pushes this account into User, replacing whatever
					// account User held.
					this.WindowsAccount = value?.WindowsAccount;
					this.EMail = value?.EMailAddress;

					if (this.User != null)
					{
						this.User.WindowsAccount = value?.WindowsAccount;
					}

				}
				catch { }
			}
		}

		#endregion // UserSettings

		public TimeZoneInfo TimeZone { get; set; }

		public datasetAbos HscAbos { get; set; }
		public datasetAbos DeletedHscAbos { get; set; }

		public IESC Esc { get; set; }
		public IPSC Psc { get; set; }

		private string windowsAccount;
		public string WindowsAccount
		{
			get { return this.windowsAccount; }
			set
			{
				try
				{
					// The field is set before the rows, so it keeps the new value even if a row
					// write throws.
					this.windowsAccount = value;

					if (this.User != null)
					{
						this.User.WindowsAccount = value;
					}

					if (this.UserSettings != null)
					{
						this.UserSettings.WindowsAccount = value;
					}
				}
				catch { }
			}
		}

		private string eMail;
		public string EMail
		{
			get { return this.eMail; }
			set
			{
				try
				{
					this.eMail = value;

					if (this.UserSettings != null)
					{
						this.UserSettings.EMailAddress = value;
					}
				}
				catch { }
			}
		}
		#endregion // Properties

		public void Dispose()
		{
			// Esc and Psc are not null-checked, unlike the datasets below, so both must be
			// assigned before Dispose is called.
			this.Esc.Dispose();
            this.Psc.Dispose();
			
			// Clearing the fields of User, UserSettings, WindowsAccount and EMail directly leaves
			// the rows themselves untouched.
			this.user = null;
			this.userSettings = null;
			this.windowsAccount = null;
			this.eMail = null;

			this.HscAbos?.Clear();
			this.HscAbos?.Dispose();
			this.HscAbos = null;

			this.DeletedHscAbos?.Clear();
			this.DeletedHscAbos?.Dispose();
			this.DeletedHscAbos = null;

			GC.SuppressFinalize(this);
		}

        public void Commit()
        {
            this.Psc.Commit();
        }

        public void Rollback()
        {
            this.Psc.Rollback();
        }

		/// <summary>
		/// Try to find an abo by it's GUID in the known abo sets.
		/// </summary>
		public datasetAbos.AbosRow FindAbo(Guid aboGuid)
		{
			// A GUID present in both sets returns the HscAbos row.
			var r = FindAbo(aboGuid, this.HscAbos);
			if (r != null) return r;
			return FindAbo(aboGuid, this.DeletedHscAbos);
		}

		private datasetAbos.AbosRow FindAbo(Guid aboGuid, datasetAbos searchIn)
		{
			if(searchIn != null)
			{
				// A null dataset, or no match, gives null.
				return searchIn.Abos.FirstOrDefault(a => a.AboGUID == aboGuid);
			}
			return null;
		}

	}
}
