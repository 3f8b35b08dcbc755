/*
 * Shows one list row telling whether the sync service runs, and rebuilds it whenever the page is
 * loaded or Refresh is clicked. FindServiceProcess walks every running process and checks two
 * things in turn: the process name, then whether the program file appears among the arguments in
 * the process's Linux /proc command line. The first match gives the process id, no match gives 0,
 * and processes that end or can't be read are skipped. LoadConfiguration does not use the
 * configuration row it is given.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// The start page: whether the sync service (Garvilix.Server.Service.exe) runs on this
    /// machine. The service is found among the running processes by its program file, also when
    /// Mono runs it. The page edits nothing.
    /// </summary>
    public sealed class ServicesStatus : UserControl, IConfigurationDialog
    {
        #region Constants

        private const string ServiceProgramFileName = "Garvilix.Server.Service.exe";

        #endregion

        #region Construction

        public ServicesStatus()
        {
            InitializeComponent();
        }

        #endregion

        #region Public Methods

        public void LoadConfiguration(ConfigData.ConfigRow configuration)
        {
            RefreshStatus();
        }

        public void SaveConfiguration()
        {
        }

        #endregion

        #region Operations

        private void RefreshStatus()
        {
            // A result of 0 from FindServiceProcess selects the "Not running" text.
            int processId = FindServiceProcess();
            var item = new ListViewItem(new[]
            {
                "Garvilix Server sync service (" + ServiceProgramFileName + ")",
                processId == 0 ? "Not running" : "Running (process " + processId + ")"
            });

            // BeginUpdate and EndUpdate make the clear and add redraw the list once, and the list
            // always ends with exactly one row.
            lvServices.BeginUpdate();
            lvServices.Items.Clear();
            lvServices.Items.Add(item);
            lvServices.EndUpdate();
        }

        /// <summary>
        /// The id of the first process running the service program, or 0 when none does.
        /// </summary>
        private static int FindServiceProcess()
        {
            // ProcessName has no extension, so it is compared with "Garvilix.Server.Service"
            // rather than the full file name.
            string programName = Path.GetFileNameWithoutExtension(ServiceProgramFileName);
            foreach (Process process in Process.GetProcesses())
            {
                // The using block disposes each Process after its check, including when the method
                // returns early from inside it.
                using (process)
                {
                    try
                    {
                        if (string.Equals(process.ProcessName, programName, StringComparison.OrdinalIgnoreCase))
                        {
                            return process.Id;
                        }

                        // Under Mono the process is "mono" and the program is one of its arguments.
                        string commandLineFile = "/proc/" + process.Id + "/cmdline";
                        if (File.Exists(commandLineFile))
                        {
                            // The cmdline file separates arguments with NUL characters, and
                            // GetFileName drops the directory, so
                            // "/opt/g/Garvilix.Server.Service.exe" matches. Where /proc does not
                            // exist, only the name check applies.
                            foreach (string argument in File.ReadAllText(commandLineFile).Split('\0'))
                            {
                                if (string.Equals(Path.GetFileName(argument), ServiceProgramFileName, StringComparison.OrdinalIgnoreCase))
                                {
                                    return process.Id;
                                }
                            }
                        }
                    }
                    catch (Exception)
                    {
                        // The process ended meanwhile or can't be read.
                    }
                }
            }
            // Reached only when no process matched either check.
            return 0;
        }

        #endregion

        #region Event Handlers

        private void RefreshButton_Click(object sender, EventArgs e)
        {
            RefreshStatus();
        }

        #endregion

        #region user interface

        private void InitializeComponent()
        {
            this.lvServices = new ListView();
            this.columnService = new ColumnHeader();
            this.columnStatus = new ColumnHeader();
            this.RefreshButton = new Button();
            this.SuspendLayout();
            // 
            // lvServices
            // 
            this.lvServices.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.lvServices.Columns.AddRange(new[] { this.columnService, this.columnStatus });
            this.lvServices.FullRowSelect = true;
            this.lvServices.HeaderStyle = ColumnHeaderStyle.Nonclickable;
            this.lvServices.Location = new Point(0, 0);
            this.lvServices.Name = "lvServices";
            this.lvServices.Size = new Size(487, 200);
            this.lvServices.TabIndex = 0;
            this.lvServices.View = View.Details;
            // 
            // columnService
            // 
            this.columnService.Text = "Service";
            this.columnService.Width = 330;
            // 
            // columnStatus
            // 
            this.columnStatus.Text = "Status";
            this.columnStatus.Width = 150;
            // 
            // RefreshButton
            // 
            this.RefreshButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.RefreshButton.Location = new Point(412, 206);
            this.RefreshButton.Name = "RefreshButton";
            this.RefreshButton.Size = new Size(75, 23);
            this.RefreshButton.TabIndex = 1;
            this.RefreshButton.Text = "Refresh";
            this.RefreshButton.Click += new EventHandler(this.RefreshButton_Click);
            // 
            // ServicesStatus
            // 
            this.BackColor = Color.White;
            this.Controls.Add(this.lvServices);
            this.Controls.Add(this.RefreshButton);
            this.Name = "ServicesStatus";
            this.Size = new Size(487, 229);
            this.ResumeLayout(false);
        }

        #endregion

        #region Data

        private ListView lvServices;
        private ColumnHeader columnService;
        private ColumnHeader columnStatus;
        private Button RefreshButton;

        #endregion
    }
}
