/*
 * Lets a user edit three settings of a ConfigData.ConfigRow: the PWA URL, the
 * ClaimsBasedAuthenticationEnabled flag and the task start/finish modification flag.
 * LoadConfiguration must run before SaveConfiguration, because it stores the row that
 * SaveConfiguration writes back to; saving first would dereference a null row. The URL box can be
 * edited only while the server check box is ticked, which is set on load and kept in step by the
 * CheckedChanged handler.
 */
using System;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration {
    public sealed partial class ProjectAddInConfiguration : UserControl, IConfigurationDialog {
        private ConfigData.ConfigRow _Configuration;

        public ProjectAddInConfiguration() {
            InitializeComponent();
        }

        /// <summary>
        /// Rejects a null row before touching any state, then keeps the row for SaveConfiguration
        /// and copies its values into the controls.
        /// </summary>
        public void LoadConfiguration(ConfigData.ConfigRow configuration) {
            if (configuration is null) {
                throw new ArgumentNullException(nameof(configuration));
            }
            _Configuration = configuration;

            tbPwaUrl.Text = _Configuration.PwaUrl;
            // The URL box's enabled state follows the same flag as the check box, so the two start
            // in agreement.
            tbPwaUrl.Enabled = _Configuration.ClaimsBasedAuthenticationEnabled;
            PrCProjectOnlineServerCheckBox.Checked = _Configuration.ClaimsBasedAuthenticationEnabled;
            PrCAllowESCTaskStartFinishChanges.Checked = _Configuration.PrCESCTaskStartFinishModificationEnabled;
        }

        public void SaveConfiguration() {
            // Trailing slashes are stripped, so a value ending in "/pwa//" is stored ending in
            // "/pwa". The text is saved even while the box is disabled.
            _Configuration.PwaUrl = tbPwaUrl.Text.TrimEnd('/');
            _Configuration.ClaimsBasedAuthenticationEnabled = PrCProjectOnlineServerCheckBox.Checked;
            _Configuration.PrCESCTaskStartFinishModificationEnabled = PrCAllowESCTaskStartFinishChanges.Checked;
            //no more SSP
            _Configuration.SspUrl = string.Empty;
            _Configuration.PwaSiteGuid = Guid.Empty.ToString();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (disposing && components != null) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// When called off the UI thread, Invoke re-enters this method on the UI thread and blocks
        /// until it finishes; only the UI thread sets Visible.
        /// </summary>
        private void DisplayBusyIndicator(bool showIndicator) {
            if (this.InvokeRequired) {
                Invoke(new Action<bool>(DisplayBusyIndicator), showIndicator);
                return;
            }

            this.BusyIndicator.Visible = showIndicator;
        }

        private const string SiteDataWebServicePath = "/_vti_bin/sitedata.asmx";

        private void PrCProjectOnlineServerCheckBox_CheckedChanged(object sender, EventArgs e) {
            tbPwaUrl.Enabled = PrCProjectOnlineServerCheckBox.Checked;
        }
    }
}
