/*
 * Lists the server's log files and shows one at a time. LoadConfiguration derives the LOG folder
 * from AppPath and calls RefreshFiles, which fills the list newest first and selects the top
 * entry. That selection raises lbFiles_SelectedIndexChanged, which reads the file into the text
 * box. The Refresh button repeats the listing.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// Shows the log files the server writes: the *.LOG files in the LOG folder beside the
    /// application folder (AppPath), newest first, and the text of the selected one. The page
    /// edits nothing.
    /// </summary>
    public sealed class LogsView : UserControl, IConfigurationDialog
    {
        #region Constants

        private const string LogFolderName = "LOG";

        #endregion

        #region Construction

        public LogsView()
        {
            InitializeComponent();
        }

        #endregion

        #region Public Methods

        public void LoadConfiguration(ConfigData.ConfigRow configuration)
        {
            if (configuration == null)
            {
                throw new ArgumentNullException(nameof(configuration));
            }

            // AppPath may end with a separator, which would make the folder its own parent.
            DirectoryInfo appFolder = new DirectoryInfo(configuration.AppPath.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar));
            // Example: AppPath "C:\Garvilix\Server\" becomes "C:\Garvilix\Server", whose parent
            // gives "C:\Garvilix\LOG". A folder without a parent is used itself.
            _LogFolder = Path.Combine((appFolder.Parent ?? appFolder).FullName, LogFolderName);
            RefreshFiles();
        }

        /// <summary>
        /// Present for IConfigurationDialog; the page has no edits to write.
        /// </summary>
        public void SaveConfiguration()
        {
        }

        #endregion

        #region Operations

        private void RefreshFiles()
        {
            lbFiles.BeginUpdate();
            lbFiles.Items.Clear();
            // A missing folder gives an empty list and a count of 0 in the label, not an error.
            if (Directory.Exists(_LogFolder))
            {
                foreach (FileInfo file in new DirectoryInfo(_LogFolder).GetFiles("*.LOG").OrderByDescending(f => f.LastWriteTime))
                {
                    lbFiles.Items.Add(new LogFile(file));
                }
            }
            lbFiles.EndUpdate();

            lblFolder.Text = lbFiles.Items.Count + " log files in " + _LogFolder;
            tbContent.Clear();
            if (lbFiles.Items.Count > 0)
            {
                // The list was just cleared, so this changes the selection and loads the newest
                // file through the selection handler.
                lbFiles.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// The server may be writing the file, so it is opened for shared reading.
        /// </summary>
        private static string ReadLog(string fileName)
        {
            using (var stream = new FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite | FileShare.Delete))
            using (var reader = new StreamReader(stream))
            {
                // CRLF is first folded to LF so it is not doubled, then every LF becomes
                // Environment.NewLine: "a\r\nb\nc" ends as a, b and c on three lines in the box.
                return reader.ReadToEnd().Replace("\r\n", "\n").Replace("\n", Environment.NewLine);
            }
        }

        #endregion

        #region Event Handlers

        private void lbFiles_SelectedIndexChanged(object sender, EventArgs e)
        {
            var logFile = lbFiles.SelectedItem as LogFile;
            if (logFile == null)
            {
                tbContent.Clear();
                return;
            }

            try
            {
                tbContent.Text = ReadLog(logFile.File.FullName);
            }
            catch (Exception ex)
            {
                // A file that can't be read, such as one removed since the listing, shows the
                // exception message in place of its text.
                tbContent.Text = ex.Message;
            }
        }

        private void RefreshButton_Click(object sender, EventArgs e)
        {
            RefreshFiles();
        }

        #endregion

        #region Nested Types

        /// <summary>
        /// A list entry: the file's time and name.
        /// </summary>
        private sealed class LogFile
        {
            public LogFile(FileInfo file)
            {
                File = file;
            }

            public FileInfo File { get; }

            public override string ToString()
            {
                // "g" is the current culture's short date and short time; the ListBox shows each
                // entry by its ToString.
                return File.LastWriteTime.ToString("g") + "  " + File.Name;
            }
        }

        #endregion

        #region user interface

        private void InitializeComponent()
        {
            this.lblFolder = new Label();
            this.lbFiles = new ListBox();
            this.tbContent = new TextBox();
            this.RefreshButton = new Button();
            this.SuspendLayout();
            // 
            // lblFolder
            // 
            this.lblFolder.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.lblFolder.Location = new Point(0, 4);
            this.lblFolder.Name = "lblFolder";
            this.lblFolder.Size = new Size(400, 16);
            this.lblFolder.TabIndex = 0;
            // 
            // lbFiles
            // 
            this.lbFiles.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.lbFiles.IntegralHeight = false;
            this.lbFiles.Location = new Point(0, 24);
            this.lbFiles.Name = "lbFiles";
            this.lbFiles.Size = new Size(487, 90);
            this.lbFiles.TabIndex = 1;
            this.lbFiles.SelectedIndexChanged += new EventHandler(this.lbFiles_SelectedIndexChanged);
            // 
            // tbContent
            // 
            this.tbContent.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.tbContent.BackColor = Color.White;
            this.tbContent.Font = new Font(FontFamily.GenericMonospace, 8.25F);
            this.tbContent.Location = new Point(0, 120);
            this.tbContent.Multiline = true;
            this.tbContent.Name = "tbContent";
            this.tbContent.ReadOnly = true;
            this.tbContent.ScrollBars = ScrollBars.Both;
            this.tbContent.Size = new Size(487, 144);
            this.tbContent.TabIndex = 2;
            this.tbContent.WordWrap = false;
            // 
            // RefreshButton
            // 
            this.RefreshButton.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.RefreshButton.Location = new Point(412, 0);
            this.RefreshButton.Name = "RefreshButton";
            this.RefreshButton.Size = new Size(75, 22);
            this.RefreshButton.TabIndex = 3;
            this.RefreshButton.Text = "Refresh";
            this.RefreshButton.Click += new EventHandler(this.RefreshButton_Click);
            // 
            // LogsView
            // 
            this.BackColor = Color.White;
            this.Controls.Add(this.lblFolder);
            this.Controls.Add(this.lbFiles);
            this.Controls.Add(this.tbContent);
            this.Controls.Add(this.RefreshButton);
            this.Name = "LogsView";
            this.Size = new Size(487, 264);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        #region Data

        private string _LogFolder;
        private Label lblFolder;
        private ListBox lbFiles;
        private TextBox tbContent;
        private Button RefreshButton;

        #endregion
    }
}
