/*
 * A WinForms user control that edits the Project Web App URL and credentials in a
 * ConfigData.ConfigRow, together with CertificateStatus, which pairs SSL policy errors with the
 * X509 chain built for a certificate. LoadConfiguration keeps the row and chooses integrated or
 * specific credentials from what is stored. SaveConfiguration checks the credential input and then
 * writes the URL, the credentials and the reset fields back into that row, so it must be called
 * after LoadConfiguration. A bottom panel with a marquee bar is shown and then hidden at the end
 * of each save, marshalled onto the UI thread when needed.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using System.Web.Services.Protocols;
using InfiniTec.Security;
using System.Net.Security;
using System.Security.Cryptography.X509Certificates;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// Represents the status of an X509 certificate used to encrypt a connection.
    /// Hosts a reference to the X509Chain built for the X509 certificate.
    /// </summary>
    internal sealed class CertificateStatus
    {

        /// <summary>
        /// Combined SslPolicyErrors flags; SslPolicyErrors.None means that no policy error was
        /// recorded.
        /// </summary>
        public SslPolicyErrors SslPolicyErrors
        {
            get; set;
        }

        /// <summary>
        /// The chain built for the certificate; its ChainStatus entries give the per-element
        /// reasons behind chain errors.
        /// </summary>
        public X509Chain Chain
        {
            get; set;
        }

        /// <summary>
        /// Stores both values exactly as given, including a null chain.
        /// </summary>
        public CertificateStatus(SslPolicyErrors sslPolicyErrors, X509Chain chain)
        {
            this.SslPolicyErrors = sslPolicyErrors;
            this.Chain = chain;
        }
    }

    /// <summary>
    /// Summary description for ProjectServer2010Configuration.
    /// </summary>
    public sealed class ProjectServer2010Configuration : System.Windows.Forms.UserControl, IConfigurationDialog
    {
        private const string SiteDataWebServicePath = "/_vti_bin/sitedata.asmx";

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private readonly System.ComponentModel.Container components = null;
        /// <summary>
        /// Bottom-docked "Validating connection..." panel, hidden until DisplayBusyIndicator shows
        /// it.
        /// </summary>
        private TableLayoutPanel BusyIndicator;
        private UserCredentialControl UserCredentials;
        /// <summary>
        /// Null until LoadConfiguration runs; SaveConfiguration edits this same row object.
        /// </summary>
        private ConfigData.ConfigRow _Configuration;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label lblPwaUrl;
        private System.Windows.Forms.ProgressBar progressBar1;
        private System.Windows.Forms.TextBox tbPwaUrl;

        public ProjectServer2010Configuration()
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
            this.UserCredentials = new Garvilix.Server.Configuration.UserCredentialControl(true);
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
            this.UserCredentials.UseIntegratedAuthentication = true;
            this.UserCredentials.Username = null;
            this.UserCredentials.ValidateGenericCredential = true;
            this.UserCredentials.Load += new System.EventHandler(this.UserCredentials_Load);
            // 
            // ProjectServer2010Configuration
            // 
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.BusyIndicator);
            this.Controls.Add(this.UserCredentials);
            this.Controls.Add(this.lblPwaUrl);
            this.Controls.Add(this.tbPwaUrl);
            this.Name = "ProjectServer2010Configuration";
            this.Size = new System.Drawing.Size(487, 264);
            this.BusyIndicator.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();
        }
        #endregion

        public void LoadConfiguration(ConfigData.ConfigRow configuration)
        {
            if ((configuration == null))
                throw new ArgumentNullException("configuration");
            // The row is kept by reference, so SaveConfiguration changes the caller's row in
            // place.
            _Configuration = configuration;

            this.tbPwaUrl.Text = _Configuration.PwaUrl;

            // always default to integrated authentication unless 
            // creds have been saved in the config
            if ((configuration.IsPwaPasswordNull() || string.IsNullOrEmpty(configuration.PwaUsername))) {
                // The username shown in the credential control is left as it was on this branch.
                this.UserCredentials.UseIntegratedAuthentication = true;
            }
            else {
                // Specific credentials need both a non-null stored password and a non-empty
                // username. Example: a username with an empty-string password counts as non-null
                // and lands here, while an empty username always selects integrated
                // authentication.
                this.UserCredentials.UseIntegratedAuthentication = false;
                this.UserCredentials.Username = this._Configuration.PwaUsername;
            }
        }

        /// <summary>
        /// Before LoadConfiguration, _Configuration is null and the first access to the row throws.
        /// </summary>
        public void SaveConfiguration()
        {
            // This runs before any write, so a rejected save leaves the row untouched: specific
            // credentials plus an empty password box throw unless a non-empty password is already
            // stored.
            if (!this.UserCredentials.UseIntegratedAuthentication && string.IsNullOrEmpty(this.UserCredentials.Password)) {
                // if there are no credentials currently saved in the configuration
                // notify the user to supply credentials
                if ((this._Configuration.IsPwaPasswordNull() || string.IsNullOrEmpty(this._Configuration.PwaPassword))) {
                    throw new InvalidOperationException("Garvilix is configured to use specific credentials to connect to the Project Server, but no password was specified.");
                }
            }

            // Only trailing slashes are stripped, for example "site//" becomes "site".
            this._Configuration.PwaUrl = this.tbPwaUrl.Text.TrimEnd(new char[] { '/' });

            if ((this.UserCredentials.UseIntegratedAuthentication)) {
                // Empty strings are stored, not nulls, so IsPwaPasswordNull is false afterwards
                // and a later load falls back to integrated authentication because the username is
                // empty.
                this._Configuration.PwaUsername = string.Empty;
                this._Configuration.PwaPassword = string.Empty;
            }
            else {
                // With specific credentials and an empty password field, this is reached only when
                // a password is already stored. The stored password is then kept and the username
                // is saved.
                if (!string.IsNullOrEmpty(this.UserCredentials.Password)) {
                    this._Configuration.PwaPassword = this.UserCredentials.Password;
                }
                this._Configuration.PwaUsername = this.UserCredentials.Username;
            }
            // Reset on every save, whatever the credential mode; PwaSiteGuid receives the string
            // form of Guid.Empty.
            _Configuration.SspUrl = string.Empty;
            _Configuration.PwaSiteGuid = Guid.Empty.ToString();
            // The row is already updated here; an exception below does not roll those writes back.
            try {
                DisplayBusyIndicator(true);
            }
            catch (Exception ex) {
                // The wrapped message includes the original error text, the username and the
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
                // Runs on both success and failure, so the panel never stays visible after the
                // save ends.
                DisplayBusyIndicator(false);
            }

        }

        /// <summary>
        /// Off the UI thread, this calls itself again there through a synchronous Invoke and
        /// returns, so only the UI thread sets Visible.
        /// </summary>
        private void DisplayBusyIndicator(bool showIndicator)
        {
            if (this.InvokeRequired) {
                this.Invoke(new Action<bool>(DisplayBusyIndicator), showIndicator);
                return;
            }
            this.BusyIndicator.Visible = showIndicator;
        }

        /// <summary>
        /// Empty handler wired to the credential control's Load event.
        /// </summary>
        private void UserCredentials_Load(object sender, System.EventArgs e) { }

    }
}
