/*
 * Lets the user pick users from the planning source. When the dialog is first shown, ReadUsers
 * gets a connector from InterfaceFactory for the configuration, reads all users into _Users and
 * disposes the connector. FillList rebuilds the list from _Users on every filter change and keeps
 * each row in its item's Tag. After OK, SelectedUsers turns the selected items back into rows. The
 * read runs on the UI thread, so the dialog does not respond while it runs.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// Picks users from the planning source (the project server connector of the configuration).
    /// The users are read when the dialog opens; the text box narrows the list to the names and
    /// accounts that contain its text.
    /// </summary>
    public sealed class FindProjectUserDialog : Form
    {
        #region Construction

        /// <summary>
        /// The log reference is copied into _traceLog. Init later receives that field by ref, not
        /// the caller's variable.
        /// </summary>
        public FindProjectUserDialog(ref ITraceLog traceLog, ConfigData.ConfigRow configuration)
        {
            InitializeComponent();
            _traceLog = traceLog;
            _Configuration = configuration ?? throw new ArgumentNullException(nameof(configuration));
        }

        #endregion

        #region Properties

        /// <summary>
        /// The users selected when OK was pressed.
        /// </summary>
        public IEnumerable<datasetUsers.UsersRow> SelectedUsers
        {
            get
            {
                // ToList takes a snapshot, so the result stays the same if the list is refilled
                // afterwards.
                return lvUsers.SelectedItems.Cast<ListViewItem>().Select(item => (datasetUsers.UsersRow)item.Tag).ToList();
            }
        }

        #endregion

        #region Operations

        /// <summary>
        /// Reads the users through the configured connector; a failure is shown in the dialog.
        /// </summary>
        private void ReadUsers()
        {
            try
            {
                UseWaitCursor = true;
                // The using block disposes the connector even when Init or UsersRead throws.
                using (IPSC psc = InterfaceFactory.CreatePSC(_Configuration))
                {
                    psc.Init(ref _traceLog, _Configuration, true);
                    _Users = psc.UsersRead();
                }
                // The count covers all users read, not just those the filter shows.
                lblStatus.Text = string.Format("{0} users in the planning source.", _Users.Users.Count);
            }
            catch (Exception ex)
            {
                // On failure _Users keeps its earlier value, which is null on the first read, so
                // FillList then shows an empty list.
                _traceLog?.Error(ex, "Reading the users of the planning source failed");
                lblStatus.ForeColor = Color.Red;
                lblStatus.Text = "The users could not be read from the planning source: " + ex.Message;
            }
            finally
            {
                UseWaitCursor = false;
            }
            // Runs after both success and failure, once the wait cursor is off.
            FillList();
        }

        /// <summary>
        /// Shows the users whose name or account contains the filter text, ordered by name.
        /// </summary>
        private void FillList()
        {
            lvUsers.BeginUpdate();
            // The try/finally pairs EndUpdate with BeginUpdate, even on the early return below.
            try
            {
                lvUsers.Items.Clear();
                if (_Users == null)
                {
                    return;
                }

                string filter = tbFilter.Text.Trim();
                // A row without a user name sorts as an empty name, ahead of the named ones.
                foreach (datasetUsers.UsersRow user in _Users.Users.OrderBy(u => u.IsUsernameNull() ? "" : u.Username))
                {
                    string name = user.IsUsernameNull() ? "" : user.Username;
                    string account = user.IsWindowsAccountNull() ? "" : user.WindowsAccount;
                    // An empty filter keeps every user. Otherwise the name or the account must
                    // contain the filter, ignoring case: the filter "svc" keeps the account
                    // "corp\svc-plan" even if the name lacks it.
                    if (filter.Length > 0
                        && name.IndexOf(filter, StringComparison.OrdinalIgnoreCase) < 0
                        && account.IndexOf(filter, StringComparison.OrdinalIgnoreCase) < 0)
                    {
                        continue;
                    }

                    lvUsers.Items.Add(new ListViewItem(new[] { name, account }) { Tag = user });
                }
            }
            finally
            {
                lvUsers.EndUpdate();
            }
        }

        #endregion

        #region Event Handlers

        private void FindProjectUserDialog_Shown(object sender, EventArgs e)
        {
            // Refresh paints the dialog and its status text before the blocking read starts.
            Refresh();
            ReadUsers();
        }

        private void tbFilter_TextChanged(object sender, EventArgs e)
        {
            FillList();
        }

        private void lvUsers_SelectedIndexChanged(object sender, EventArgs e)
        {
            OkButton.Enabled = lvUsers.SelectedItems.Count > 0;
        }

        #endregion

        #region user interface

        private void InitializeComponent()
        {
            this.lblFilter = new Label();
            this.tbFilter = new TextBox();
            this.lvUsers = new ListView();
            this.columnName = new ColumnHeader();
            this.columnAccount = new ColumnHeader();
            this.lblStatus = new Label();
            this.OkButton = new Button();
            this.CancelDialogButton = new Button();
            this.SuspendLayout();
            // 
            // lblFilter
            // 
            this.lblFilter.Location = new Point(12, 15);
            this.lblFilter.Name = "lblFilter";
            this.lblFilter.AutoSize = true;
            this.lblFilter.Text = "Find:";
            // 
            // tbFilter
            // 
            this.tbFilter.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.tbFilter.Location = new Point(78, 12);
            this.tbFilter.Name = "tbFilter";
            this.tbFilter.Size = new Size(394, 20);
            this.tbFilter.TabIndex = 0;
            this.tbFilter.TextChanged += new EventHandler(this.tbFilter_TextChanged);
            // 
            // lvUsers
            // 
            this.lvUsers.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.lvUsers.Columns.AddRange(new[] { this.columnName, this.columnAccount });
            this.lvUsers.FullRowSelect = true;
            this.lvUsers.HideSelection = false;
            this.lvUsers.Location = new Point(12, 38);
            this.lvUsers.Name = "lvUsers";
            this.lvUsers.Size = new Size(460, 250);
            this.lvUsers.TabIndex = 1;
            this.lvUsers.View = View.Details;
            this.lvUsers.SelectedIndexChanged += new EventHandler(this.lvUsers_SelectedIndexChanged);
            // 
            // columnName
            // 
            this.columnName.Text = "Name";
            this.columnName.Width = 200;
            // 
            // columnAccount
            // 
            this.columnAccount.Text = "Account";
            this.columnAccount.Width = 250;
            // 
            // lblStatus
            // 
            this.lblStatus.Anchor = AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.lblStatus.Location = new Point(12, 294);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new Size(460, 30);
            this.lblStatus.Text = "Reading the users of the planning source...";
            // 
            // OkButton
            // 
            this.OkButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.OkButton.DialogResult = DialogResult.OK;
            this.OkButton.Enabled = false;
            this.OkButton.Location = new Point(316, 330);
            this.OkButton.Name = "OkButton";
            this.OkButton.Size = new Size(75, 23);
            this.OkButton.TabIndex = 2;
            this.OkButton.Text = "OK";
            // 
            // CancelDialogButton
            // 
            this.CancelDialogButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.CancelDialogButton.DialogResult = DialogResult.Cancel;
            this.CancelDialogButton.Location = new Point(397, 330);
            this.CancelDialogButton.Name = "CancelDialogButton";
            this.CancelDialogButton.Size = new Size(75, 23);
            this.CancelDialogButton.TabIndex = 3;
            this.CancelDialogButton.Text = "Cancel";
            // 
            // FindProjectUserDialog
            // 
            this.AcceptButton = this.OkButton;
            this.CancelButton = this.CancelDialogButton;
            this.ClientSize = new Size(484, 365);
            this.Controls.Add(this.lblFilter);
            this.Controls.Add(this.tbFilter);
            this.Controls.Add(this.lvUsers);
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.OkButton);
            this.Controls.Add(this.CancelDialogButton);
            this.MinimizeBox = false;
            this.MaximizeBox = false;
            this.Name = "FindProjectUserDialog";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Add users from the planning source";
            this.Shown += new EventHandler(this.FindProjectUserDialog_Shown);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        #region Data

        private ITraceLog _traceLog;
        private readonly ConfigData.ConfigRow _Configuration;
        private datasetUsers _Users;
        private Label lblFilter;
        private TextBox tbFilter;
        private ListView lvUsers;
        private ColumnHeader columnName;
        private ColumnHeader columnAccount;
        private Label lblStatus;
        private Button OkButton;
        private Button CancelDialogButton;

        #endregion
    }
}
