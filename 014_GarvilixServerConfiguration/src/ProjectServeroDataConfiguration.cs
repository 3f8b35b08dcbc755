/*
 * A settings panel that copies the Project Web App address and username from a configuration row
 * into its controls, and writes them back on save. It always treats the credentials as explicit
 * and never reads or changes the credential control's integrated-authentication setting.
 * LoadConfiguration must run first to supply the row. SaveConfiguration then checks for a
 * password, writes the trimmed address, credentials and reset SSP and site fields into that row,
 * and wraps showing and hiding the busy panel in a handler that rethrows failures with the
 * username and address.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using Garvilix.Configuration.UI;
using Garvilix.Configuration;
using Garvilix.Server;

namespace Garvilix.Server.Configuration
{
	public sealed class ProjectServeroDataConfiguration : UserControl, IConfigurationDialog
	{
		#region Constants
		private const string SiteDataWebServicePath = "/_vti_bin/sitedata.asmx";
		#endregion
		
		#region Fields
		private readonly Container components = null;
		private TableLayoutPanel BusyIndicator;
		private UserCredentialControl UserCredentials;
		private ConfigData.ConfigRow _Configuration;
		private Label label1;
		private Label lblPwaUrl;
		private ProgressBar progressBar1;
		private TextBox tbPwaUrl;
		#endregion

		#region Constructor
		public ProjectServeroDataConfiguration()
		{
            InitializeComponent();
		}
		#endregion
		#region Public Methods
		/// <summary>
		/// Only the username is copied into the credential control; a blank password box on save
		/// therefore keeps the stored password.
		/// </summary>
		public void LoadConfiguration(ConfigData.ConfigRow configuration)
		{
			if (configuration == null)
			{
				throw new ArgumentNullException("configuration");
			}
			else
			{
				this._Configuration = configuration;
				this.tbPwaUrl.Text = this._Configuration.PwaUrl;
				this.UserCredentials.Username = this._Configuration.PwaUsername;
			}
		}
		public void SaveConfiguration()
		{
			// check for password
			if (string.IsNullOrEmpty(this.UserCredentials.Password))
			{
				// A blank password box is accepted only when the row already holds a non-null,
				// non-empty password; otherwise saving stops before any field is changed.
				if (this._Configuration.IsPwaPasswordNull() || string.IsNullOrEmpty(this._Configuration.PwaPassword))
				{
					throw new InvalidOperationException("Garvilix is configured to use specific credentials to connect to the Project Server, but no password was specified.");
				}
			}
			// save new values to config
			this._Configuration.PwaUrl = this.tbPwaUrl.Text.TrimEnd(new char[] { '/' });
			// The password is replaced only when a new one was typed; the username is saved
			// either way.
			if (!string.IsNullOrEmpty(this.UserCredentials.Password))
			{
				this._Configuration.PwaPassword = this.UserCredentials.Password;
			}
			this._Configuration.PwaUsername = this.UserCredentials.Username;
			// Each save clears the SSP address and sets the site GUID to the string form of
			// Guid.Empty.
			this._Configuration.SspUrl = string.Empty;
			this._Configuration.PwaSiteGuid = Guid.Empty.ToString();
			// Display the busy indicator
			try
			{
				DisplayBusyIndicator(true);
			}
			catch (Exception ex)
			{
				// The message lists the error text, the username and the untrimmed address, each
				// on its own line.
				var exceptionMessage = new StringBuilder();
				exceptionMessage.AppendFormat("The specified Project Web App url could not be validated. Error: {0}", ex.Message);
				exceptionMessage.AppendLine();
				exceptionMessage.AppendFormat("UserName: {0}", this.UserCredentials.Username);
				exceptionMessage.AppendLine();
				exceptionMessage.AppendFormat("PwaUrl: {0}", this.tbPwaUrl.Text);
				exceptionMessage.AppendLine();
				throw new InvalidOperationException(exceptionMessage.ToString());
			}
			finally
			{
				// Always remove the BusyIndicator
				DisplayBusyIndicator(false);
			}
		}
		#endregion
		#region Protected Methods
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}
		#endregion
		#region Private Methods
		/// <summary>
		/// Calls itself again through Invoke when needed, so BusyIndicator's visibility is changed
		/// only on its own UI thread.
		/// </summary>
		private void DisplayBusyIndicator(bool showIndicator)
		{
			if (this.InvokeRequired)
			{
				this.Invoke(new Action<bool>(this.DisplayBusyIndicator), showIndicator);
				return;
			}
			this.BusyIndicator.Visible = showIndicator;
		}

        #endregion

        #region InitializeComponent
        private void InitializeComponent()
        {
            this.lblPwaUrl = new System.Windows.Forms.Label();
            this.tbPwaUrl = new System.Windows.Forms.TextBox();
            this.BusyIndicator = new System.Windows.Forms.TableLayoutPanel();
            this.progressBar1 = new System.Windows.Forms.ProgressBar();
            this.label1 = new System.Windows.Forms.Label();
            this.UserCredentials = new UserCredentialControl(false);
            this.BusyIndicator.SuspendLayout();
            this.SuspendLayout();

            // lblPwaUrl
            this.lblPwaUrl.Location = new System.Drawing.Point(0, 19);
            this.lblPwaUrl.Name = "lblPwaUrl";
            this.lblPwaUrl.Size = new System.Drawing.Size(146, 13);
            this.lblPwaUrl.TabIndex = 6;
            this.lblPwaUrl.Text = "Project Web App Url:";

            // tbPwaUrl
            this.tbPwaUrl.Location = new System.Drawing.Point(152, 16);
            this.tbPwaUrl.Name = "tbPwaUrl";
            this.tbPwaUrl.Size = new System.Drawing.Size(232, 20);
            this.tbPwaUrl.TabIndex = 3;

            // BusyIndicator
            this.BusyIndicator.ColumnCount = 3;
            this.BusyIndicator.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50F));
            this.BusyIndicator.ColumnStyles.Add(new ColumnStyle());
            this.BusyIndicator.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50F));
            this.BusyIndicator.Controls.Add(this.progressBar1, 1, 1);
            this.BusyIndicator.Controls.Add(this.label1, 0, 0);
            this.BusyIndicator.Dock = DockStyle.Bottom;
            this.BusyIndicator.Location = new Point(0, 221);
            this.BusyIndicator.Name = "BusyIndicator";
            this.BusyIndicator.RowCount = 2;
            this.BusyIndicator.RowStyles.Add(new RowStyle());
            this.BusyIndicator.RowStyles.Add(new RowStyle());
            this.BusyIndicator.Size = new Size(487, 43);
            this.BusyIndicator.TabIndex = 9;
            this.BusyIndicator.Visible = false;

            // progressBar1
            this.progressBar1.Location = new Point(168, 16);
            this.progressBar1.Name = "progressBar1";
            this.progressBar1.Size = new Size(150, 15);
            this.progressBar1.Style = ProgressBarStyle.Marquee;
            this.progressBar1.TabIndex = 0;

            // label1
            this.BusyIndicator.SetColumnSpan(this.label1, 3);
            this.label1.Dock = DockStyle.Top;
            this.label1.Location = new Point(3, 0);
            this.label1.Name = "label1";
            this.label1.Size = new Size(481, 13);
            this.label1.TabIndex = 1;
            this.label1.Text = "Validating connection...";
            this.label1.TextAlign = ContentAlignment.TopCenter;

            // UserCredentials
            this.UserCredentials.Anchor = ((AnchorStyles.Top | AnchorStyles.Left) | AnchorStyles.Right);
            this.UserCredentials.BackColor = Color.White;
            this.UserCredentials.CredentialDialogDescription = "Please enter a username and password to access the Project Web App";
            this.UserCredentials.Location = new Point(0, 52);
            this.UserCredentials.Name = "UserCredentials";
            this.UserCredentials.RequestGenericCredential = false;
            this.UserCredentials.ServiceName = "Project Web App";
            this.UserCredentials.Size = new Size(487, 166);
            this.UserCredentials.TabIndex = 8;
            this.UserCredentials.UseIntegratedAuthentication = false;
            this.UserCredentials.Username = null;
            this.UserCredentials.ValidateGenericCredential = true;
            this.UserCredentials.Load += new EventHandler(UserCredentials_Load);

            // ProjectServeroDataConfiguration
            this.BackColor = Color.White;
            this.Controls.Add(this.BusyIndicator);
            this.Controls.Add(this.UserCredentials);
            this.Controls.Add(this.lblPwaUrl);
            this.Controls.Add(this.tbPwaUrl);
            this.Name = "ProjectServeroDataConfiguration";
            this.Size = new Size(487, 264);
            this.BusyIndicator.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();
        }
        #endregion

        private void UserCredentials_Load(object sender, EventArgs e)
		{
		} // UserCredentials_Load
	}
    // ProjectServeroDataConfiguration
}
