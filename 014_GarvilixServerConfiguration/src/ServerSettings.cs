/*
 * Edits four server values of the configuration row: the database connection string, the sync
 * interval in seconds, the log level and the diagnostic logging switch. LoadConfiguration fills
 * the controls and keeps the row, and SaveConfiguration writes the controls back into it. A null
 * value loads as the smallest interval, Error, or off.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// The general server settings: the connection string of the Garvilix Server database, the
    /// sync interval, the log level and diagnostic logging. The configuration check that runs
    /// after saving reports values the server can't run with.
    /// </summary>
    public sealed class ServerSettings : UserControl, IConfigurationDialog
    {
        #region Construction

        public ServerSettings()
        {
            InitializeComponent();
            // Each level once, in the order of its value (Notice is another name of Information).
            cmbLogLevel.Items.AddRange(Enum.GetValues(typeof(LogEntryType)).Cast<LogEntryType>().Distinct().OrderBy(level => (int)level).Cast<object>().ToArray());
        }

        #endregion

        #region Public Methods

        public void LoadConfiguration(ConfigData.ConfigRow configuration)
        {
            _Configuration = configuration ?? throw new ArgumentNullException(nameof(configuration));

            tbConnectionString.Text = configuration.IsConnectionStringGarvilixServerDBNull() ? string.Empty : configuration.ConnectionStringGarvilixServerDB;
            // NumericUpDown rejects values outside its range, so the stored value is clamped: 0
            // loads as 1 and 100000 as 86400.
            nudInterval.Value = configuration.IsGarvilixIntervallSecNull() ? nudInterval.Minimum : Math.Max(nudInterval.Minimum, Math.Min(nudInterval.Maximum, configuration.GarvilixIntervallSec));
            // The int in the row is cast to the enum so it matches the items, which are
            // LogEntryType values.
            cmbLogLevel.SelectedItem = configuration.IsLogLevelNull() ? LogEntryType.Error : (LogEntryType)configuration.LogLevel;
            chkDiagnosticLogging.Checked = !configuration.IsDiagnosticLoggingEnabledNull() && configuration.DiagnosticLoggingEnabled;
        }

        public void SaveConfiguration()
        {
            _Configuration.ConnectionStringGarvilixServerDB = tbConnectionString.Text.Trim();
            _Configuration.GarvilixIntervallSec = (long)nudInterval.Value;
            // With no level selected, the row keeps its stored level.
            if (cmbLogLevel.SelectedItem != null)
            {
                _Configuration.LogLevel = (int)(LogEntryType)cmbLogLevel.SelectedItem;
            }
            _Configuration.DiagnosticLoggingEnabled = chkDiagnosticLogging.Checked;
        }

        #endregion

        #region user interface

        /// <summary>
        /// The interval allows 1 to 86400 seconds, which is 24 hours.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblConnectionString = new Label();
            this.tbConnectionString = new TextBox();
            this.lblInterval = new Label();
            this.nudInterval = new NumericUpDown();
            this.lblIntervalUnit = new Label();
            this.lblLogLevel = new Label();
            this.cmbLogLevel = new ComboBox();
            this.chkDiagnosticLogging = new CheckBox();
            ((System.ComponentModel.ISupportInitialize)this.nudInterval).BeginInit();
            this.SuspendLayout();
            // 
            // lblConnectionString
            // 
            this.lblConnectionString.Location = new Point(0, 19);
            this.lblConnectionString.Name = "lblConnectionString";
            this.lblConnectionString.AutoSize = true;
            this.lblConnectionString.Text = "Database connection:";
            // 
            // tbConnectionString
            // 
            this.tbConnectionString.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.tbConnectionString.Location = new Point(152, 16);
            this.tbConnectionString.Name = "tbConnectionString";
            this.tbConnectionString.Size = new Size(335, 20);
            this.tbConnectionString.TabIndex = 0;
            // 
            // lblInterval
            // 
            this.lblInterval.Location = new Point(0, 47);
            this.lblInterval.Name = "lblInterval";
            this.lblInterval.AutoSize = true;
            this.lblInterval.Text = "Sync interval:";
            // 
            // nudInterval
            // 
            this.nudInterval.Location = new Point(152, 44);
            this.nudInterval.Maximum = new decimal(new int[] { 86400, 0, 0, 0 });
            this.nudInterval.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.nudInterval.Name = "nudInterval";
            this.nudInterval.Size = new Size(80, 20);
            this.nudInterval.TabIndex = 1;
            this.nudInterval.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // lblIntervalUnit
            // 
            this.lblIntervalUnit.Location = new Point(238, 47);
            this.lblIntervalUnit.Name = "lblIntervalUnit";
            this.lblIntervalUnit.AutoSize = true;
            this.lblIntervalUnit.Text = "seconds";
            // 
            // lblLogLevel
            // 
            this.lblLogLevel.Location = new Point(0, 75);
            this.lblLogLevel.Name = "lblLogLevel";
            this.lblLogLevel.AutoSize = true;
            this.lblLogLevel.Text = "Log level:";
            // 
            // cmbLogLevel
            // 
            this.cmbLogLevel.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbLogLevel.Location = new Point(152, 72);
            this.cmbLogLevel.Name = "cmbLogLevel";
            this.cmbLogLevel.Size = new Size(166, 21);
            this.cmbLogLevel.TabIndex = 2;
            // 
            // chkDiagnosticLogging
            // 
            this.chkDiagnosticLogging.Location = new Point(152, 100);
            this.chkDiagnosticLogging.Name = "chkDiagnosticLogging";
            this.chkDiagnosticLogging.Size = new Size(335, 20);
            this.chkDiagnosticLogging.TabIndex = 3;
            this.chkDiagnosticLogging.Text = "Write diagnostic log files";
            // 
            // ServerSettings
            // 
            this.BackColor = Color.White;
            this.Controls.Add(this.lblConnectionString);
            this.Controls.Add(this.tbConnectionString);
            this.Controls.Add(this.lblInterval);
            this.Controls.Add(this.nudInterval);
            this.Controls.Add(this.lblIntervalUnit);
            this.Controls.Add(this.lblLogLevel);
            this.Controls.Add(this.cmbLogLevel);
            this.Controls.Add(this.chkDiagnosticLogging);
            this.Name = "ServerSettings";
            this.Size = new Size(487, 264);
            ((System.ComponentModel.ISupportInitialize)this.nudInterval).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        #region Data

        /// <summary>
        /// Set by LoadConfiguration; SaveConfiguration writes into this row and needs
        /// LoadConfiguration to have run.
        /// </summary>
        private ConfigData.ConfigRow _Configuration;
        private Label lblConnectionString;
        private TextBox tbConnectionString;
        private Label lblInterval;
        private NumericUpDown nudInterval;
        private Label lblIntervalUnit;
        private Label lblLogLevel;
        private ComboBox cmbLogLevel;
        private CheckBox chkDiagnosticLogging;

        #endregion
    }
}
