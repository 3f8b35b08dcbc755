/*
 * Edits the PWA URL and the account used to reach it for a ConfigData.ConfigRow through the
 * embedded UserCredentials control. LoadConfiguration stores the row, fills the URL box and
 * username, and switches the credential control to explicit credentials. SaveConfiguration then
 * checks that a password exists, writes URL and credentials back to the stored row and clears the
 * SSP fields. Save must follow Load, since it works on the row Load kept. A failure while the busy
 * indicator is showing surfaces as an InvalidOperationException naming the URL and username.
 */
using System;
using System.Text;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration {
    public sealed partial class ProjectOnlineConfiguration : UserControl, IConfigurationDialog {
        private ConfigData.ConfigRow _Configuration;

        public ProjectOnlineConfiguration() {
            InitializeComponent();
        }

        private void UserCredentials_Load(object sender, EventArgs e) {

        }

        public void LoadConfiguration(ConfigData.ConfigRow configuration) {
            if (configuration is null) {
                throw new ArgumentNullException(nameof(configuration));
            }
            _Configuration = configuration;

            this.tbPwaUrl.Text = _Configuration.PwaUrl;

            // Integrated authentication is switched off on every load, so SaveConfiguration takes
            // the explicit-credential path unless UseIntegratedAuthentication is changed
            // afterwards. The password is not loaded, so the password box starts empty.
            this.UserCredentials.UseIntegratedAuthentication = false;
            this.UserCredentials.Username = _Configuration.PwaUsername;
        }

        /// <summary>
        /// The password check runs before any field is written, so a rejected save leaves the row
        /// unchanged.
        /// </summary>
        public void SaveConfiguration() {

            // validate credentials
            if (!this.UserCredentials.UseIntegratedAuthentication && string.IsNullOrEmpty(this.UserCredentials.Password)) {
                //no new password was entered, check if there was an old one available
                if (_Configuration.IsPwaPasswordNull() || string.IsNullOrEmpty(_Configuration.PwaPassword)) {
                    // Reached only with explicit credentials, an empty password box and no stored
                    // password. An empty box with a stored password passes and keeps the stored
                    // one.
                    throw new InvalidOperationException("Garvilix is configured to use specific credentials to connect to the Project Server, but no password was specified.");
                }
            }

            // Trailing slashes are stripped, so a value ending in "/pwa/" is stored ending in
            // "/pwa".
            _Configuration.PwaUrl = this.tbPwaUrl.Text.TrimEnd('/');

            // Integrated mode blanks both stored credentials, so no earlier username or password
            // remains in the row.
            if (this.UserCredentials.UseIntegratedAuthentication) {
                _Configuration.PwaUsername = string.Empty;
                _Configuration.PwaPassword = string.Empty;
            }
            else {
                // An empty password box means keep the stored password; only a non-empty entry
                // replaces it.
                if (!string.IsNullOrEmpty(this.UserCredentials.Password)) {
                    _Configuration.PwaPassword = this.UserCredentials.Password;
                }
                _Configuration.PwaUsername = this.UserCredentials.Username;
            }

            //no more SSP
            _Configuration.SspUrl = string.Empty;
            _Configuration.PwaSiteGuid = Guid.Empty.ToString();

            // Any exception raised here is rethrown with the entered URL and username, but not the
            // password. The finally hides the busy indicator on both paths.
            try {
                this.DisplayBusyIndicator(true);

            }
            catch (Exception ex) {
                StringBuilder errorMessage = new StringBuilder();
                errorMessage.AppendFormat("The specified Project Web App url could not be validated. Error: {0}", ex.Message);
                errorMessage.AppendLine();
                errorMessage.AppendFormat("UserName: {0}", this.UserCredentials.Username);
                errorMessage.AppendLine();
                errorMessage.AppendFormat("PwaUrl: {0}", this.tbPwaUrl.Text);
                errorMessage.AppendLine();
                throw new InvalidOperationException(errorMessage.ToString());
            }
            finally {
                this.DisplayBusyIndicator(false);
            }
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Off the UI thread, Invoke re-enters this method on the UI thread and waits for it, so
        /// Visible is only set there.
        /// </summary>
        private void DisplayBusyIndicator(bool showIndicator) {
            if (this.InvokeRequired) {
                this.Invoke(new Action<bool>(this.DisplayBusyIndicator), showIndicator);
                return;
            }

            this.BusyIndicator.Visible = showIndicator;
        }

        private const string SiteDataWebServicePath = "/_vti_bin/sitedata.asmx";
    }
}
