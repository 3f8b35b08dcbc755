/*
 * Lists the configured users in a list view, lets the operator refresh, add and remove them, and
 * edits the selected users' settings through two settings dialogs registered with a
 * ClientConfigurationManager. LoadConfiguration has to run before the control's handle exists,
 * because HandleCreated starts the first refresh. A refresh runs on the thread pool: it rebuilds
 * the list through UI-thread invokes and fills a map from user GUID to list item. Selection
 * changes restart a 100 ms one-shot timer, and when it fires the selected rows go to the manager.
 * The manager's change events then update the matching list items through that map.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Timers;
using System.Windows.Forms;
using Garvilix.Configuration;
using Garvilix.Configuration.UI;

#pragma warning disable IDE0060

namespace Garvilix.Server.Configuration
{
    public sealed class UserConfiguration : UserControl, IConfigurationDialog
    {
        private UserManagement _UserManagement;
        /// <summary>
        /// Shown in the groupware column whenever a row's GroupwareConnector is null, both when an
        /// item is created and when it is updated.
        /// </summary>
        private const string UnspecifiedGroupwareTitle = @"Not specified";
        private ConfigData.ConfigRow _Configuration;
        private ITraceLog _traceLog;
        private ClientConfigurationManager _ConfigurationManager;
        /// <summary>
        /// Maps each user GUID to its list item so manager change events can find the item to
        /// repaint. A refresh replaces the whole map at the end, and adding or removing users edits
        /// it in place.
        /// </summary>
        private Dictionary<Guid, ListViewItem> _ListViewItemCache;
        /// <summary>
        /// One-shot timer used to wait out a burst of selection changes; its Elapsed event fires on
        /// a thread-pool thread, not the UI thread.
        /// </summary>
        private System.Timers.Timer _UpdateTimer;
        /// <summary>
        /// 0 when idle and 1 while a refresh or save runs; set with Interlocked and reset to 0 in
        /// the finally blocks of both operations.
        /// </summary>
        private int _UpdatingOrSaving;
        private Panel DefaultContentPanel;
        private Panel pnlUserSettings;
        private Panel panel2;
        private Panel panel3;
        private Panel pnlSettings;
        private ToolBar tbUserSettings;
        private Panel panel4;
        private ToolBar tlbUsers;
        private ImageList imageList1;
        private Panel panel5;
        private PictureBox pnlProgress;
        private Panel panel6;
        private ListView lvUsers;
        private ColumnHeader columnHeader2;
        private ColumnHeader columnHeader3;
        private Label label1;
        private PictureBox pictureBox1;
        private TableLayoutPanel ErrorPanel;
        private FlowLayoutPanel flowLayoutPanel1;
        private Label ErrorDescriptionLabel;
        private LinkLabel linkLabel1;
        private LinkLabel ErrorLink;
        private IContainer components;
        private ToolBarButton toolBarButton1;
        private ToolBarButton toolBarButton2;
        private ToolBarButton btnRefresh;
        private ToolBarButton btnNewUser;
        private ToolBarButton btnRemoveUser;
        /// <summary>
        /// Receives load and toolbar errors for display; this control's own ErrorPanel is only
        /// hidden again, never shown, by the code here.
        /// </summary>
        private MainForm _mainForm;

        public UserConfiguration(ref ITraceLog _traceLog, MainForm mainForm)
        {
            InitializeComponent();

            // The handle is made when the page is first shown, after LoadConfiguration, so the
            // first refresh finds the user management it needs.
            HandleCreated += UserConfiguration_HandleCreated;

            // ErrorPanel and DefaultContentPanel both fill the control, and only the visible one
            // is seen; HideError flips them back to the default content.
            ErrorPanel.Dock = DockStyle.Fill;
            ErrorPanel.Visible = false;

            DefaultContentPanel.Dock = DockStyle.Fill;

            this._traceLog = _traceLog;
            _mainForm = mainForm;
        }

        public void LoadConfiguration(ConfigData.ConfigRow configuration)
        {
            _Configuration = configuration ?? throw new ArgumentNullException(nameof(configuration));

            // A reload (after a validation message) keeps the user management, the timer and the
            // settings dialogs of the first load; the handle is made already, so HandleCreated
            // would not initialise a new user management.
            if (_UserManagement != null)
            {
                return;
            }

            _UserManagement = new UserManagement(ref _traceLog, configuration);

            // AutoReset false makes the timer fire once per Start, so the selection handler can
            // restart it to get a 100 ms quiet period.
            _UpdateTimer = new System.Timers.Timer(100) { AutoReset = false };
            _UpdateTimer.Elapsed += UpdateTimer_Elapsed;

            // Needs _UserManagement set first only in the sense of ordering with
            // LoadConfiguration; it builds the settings toolbar and shows its first dialog.
            InitializeClientConfigurationSystem();
        }

        public void SaveConfiguration()
        {
            SaveChanges();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                components?.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeClientConfigurationSystem()
        {
            _ConfigurationManager = new ClientConfigurationManager();
            _ConfigurationManager.ClientConfigurationEntryChanged += ConfigurationManager_ClientConfigurationEntryChanged;

            // Each dialog is registered with the manager and stored in its button's Tag, which
            // ShowUserSetting later casts back to a UserControl.
            tbUserSettings.Buttons.Add(CreateToolbarButton(new GroupwareConfigurationDialog()));
            tbUserSettings.Buttons.Add(CreateToolbarButton(new LinkOptionsConfigurationDialog()));

            // Takes the tallest dialog height, starting from 0, so the settings panel is sized to
            // fit any of them plus the toolbar; with heights 150 and 180 and a 26-pixel toolbar
            // the panel becomes 206.
            int maxButtonHeight = tbUserSettings.Buttons
                .Cast<ToolBarButton>()
                .Aggregate(0, (current, button) => Math.Max(current, ((UserControl)button.Tag).Height));

            pnlUserSettings.Height = maxButtonHeight + tbUserSettings.Height;

            ShowUserSetting(tbUserSettings.Buttons[0]);
        }

        private void ShowUserSetting(ToolBarButton button)
        {
            // A button without a Tag would add null to the panel, so it is rejected before the
            // current dialog is removed.
            if (button.Tag == null)
                throw new ArgumentException(@"Button has no associated settings control", nameof(button));

            // Only one dialog sits in the panel at a time; clearing first swaps the dialogs like
            // tabs.
            pnlSettings.Controls.Clear();
            pnlSettings.Controls.Add((UserControl)button.Tag);

            // Pushes only the chosen toggle button and releases the others, so the toolbar shows
            // which dialog is active.
            foreach (ToolBarButton settingButton in tbUserSettings.Buttons) 
                settingButton.Pushed = settingButton == button;
        }

        private ToolBarButton CreateToolbarButton(ClientConfigurationDialog dlg)
        {
            _ConfigurationManager.RegisterConfigurationDialog(dlg);

            dlg.Dock = DockStyle.Fill;
            return new ToolBarButton(dlg.Title) { Style = ToolBarButtonStyle.ToggleButton, Tag = dlg };
        }

        /// <summary>
        /// Can be called from the refresh worker thread, so it re-runs itself on the UI thread
        /// through Invoke when needed.
        /// </summary>
        private void DisplayProgressIndicator(bool show)
        {
            if (InvokeRequired)
            {
                Invoke(new Action<bool>(DisplayProgressIndicator), show);
                return;
            }
            pnlProgress.Visible = show;
        }

        /// <summary>
        /// Runs on a thread-pool thread. UI work goes through Invoke, either directly or inside
        /// CreateUserEntry. Any failure goes to DisplayError, and the finally block hides the
        /// spinner and releases the shared flag.
        /// </summary>
        private void RefreshUserListAsyncInternal()
        {
            try
            {
                DisplayProgressIndicator(true);
                Invoke(new ThreadStart(ClearUserTable));

                // Reloads the user data after the list is cleared, so a failure here leaves the
                // list empty instead of stale.
                _UserManagement.Initialize();

                Dictionary<Guid, ListViewItem> newItems = new Dictionary<Guid, ListViewItem>();

                // Rows are added in WindowsAccount order, except the default configuration row,
                // which CreateUserEntry inserts at position 0.
                foreach (ClientConfiguration.ClientConfigurationRow row in _UserManagement.GetUsers().OrderBy(p => p.WindowsAccount))
                {
                    (Guid guid, ListViewItem item) = CreateUserEntry(row);
                    newItems[guid] = item;
                }

                // The cache is swapped only after every row succeeded, so a failed refresh keeps
                // the previous map.
                _ListViewItemCache = newItems;
            }
            catch (Exception ex)
            {
                DisplayError(ex);
            }
            finally
            {
                DisplayProgressIndicator(false);
                _UpdatingOrSaving = 0;
            }
        }

        /// <summary>
        /// Marshals to the UI thread before passing the exception to the main form, because the
        /// refresh worker calls it.
        /// </summary>
        private void DisplayError(Exception ex)
        {
            if (InvokeRequired)
            {
                Invoke(new Action<Exception>(DisplayError), ex);
                return;
            }
            _mainForm.DisplayError(ex);
        }

        private void HideError()
        {
            if (InvokeRequired)
            {
                Invoke(new Action(HideError));
                return;
            }

            ErrorPanel.Visible = false;
            DefaultContentPanel.Visible = true;
        }

        /// <summary>
        /// EndUpdate in finally keeps the list view from staying frozen if clearing throws.
        /// </summary>
        private void ClearUserTable()
        {
            try
            {
                lvUsers.BeginUpdate();
                lvUsers.Items.Clear();
            }
            finally
            {
                lvUsers.EndUpdate();
            }
        }

        /// <summary>
        /// Builds the item and adds it to the list on the UI thread via lvUsers.Invoke, which makes
        /// it callable from both the worker and the UI thread. It returns the GUID so callers can
        /// register the item in the cache.
        /// </summary>
        private (Guid guid, ListViewItem item) CreateUserEntry(ClientConfiguration.ClientConfigurationRow row)
        {
            // The collection initializer adds the groupware text as sub-item 1, after the item's
            // own text at sub-item 0; UpdateItem relies on that index.
            var item =
                new ListViewItem
                {
                    SubItems =
                    {
                        row.IsGroupwareConnectorNull()
                            ? UnspecifiedGroupwareTitle
                            : row.GroupwareConnector
                    },

                    Tag = row
                };

            // default user row
            if (UserManagement.IsDefaultUserConfiguration(row.UserGUID))
            {
                // The default configuration row is shown in bold under a fixed title instead of an
                // account name, and is inserted at the top.
                item.Text = @"Default user configuration";
                item.Font = new Font(lvUsers.Font, FontStyle.Bold);

                lvUsers.Invoke(new AddListViewItemDelegate(AddDefaultUserConfigurationRow), item);
            }
            else
            {
                item.Text = FormatUserName(row.WindowsAccount);
                lvUsers.Invoke(new AddListViewItemDelegate(AddListViewItem), item);
            }

            return (row.UserGUID, item);
        }

        /// <summary>
        /// Drops everything up to and including the first pipe: "a|b|c" becomes "b|c", and a name
        /// without a pipe, null or empty is returned as is.
        /// </summary>
        private string FormatUserName(string name)
        {
            if (string.IsNullOrEmpty(name))
            {
                return name;
            }

            int domainSeperatorIndex = name.IndexOf(@"|", StringComparison.Ordinal);

            if (domainSeperatorIndex == -1)
            {
                return name;
            }

            name = name.Substring(domainSeperatorIndex + 1);
            
            return name;
        }

        private void AddDefaultUserConfigurationRow(ListViewItem item)
        {
            lvUsers.Items.Insert(0, item);
        }

        /// <summary>
        /// Called from manager change events, which may come from another thread, so it re-invokes
        /// itself on the UI thread. It rereads the row kept in the item's Tag. Here the account
        /// text is not passed through FormatUserName.
        /// </summary>
        private void UpdateItem(ListViewItem item)
        {
            if (InvokeRequired)
            {
                Invoke(new Action<ListViewItem>(UpdateItem), item);
                return;
            }
            ClientConfiguration.ClientConfigurationRow row = (ClientConfiguration.ClientConfigurationRow)item.Tag;

            item.Text = UserManagement.IsDefaultUserConfiguration(row.UserGUID)
                ? @"Default user configuration"
                : row.WindowsAccount;

            item.SubItems[1].Text = row.IsGroupwareConnectorNull()
                ? UnspecifiedGroupwareTitle
                : row.GroupwareConnector;
        }

        private void AddListViewItem(ListViewItem item)
        {
            lvUsers.Items.Add(item);
        }

        /// <summary>
        /// An empty selection disables the settings panel and passes an empty sequence. Otherwise
        /// the Tag rows of all selected items are passed, so a multi-selection is edited together.
        /// Both cases pass saveChanges true.
        /// </summary>
        private void UpdateUserSettings()
        {
            if (lvUsers.SelectedIndices.Count == 0)
            {
                pnlSettings.Enabled = false;
                _ConfigurationManager.ChangeConfigurationElements(Enumerable.Empty<ClientConfiguration.ClientConfigurationRow>(), saveChanges: true);
            }
            else
            {
                pnlSettings.Enabled = true;
                _ConfigurationManager.ChangeConfigurationElements(lvUsers.SelectedItems.Cast<ListViewItem>().Select(item => (ClientConfiguration.ClientConfigurationRow)item.Tag),
                                                                  saveChanges: true);
            }
        }

        /// <summary>
        /// Every selection change restarts the 100 ms wait, so dragging across many rows triggers
        /// UpdateUserSettings once, after the selection settles.
        /// </summary>
        private void lvUsers_SelectedIndexChanged(object sender, EventArgs e)
        {
            _UpdateTimer.Stop();      // restart the timer whenever the selection changes
            _UpdateTimer.Start();

            btnRemoveUser.Enabled = lvUsers.SelectedItems.Count > 0;
        }

        private void UpdateTimer_Elapsed(object sender, ElapsedEventArgs e)
        {
            // The timer fires on a thread-pool thread, so the settings update is marshalled to the
            // UI thread.
            Invoke(new ThreadStart(UpdateUserSettings));
        }

        private void ConfigurationManager_ClientConfigurationEntryChanged(object sender, ClientConfigurationEntryChangedEventArgs e)
        {
            // Entries whose GUID is not in the cache, such as users not yet listed, are ignored.
            if (!_ListViewItemCache.TryGetValue(e.Entry.UserGUID, out ListViewItem item))
            {
                return;
            }

            UpdateItem(item);
        }

        private void tlbUsers_ButtonClick(object sender, ToolBarButtonClickEventArgs e)
        {
            try
            {
                // Separator buttons match none of the branches and do nothing.
                if (e.Button == btnRefresh)
                {
                    RefreshUserListAsync();
                }
                else if (e.Button == btnNewUser)
                {
                    AddNewUser();
                }
                else if (e.Button == btnRemoveUser)
                {
                    RemoveSelectedUsers();
                }
            }
            catch (Exception ex)
            {
                // Attaches a help link to the exception before the main form displays it.
                ex.HelpLink = "http://community.example/forums/thread/332.aspx";

                _mainForm.DisplayError(ex);
            }
        }

        private void RemoveSelectedUsers()
        {
            List<ListViewItem> itemsToRemove = new List<ListViewItem>();

            // Detaches the settings dialogs from their current rows without saving, before those
            // rows are removed.
            _ConfigurationManager.ClearConfigurationElements(saveChanges: false);

            foreach (ListViewItem item in lvUsers.SelectedItems)
            {
                // Items whose Tag is not a configuration row are skipped, and so are users that
                // UserManagement refuses to remove; both stay in the list.
                if (!(item.Tag is ClientConfiguration.ClientConfigurationRow row))
                {
                    continue;
                }

                Guid userGuid = row.UserGUID;

                if (!_UserManagement.RemoveUser(userGuid))
                {
                    continue;
                }

                itemsToRemove.Add(item);

                _ListViewItemCache.Remove(userGuid);
                _ConfigurationManager.Remove(userGuid);
            }

            // Items are removed after the loop because removing them while iterating SelectedItems
            // would change that collection during enumeration.
            foreach (ListViewItem item in itemsToRemove)
            {
                lvUsers.Items.Remove(item);
            }

            // The remove button is disabled unconditionally, even when some selected users could
            // not be removed.
            btnRemoveUser.Enabled = false;
        }

        private void RefreshUserListAsync()
        {
            // Refresh and save share this flag. A refresh requested while either one is running is
            // dropped, not queued; a save waits. The flag is cleared only in the finally blocks of
            // RefreshUserListAsyncInternal and SaveChangesAsync.
            if (Interlocked.Exchange(ref _UpdatingOrSaving, 1) == 1)
            {
                return;
            }
            ThreadPool.QueueUserWorkItem(
                state =>
                {
                    RefreshUserListAsyncInternal();
                });
        }

        private void SaveChanges()
        {
            // Uses the same flag as refresh, so a save requested during a refresh waits for it to
            // finish. Messages are pumped meanwhile because the refresh invokes onto the UI thread.
            while (Interlocked.CompareExchange(ref _UpdatingOrSaving, 1, 0) == 1)
            {
                // DoEvents keeps the UI thread processing the Invoke calls a running refresh is
                // waiting on; without it this loop and the refresh would block each other.
                Application.DoEvents();
                Thread.Yield();
            }

            SaveChangesAsync();
        }

        /// <summary>
        /// Runs on the calling thread. The settings dialogs' changes are saved before the user
        /// management data. The finally block releases the shared flag even on the early return
        /// when nothing was loaded.
        /// </summary>
        private void SaveChangesAsync()
        {
            try
            {
                if (_UserManagement == null)
                {
                    return;
                }

                DisplayProgressIndicator(true);

                _ConfigurationManager.SaveChanges();
                _UserManagement.Save();
            }
            catch (Exception exception)
            {
                // Save failures are reported directly in a message box instead of through the main
                // form.
                MessageBox.Show("Cannot update database. Error: " + exception.Message);
            }
            finally
            {
                DisplayProgressIndicator(false);
                _UpdatingOrSaving = 0;
            }
        }

        private void AddNewUser()
        {
            // Collects rejected accounts with a reason, keyed by formatted name, so two accounts
            // with the same formatted name keep only the last reason.
            Dictionary<string, string> duplicateNames = new Dictionary<string, string>();

            using (FindProjectUserDialog dialog = new FindProjectUserDialog(ref _traceLog, _Configuration))
            {
                if (dialog.ShowDialog(this) != DialogResult.OK)
                {
                    return;
                }

                foreach (datasetUsers.UsersRow user in dialog.SelectedUsers)
                {
                    string formattedUserName = FormatUserName(user.WindowsAccount);
                    // Accounts that look claims-based with non-Windows authentication are refused
                    // unless ProjectServerComponent is CSOMOnline, oDataOnline or PrC.
                    if (IsClaimsBasedUsernameWithFormsAuthentication(user.WindowsAccount))
                    {
                        if (_Configuration.ProjectServerComponent != (long)PSCType.CSOMOnline && _Configuration.ProjectServerComponent != (long)PSCType.oDataOnline && _Configuration.ProjectServerComponent != (long)PSCType.PrC)
                        {
                            duplicateNames[formattedUserName] = "This account does not use Windows Authentication.";
                            continue;
                        }
                    }

                    // Contains is checked against the raw account, while the rejection list shows
                    // the formatted name.
                    if (_UserManagement.Contains(user.WindowsAccount))
                    {
                        duplicateNames[formattedUserName] = @"This account has already been added.";
                    }
                    else
                    {
                        AddNewUser(user);
                    }
                }
            }

            // The rejection list is shown only after the selection dialog is closed, and only when
            // at least one account was refused.
            if (duplicateNames.Count > 0)
            {
                using (DuplicateUserListForm dialog = new DuplicateUserListForm())
                {
                    dialog.SetDuplicateNames(duplicateNames);
                    dialog.ShowDialog();
                }
            }
        }

        /// <summary>
        /// True when a pipe exists after the first character and the character just before it is
        /// not w or W: "x:f|name" gives true, "x:w|name" gives false, and "|name" or "name" give
        /// false.
        /// </summary>
        private static bool IsClaimsBasedUsernameWithFormsAuthentication(string username)
        {
            int pipeIndex = username.IndexOf(@"|", StringComparison.Ordinal);
            return pipeIndex > 0 && (username[pipeIndex - 1] != 'w' && username[pipeIndex - 1] != 'W');
        }

        /// <summary>
        /// The new row is added to the list and the cache immediately, without a full refresh.
        /// </summary>
        private void AddNewUser(datasetUsers.UsersRow user)
        {
            ClientConfiguration.ClientConfigurationRow row = _UserManagement.AddUser(user.WindowsAccount, user.Username, user.UserGUID, user.RESUID);
            (Guid guid, ListViewItem item) = CreateUserEntry(row);
            _ListViewItemCache[guid] = item;
        }

        private void UserConfiguration_HandleCreated(object sender, EventArgs e)
        {
            RefreshUserListAsync();
        }

        private void tbUserSettings_ButtonClick(object sender, ToolBarButtonClickEventArgs e)
        {
            ShowUserSetting(e.Button);
        }

        /// <summary>
        /// Builds the control tree. The user list fills the space between the top toolbar row
        /// (buttons plus spinner) and the settings area docked at the bottom, which
        /// InitializeClientConfigurationSystem resizes later.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new Container();
            ComponentResourceManager resources = new ComponentResourceManager(typeof(UserConfiguration));
            this.DefaultContentPanel = new Panel();
            this.panel6 = new Panel();
            this.lvUsers = new ListView();
            this.columnHeader2 = new ColumnHeader();
            this.columnHeader3 = new ColumnHeader();
            this.pnlUserSettings = new Panel();
            this.panel2 = new Panel();
            this.panel3 = new Panel();
            this.pnlSettings = new Panel();
            this.tbUserSettings = new ToolBar();
            this.panel4 = new Panel();
            this.tlbUsers = new ToolBar();
            this.imageList1 = new ImageList(this.components);
            this.panel5 = new Panel();
            this.pnlProgress = new PictureBox();
            this.label1 = new Label();
            this.pictureBox1 = new PictureBox();
            this.ErrorPanel = new TableLayoutPanel();
            this.flowLayoutPanel1 = new FlowLayoutPanel();
            this.ErrorDescriptionLabel = new Label();
            this.linkLabel1 = new LinkLabel();
            this.ErrorLink = new LinkLabel();
            this.toolBarButton1 = new ToolBarButton();
            this.toolBarButton2 = new ToolBarButton();
            this.btnRefresh = new ToolBarButton();
            this.btnNewUser = new ToolBarButton();
            this.btnRemoveUser = new ToolBarButton();
            this.DefaultContentPanel.SuspendLayout();
            this.panel6.SuspendLayout();
            this.pnlUserSettings.SuspendLayout();
            this.panel2.SuspendLayout();
            this.panel3.SuspendLayout();
            this.panel4.SuspendLayout();
            this.panel5.SuspendLayout();
            ((ISupportInitialize)this.pnlProgress).BeginInit();
            ((ISupportInitialize)this.pictureBox1).BeginInit();
            this.ErrorPanel.SuspendLayout();
            this.flowLayoutPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // DefaultContentPanel
            // 
            this.DefaultContentPanel.Controls.Add(this.panel6);
            this.DefaultContentPanel.Controls.Add(this.pnlUserSettings);
            this.DefaultContentPanel.Controls.Add(this.panel4);
            this.DefaultContentPanel.Location = new Point(7, 7);
            this.DefaultContentPanel.Name = "DefaultContentPanel";
            this.DefaultContentPanel.Size = new Size(495, 345);
            this.DefaultContentPanel.TabIndex = 0;
            // 
            // panel6
            // 
            this.panel6.BackColor = Color.White;
            this.panel6.Controls.Add(this.lvUsers);
            this.panel6.Dock = DockStyle.Fill;
            this.panel6.Location = new Point(0, 26);
            this.panel6.Name = "panel6";
            this.panel6.Padding = new Padding(1);
            this.panel6.Size = new Size(495, 103);
            this.panel6.TabIndex = 4;
            // 
            // lvUsers
            // 
            this.lvUsers.AllowColumnReorder = true;
            this.lvUsers.BackColor = Color.White;
            this.lvUsers.BorderStyle = BorderStyle.None;
            this.lvUsers.Columns.AddRange(new ColumnHeader[] { this.columnHeader2, this.columnHeader3 });
            this.lvUsers.Dock = DockStyle.Fill;
            this.lvUsers.FullRowSelect = true;
            this.lvUsers.HideSelection = false;
            this.lvUsers.Location = new Point(1, 1);
            this.lvUsers.Name = "lvUsers";
            this.lvUsers.Size = new Size(493, 101);
            this.lvUsers.TabIndex = 0;
            this.lvUsers.UseCompatibleStateImageBehavior = false;
            this.lvUsers.View = View.Details;
            this.lvUsers.SelectedIndexChanged += new EventHandler(this.lvUsers_SelectedIndexChanged);
            // 
            // columnHeader2
            // 
            this.columnHeader2.Text = "Windows account";
            this.columnHeader2.Width = 299;
            // 
            // columnHeader3
            // 
            this.columnHeader3.Text = "Groupware";
            this.columnHeader3.Width = 134;
            // 
            // pnlUserSettings
            // 
            this.pnlUserSettings.Controls.Add(this.panel2);
            this.pnlUserSettings.Dock = DockStyle.Bottom;
            this.pnlUserSettings.Location = new Point(0, 129);
            this.pnlUserSettings.Name = "pnlUserSettings";
            this.pnlUserSettings.Padding = new Padding(0, 4, 0, 0);
            this.pnlUserSettings.Size = new Size(495, 216);
            this.pnlUserSettings.TabIndex = 5;
            // 
            // panel2
            // 
            this.panel2.BackColor = Color.White;
            this.panel2.Controls.Add(this.panel3);
            this.panel2.Dock = DockStyle.Fill;
            this.panel2.Location = new Point(0, 4);
            this.panel2.Name = "panel2";
            this.panel2.Padding = new Padding(1);
            this.panel2.Size = new Size(495, 212);
            this.panel2.TabIndex = 0;
            // 
            // panel3
            // 
            this.panel3.BackColor = Color.White;
            this.panel3.Controls.Add(this.pnlSettings);
            this.panel3.Controls.Add(this.tbUserSettings);
            this.panel3.Dock = DockStyle.Fill;
            this.panel3.Location = new Point(1, 1);
            this.panel3.Name = "panel3";
            this.panel3.Size = new Size(493, 210);
            this.panel3.TabIndex = 0;
            // 
            // pnlSettings
            // 
            this.pnlSettings.Dock = DockStyle.Fill;
            this.pnlSettings.Enabled = false;
            this.pnlSettings.Location = new Point(0, 26);
            this.pnlSettings.Name = "pnlSettings";
            this.pnlSettings.Size = new Size(493, 184);
            this.pnlSettings.TabIndex = 0;
            // 
            // tbUserSettings
            // 
            this.tbUserSettings.Appearance = ToolBarAppearance.Flat;
            this.tbUserSettings.ButtonSize = new Size(60, 22);
            this.tbUserSettings.Divider = false;
            this.tbUserSettings.DropDownArrows = true;
            this.tbUserSettings.Location = new Point(0, 0);
            this.tbUserSettings.Name = "tbUserSettings";
            this.tbUserSettings.ShowToolTips = true;
            this.tbUserSettings.Size = new Size(493, 26);
            this.tbUserSettings.TabIndex = 1;
            this.tbUserSettings.TextAlign = ToolBarTextAlign.Right;
            this.tbUserSettings.ButtonClick += new ToolBarButtonClickEventHandler(this.tbUserSettings_ButtonClick);
            // 
            // panel4
            // 
            this.panel4.Controls.Add(this.tlbUsers);
            this.panel4.Controls.Add(this.panel5);
            this.panel4.Dock = DockStyle.Top;
            this.panel4.Location = new Point(0, 0);
            this.panel4.Margin = new Padding(0);
            this.panel4.Name = "panel4";
            this.panel4.Size = new Size(495, 26);
            this.panel4.TabIndex = 6;
            // 
            // tlbUsers
            // 
            this.tlbUsers.Appearance = ToolBarAppearance.Flat;
            this.tlbUsers.AutoSize = false;
            this.tlbUsers.Buttons.AddRange(new ToolBarButton[] { this.btnRefresh, this.toolBarButton1, this.btnNewUser, this.toolBarButton2, this.btnRemoveUser });
            this.tlbUsers.ButtonSize = new Size(100, 22);
            this.tlbUsers.Divider = false;
            this.tlbUsers.Dock = DockStyle.Fill;
            this.tlbUsers.ImageList = this.imageList1;
            this.tlbUsers.Location = new Point(0, 0);
            this.tlbUsers.Name = "tlbUsers";
            this.tlbUsers.ShowToolTips = true;
            this.tlbUsers.Size = new Size(439, 26);
            this.tlbUsers.TabIndex = 0;
            this.tlbUsers.TextAlign = ToolBarTextAlign.Right;
            this.tlbUsers.Wrappable = false;
            this.tlbUsers.ButtonClick += new ToolBarButtonClickEventHandler(this.tlbUsers_ButtonClick);
            // 
            // imageList1
            // 
            this.imageList1.ColorDepth = ColorDepth.Depth32Bit;
            this.imageList1.ImageSize = new Size(1, 1);
            this.imageList1.TransparentColor = Color.Transparent;
            // 
            // panel5
            // 
            this.panel5.Controls.Add(this.pnlProgress);
            this.panel5.Dock = DockStyle.Right;
            this.panel5.Location = new Point(439, 0);
            this.panel5.Name = "panel5";
            this.panel5.Size = new Size(56, 26);
            this.panel5.TabIndex = 2;
            // 
            // pnlProgress
            // 
            this.pnlProgress.Image = (Image)resources.GetObject("pnlProgress.Image");
            this.pnlProgress.Location = new Point(8, 8);
            this.pnlProgress.Name = "pnlProgress";
            this.pnlProgress.Size = new Size(48, 16);
            this.pnlProgress.TabIndex = 1;
            this.pnlProgress.TabStop = false;
            this.pnlProgress.Visible = false;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Dock = DockStyle.Fill;
            this.label1.Font = new Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.label1.Location = new Point(41, 0);
            this.label1.Name = "label1";
            this.label1.Size = new Size(235, 38);
            this.label1.TabIndex = 0;
            this.label1.Text = "Could not load user settings from the Garvilix database";
            this.label1.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // pictureBox1
            // 
            this.pictureBox1.Image = (Image)resources.GetObject("pictureBox1.Image");
            this.pictureBox1.Location = new Point(3, 3);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new Size(32, 32);
            this.pictureBox1.SizeMode = PictureBoxSizeMode.AutoSize;
            this.pictureBox1.TabIndex = 1;
            this.pictureBox1.TabStop = false;
            // 
            // ErrorPanel
            // 
            this.ErrorPanel.ColumnCount = 2;
            this.ErrorPanel.ColumnStyles.Add(new ColumnStyle());
            this.ErrorPanel.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100F));
            this.ErrorPanel.Controls.Add(this.pictureBox1, 0, 0);
            this.ErrorPanel.Controls.Add(this.label1, 1, 0);
            this.ErrorPanel.Controls.Add(this.flowLayoutPanel1, 1, 1);
            this.ErrorPanel.Location = new Point(136, 317);
            this.ErrorPanel.Name = "ErrorPanel";
            this.ErrorPanel.RowCount = 2;
            this.ErrorPanel.RowStyles.Add(new RowStyle());
            this.ErrorPanel.RowStyles.Add(new RowStyle(SizeType.Percent, 100F));
            this.ErrorPanel.RowStyles.Add(new RowStyle(SizeType.Absolute, 20F));
            this.ErrorPanel.Size = new Size(279, 500);
            this.ErrorPanel.TabIndex = 2;
            // 
            // flowLayoutPanel1
            // 
            this.flowLayoutPanel1.Controls.Add(this.ErrorDescriptionLabel);
            this.flowLayoutPanel1.Controls.Add(this.linkLabel1);
            this.flowLayoutPanel1.Controls.Add(this.ErrorLink);
            this.flowLayoutPanel1.Dock = DockStyle.Fill;
            this.flowLayoutPanel1.FlowDirection = FlowDirection.TopDown;
            this.flowLayoutPanel1.Location = new Point(41, 41);
            this.flowLayoutPanel1.Name = "flowLayoutPanel1";
            this.flowLayoutPanel1.Size = new Size(235, 456);
            this.flowLayoutPanel1.TabIndex = 4;
            // 
            // ErrorDescriptionLabel
            // 
            this.ErrorDescriptionLabel.AutoSize = true;
            this.ErrorDescriptionLabel.Location = new Point(3, 0);
            this.ErrorDescriptionLabel.Name = "ErrorDescriptionLabel";
            this.ErrorDescriptionLabel.Padding = new Padding(0, 5, 0, 0);
            this.ErrorDescriptionLabel.Size = new Size(92, 18);
            this.ErrorDescriptionLabel.TabIndex = 2;
            this.ErrorDescriptionLabel.Text = "[ErrorDescription]";
            // 
            // linkLabel1
            // 
            this.linkLabel1.AutoSize = true;
            this.linkLabel1.Location = new Point(3, 18);
            this.linkLabel1.Name = "linkLabel1";
            this.linkLabel1.Padding = new Padding(0, 8, 0, 0);
            this.linkLabel1.Size = new Size(52, 21);
            this.linkLabel1.TabIndex = 3;
            this.linkLabel1.TabStop = true;
            this.linkLabel1.Text = "Try again";
            this.linkLabel1.TextAlign = ContentAlignment.BottomLeft;
            this.linkLabel1.LinkClicked += new LinkLabelLinkClickedEventHandler(this.linkLabel1_LinkClicked);
            // 
            // ErrorLink
            // 
            this.ErrorLink.AutoSize = true;
            this.ErrorLink.LinkArea = new LinkArea(60, 12);
            this.ErrorLink.Location = new Point(3, 39);
            this.ErrorLink.Name = "ErrorLink";
            this.ErrorLink.Padding = new Padding(0, 8, 0, 0);
            this.ErrorLink.Size = new Size(218, 39);
            this.ErrorLink.TabIndex = 4;
            this.ErrorLink.TabStop = true;
            this.ErrorLink.Text = "For more information on how to solve this issue please read this article.";
            this.ErrorLink.UseCompatibleTextRendering = true;
            this.ErrorLink.LinkClicked += new LinkLabelLinkClickedEventHandler(this.ErrorLinkLinkClicked);
            // 
            // toolBarButton1
            // 
            this.toolBarButton1.Name = "toolBarButton1";
            this.toolBarButton1.Style = ToolBarButtonStyle.Separator;
            // 
            // toolBarButton2
            // 
            this.toolBarButton2.Name = "toolBarButton2";
            this.toolBarButton2.Style = ToolBarButtonStyle.Separator;
            // 
            // btnRefresh
            // 
            this.btnRefresh.Name = "btnRefresh";
            this.btnRefresh.Text = "Refresh";
            // 
            // btnNewUser
            // 
            this.btnNewUser.Name = "btnNewUser";
            this.btnNewUser.Text = "New...";
            // 
            // btnRemoveUser
            // 
            this.btnRemoveUser.Name = "btnRemoveUser";
            this.btnRemoveUser.Text = "Remove";
            // 
            // UserConfiguration
            // 
            this.BackColor = Color.White;
            this.Controls.Add(this.ErrorPanel);
            this.Controls.Add(this.DefaultContentPanel);
            this.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Name = "UserConfiguration";
            this.Padding = new Padding(4);
            this.Size = new Size(577, 438);
            this.DefaultContentPanel.ResumeLayout(false);
            this.panel6.ResumeLayout(false);
            this.pnlUserSettings.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.panel3.ResumeLayout(false);
            this.panel3.PerformLayout();
            this.panel4.ResumeLayout(false);
            this.panel5.ResumeLayout(false);
            ((ISupportInitialize)this.pnlProgress).EndInit();
            ((ISupportInitialize)this.pictureBox1).EndInit();
            this.ErrorPanel.ResumeLayout(false);
            this.ErrorPanel.PerformLayout();
            this.flowLayoutPanel1.ResumeLayout(false);
            this.flowLayoutPanel1.PerformLayout();
            this.ResumeLayout(false);
        }

        /// <summary>
        /// The retry link brings back the default content and starts a new refresh; the refresh is
        /// skipped if one is already running.
        /// </summary>
        private void linkLabel1_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            HideError();
            RefreshUserListAsync();
        }

        private void ErrorLinkLinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            // The link target comes from the label's Tag, and nothing is opened while that Tag is
            // unset.
            string link = (string)ErrorLink.Tag;

            if (link == null) return;

            System.Diagnostics.Process.Start(link);
        }

        /// <summary>
        /// Signature used to invoke the add and insert methods on the list view's thread.
        /// </summary>
        private delegate void AddListViewItemDelegate(ListViewItem item);
    }
}
