/*
 * A WinForms user control that edits the Project Web App URL and credentials stored in a
 * ConfigData.ConfigRow. LoadConfiguration keeps a reference to the row, copies its URL and
 * username into the text box and the credential control, and selects specific credentials.
 * SaveConfiguration checks the credential input and then writes the edited values back into that
 * same row, so it must be called after LoadConfiguration. A hidden bottom panel with a marquee bar
 * is shown and then hidden at the end of each save.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// Summary description for ProjectOnlineoDataConfiguration.
    /// </summary>
    public sealed class ProjectOnlineoDataConfiguration : System.Windows.Forms.UserControl, IConfigurationDialog
    {
        private const string SiteDataWebServicePath = "/_vti_bin/sitedata.asmx";

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private readonly System.ComponentModel.Container components = null;
        /// <summary>
        /// Bottom-docked panel holding the "Validating connection..." label and the marquee bar; it
        /// starts hidden and only DisplayBusyIndicator changes its visibility.
        /// </summary>
        private TableLayoutPanel BusyIndicator;
        /// <summary>
        /// Source of the integrated-authentication flag, the username and the password that
        /// SaveConfiguration reads.
        /// </summary>
        private UserCredentialControl UserCredentials;
        /// <summary>
        /// Null until LoadConfiguration runs; SaveConfiguration writes into this same row object.
        /// </summary>
        private ConfigData.ConfigRow _Configuration;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label lblPwaUrl;
        private System.Windows.Forms.ProgressBar progressBar1;
        private System.Windows.Forms.TextBox tbPwaUrl;

        public ProjectOnlineoDataConfiguration()
        {
            // This call is required by the Windows.Forms Designer.
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent() {
            this.lblPwaUrl = new System.Windows.Forms.Label();
            this.tbPwaUrl = new System.Windows.Forms.TextBox();
            this.BusyIndicator = new System.Windows.Forms.TableLayoutPanel();
            this.progressBar1 = new System.Windows.Forms.ProgressBar();
            this.label1 = new System.Windows.Forms.Label();
            this.UserCredentials = new Garvilix.Server.Configuration.UserCredentialControl(false);
            this.BusyIndicator.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblPwaUrl
            // 
            this.lblPwaUrl.Location = new System.Drawing.Point(0, 19);
            this.lblPwaUrl.Name = "lblPwaUrl";
            this.lblPwaUrl.Size = new System.Drawing.Size(146, 13);
            this.lblPwaUrl.TabIndex = 6;
            this.lblPwaUrl.Text = "Project Web App Url:";
            // 
            // tbPwaUrl
            // 
            this.tbPwaUrl.Location = new System.Drawing.Point(152, 16);
            this.tbPwaUrl.Name = "tbPwaUrl";
            this.tbPwaUrl.Size = new System.Drawing.Size(232, 20);
            this.tbPwaUrl.TabIndex = 3;
            // 
            // BusyIndicator
            // 
            this.BusyIndicator.ColumnCount = 3;
            this.BusyIndicator.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.BusyIndicator.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.BusyIndicator.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.BusyIndicator.Controls.Add(this.progressBar1, 1, 1);
            this.BusyIndicator.Controls.Add(this.label1, 0, 0);
            this.BusyIndicator.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BusyIndicator.Location = new System.Drawing.Point(0, 221);
            this.BusyIndicator.Name = "BusyIndicator";
            this.BusyIndicator.RowCount = 2;
            this.BusyIndicator.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.BusyIndicator.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.BusyIndicator.Size = new System.Drawing.Size(487, 43);
            this.BusyIndicator.TabIndex = 9;
            this.BusyIndicator.Visible = false;
            // 
            // progressBar1
            // 
            this.progressBar1.Location = new System.Drawing.Point(168, 16);
            this.progressBar1.Name = "progressBar1";
            this.progressBar1.Size = new System.Drawing.Size(150, 15);
            this.progressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee;
            this.progressBar1.TabIndex = 0;
            // 
            // label1
            // 
            this.BusyIndicator.SetColumnSpan(this.label1, 3);
            this.label1.Dock = System.Windows.Forms.DockStyle.Top;
            this.label1.Location = new System.Drawing.Point(3, 0);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(481, 13);
            this.label1.TabIndex = 1;
            this.label1.Text = "Validating connection...";
            this.label1.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // UserCredentials
            // 
            this.UserCredentials.Anchor = ((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right);
            this.UserCredentials.BackColor = System.Drawing.Color.White;
            this.UserCredentials.CredentialDialogDescription = "Please enter a username and password to access the Project Web App";
            this.UserCredentials.Location = new System.Drawing.Point(0, 52);
            this.UserCredentials.Name = "UserCredentials";
            this.UserCredentials.RequestGenericCredential = false;
            this.UserCredentials.ServiceName = "Project Web App";
            this.UserCredentials.Size = new System.Drawing.Size(487, 166);
            this.UserCredentials.TabIndex = 8;
            this.UserCredentials.UseIntegratedAuthentication = false;
            this.UserCredentials.Username = null;
            this.UserCredentials.ValidateGenericCredential = true;
            this.UserCredentials.Load += new System.EventHandler(this.UserCredentials_Load);
            // 
            // ProjectOnlineoDataConfiguration
            // 
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.BusyIndicator);
            this.Controls.Add(this.UserCredentials);
            this.Controls.Add(this.lblPwaUrl);
            this.Controls.Add(this.tbPwaUrl);
            this.Name = "ProjectOnlineoDataConfiguration";
            this.Size = new System.Drawing.Size(487, 264);
            this.BusyIndicator.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        /// <summary>
        /// No password is passed to the credential control, so the password is only replaced on
        /// save if the user types a new one.
        /// </summary>
        public void LoadConfiguration(ConfigData.ConfigRow configuration)
        {
            if ((configuration == null))
                throw new ArgumentNullException("configuration");
            // The row is kept by reference, so later saves change the caller's row in place; a
            // null argument throws before anything is stored.
            _Configuration = configuration;
            tbPwaUrl.Text = _Configuration.PwaUrl;
            UserCredentials.UseIntegratedAuthentication = false;
            UserCredentials.Username = _Configuration.PwaUsername;
        }

        /// <summary>
        /// Calling this before LoadConfiguration leaves _Configuration null, and the first access
        /// to the row throws.
        /// </summary>
        public void SaveConfiguration()
        {
            // This check runs before any field is written, so a rejected save leaves the row
            // unchanged. Example: specific credentials, an empty password box and a stored
            // password that is null or empty give an InvalidOperationException.
            if (!UserCredentials.UseIntegratedAuthentication && string.IsNullOrEmpty(UserCredentials.Password)) {
                // if there are no credentials currently saved in the configuration
                // notify the user to supply credentials
                if ((_Configuration.IsPwaPasswordNull() || string.IsNullOrEmpty(_Configuration.PwaPassword))) {
                    throw new InvalidOperationException("Garvilix is configured to use specific credentials to connect to the Project Server, but no password was specified.");
                }
            }
            // Only trailing slashes are removed, for example "site//" becomes "site"; everything
            // else is stored as typed.
            _Configuration.PwaUrl = tbPwaUrl.Text.TrimEnd(new char[] { '/' });
            if ((UserCredentials.UseIntegratedAuthentication)) {
                // Empty strings rather than nulls are stored, so IsPwaPasswordNull reports false
                // afterwards.
                _Configuration.PwaUsername = string.Empty;
                _Configuration.PwaPassword = string.Empty;
            }
            else {
                // An empty password field keeps the stored password; the username is saved
                // either way.
                if (!string.IsNullOrEmpty(UserCredentials.Password)) {
                    _Configuration.PwaPassword = UserCredentials.Password;
                }
                _Configuration.PwaUsername = UserCredentials.Username;
            }
            // Both fields are reset on every save, whatever the credential mode; PwaSiteGuid
            // receives the string form of Guid.Empty.
            _Configuration.SspUrl = string.Empty;
            _Configuration.PwaSiteGuid = Guid.Empty.ToString();
            // The row has already been updated here, so an exception below does not undo the
            // writes above.
            try {
                DisplayBusyIndicator(true);
            }
            catch (Exception ex) {
                // The rethrown message carries the original error text, the username and the
                // untrimmed text box URL.
                StringBuilder message = new StringBuilder();
                message.AppendFormat("The specified Project Web App url could not be validated. Error: {0}", ex.Message);
                message.AppendLine();
                message.AppendFormat("UserName: {0}", UserCredentials.Username);
                message.AppendLine();
                message.AppendFormat("PwaUrl: {0}", tbPwaUrl.Text);
                message.AppendLine();
                throw new InvalidOperationException(message.ToString());
            }
            finally {
                // Runs after success and after failure, so the panel is hidden again before
                // SaveConfiguration returns or throws.
                DisplayBusyIndicator(false);
            }

        }

        /// <summary>
        /// When called from another thread, this re-enters itself on the UI thread through a
        /// synchronous Invoke; the return keeps the calling thread from touching the control.
        /// </summary>
        private void DisplayBusyIndicator(bool showIndicator)
        {
            if (InvokeRequired) {
                Invoke(new Action<bool>(DisplayBusyIndicator), showIndicator);
                return;
            }
            BusyIndicator.Visible = showIndicator;
        }

        /// <summary>
        /// Empty handler attached to the credential control's Load event in InitializeComponent.
        /// </summary>
        private void UserCredentials_Load(object sender, System.EventArgs e) { }

    }
}
