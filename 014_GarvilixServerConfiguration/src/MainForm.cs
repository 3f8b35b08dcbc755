/*
 * Runs a Windows Forms configuration tool that builds a tree of category nodes, each holding leaf
 * nodes that carry a configuration dialog in their Tag. It loads one shared configuration row into
 * every dialog and shows the selected dialog in the content panel. At startup the row comes from
 * Helper and passes semantic validation, and the process exits if no row is returned. Saving walks
 * the tree on a thread-pool thread, asking each dialog to save, then re-validates the shared row,
 * reloads the dialogs when validation reports messages, and hands changes to Helper. The _Saving
 * flag keeps one save running at a time and blocks ordinary tree selection meanwhile.
 */
using System;
using System.Threading;
using System.Text;
using System.Windows.Forms;
using System.IO;


namespace Garvilix.Server.Configuration
{
   using System.Drawing;
   using System.Net.Security;
   using System.Security.Cryptography.X509Certificates;
   using System.Diagnostics;
   
   public sealed class MainForm : Form
   {
      /// <summary>
      /// The shared row is handed to every dialog by ConfigureNodes and re-validated by ref after
      /// each save, so validation may replace it.
      /// </summary>
      ConfigData.ConfigRow _Configuration;
      private ITraceLog _traceLog;
      /// <summary>
      /// Holds 0 when idle and 1 while a save runs. SaveConfigurationAsync sets it atomically, and
      /// BeforeSelect reads it to block navigation.
      /// </summary>
      private int _Saving;
      private Helper _helper;

      private System.ComponentModel.IContainer components;
      private Button SaveButton;
      private Button CloseButton;
      private Button SaveAndCloseButton;
      private Panel panel1;
      private Panel panel24;
      private Panel CommandBar;
      private Panel MarqueePanel;
      private PictureBox pnlProgress;
      private Label label2;
      private Panel panel7;
      internal Label Label4;
      internal PictureBox PictureBox1;
      private Panel panel4;
      private TreeView tvNodes;
      private Panel panel2;
      private Panel panel8;
      private Panel panel5;
      private Panel panel6;
      private Panel pnlContent;
      private Panel spacer1;
      private Panel panel3;
      private Label lblCaption;

      public MainForm()
      {
         InitializeComponent();
         // The callback is registered on ServicePointManager, so it covers every HTTPS request
         // this process sends through the framework's web request classes, not only this form's.
         System.Net.ServicePointManager
            .ServerCertificateValidationCallback = ServerCertificateValidationCallback;
         
         this._traceLog = new TraceLog(Caller.WindowsService);
         // Helper gets the trace log before Init runs, because Init takes Helper's
         // diagnostic-logging setting and uses Error as its level.
         this._helper = new Helper(ref this._traceLog);
         this._traceLog.Init(this._helper.DiagnosticLoggingEnabled(), LogEntryType.Error);
         this._Configuration = this.LoadConfiguration();
         // A null row ends the process with exit code 0 once the message is closed, so the steps
         // below run only with a configuration.
         if (this._Configuration == null)
         {
            MessageBox.Show(this
                          , "The configuration file could not be found. Please reinstall the application"
                          , "Error loading configuration"
                          , MessageBoxButtons.OK
                          , MessageBoxIcon.Hand);
            Environment.Exit(0);
         }

         // The nodes must exist before ConfigureNodes, which finds each dialog through its node's
         // Tag.
         this.CreateNodes();
         this.ConfigureNodes(this._Configuration);
         this.tvNodes.ExpandAll();
      }

      /// <summary>
      /// Returning false rejects the TLS connection. Only HttpWebRequest senders have their error
      /// recorded, keyed by request URI; other senders are rejected without a record.
      /// </summary>
      bool ServerCertificateValidationCallback(object sender, X509Certificate certificate, X509Chain chain, SslPolicyErrors sslPolicyErrors)
      {
         // If the certificate is a valid, signed certificate, return true.
         if (sslPolicyErrors == SslPolicyErrors.None)
            return true;

         var webRequest = sender as System.Net.HttpWebRequest;
         if (webRequest == null)
            return false;

         // Add the error to the list.
         SslValidationErrors.Set(webRequest.RequestUri, new CertificateStatus(sslPolicyErrors, chain));

         // Do not allow this client to communicate with unauthenticated servers.
         return false;
      }

    


      /// <summary>
      /// Semantic validation may replace the row through ref, and that row is what gets returned.
      /// Any non-blank message text is shown modally, after which Helper pushes server settings if
      /// they changed.
      /// </summary>
      private ConfigData.ConfigRow LoadConfiguration()
      {
         ConfigData.ConfigRow config = _helper.ConfigItems();
         Tuple<string, bool> validationResult = Helper.SemanticConfigValidation(ref config, true);

         if (!string.IsNullOrWhiteSpace(validationResult.Item1))
         {
            var messages = new MessageForm(validationResult.Item1);
            messages.ShowDialog();
            _helper.ServerSettingsUpdateIfHasChanges();
         }
         return config;

      }

      /// <summary>
      /// Category nodes are top-level, bold and use image 0. They carry no Tag, so BeforeSelect
      /// never lets them be selected. The trailing spaces widen the text that is drawn bold.
      /// </summary>
      private TreeNode CreateCategoryNode(string name)
      {
         TreeNode result = this.tvNodes.Nodes.Add(name + "   ");
         result.NodeFont = new Font(this.tvNodes.Font, FontStyle.Bold);
         result.ImageIndex = 0;
         result.SelectedImageIndex = 0;

         return result;
      }

      /// <summary>
      /// The Tag is cast to IConfigurationDialog to load and save, and to UserControl to be shown,
      /// so a dialog needs both to appear in the content panel.
      /// </summary>
      private static TreeNode CreateConfigurationNode(string name, IConfigurationDialog dialog, TreeNode categoryNode)
      {
         TreeNode result = categoryNode.Nodes.Add(name);
         result.Tag = dialog;
         return result;
      }

      private void CreateNodes()
      {

         // The try/finally makes sure painting resumes through EndUpdate even if a dialog
         // constructor throws part-way through building the tree.
         this.tvNodes.BeginUpdate();
         try
         {
            TreeNode category;
            TreeNode selectedNode;

            category = this.CreateCategoryNode(Properties.Resources.tvNodeCategoryStatus);

            selectedNode = CreateConfigurationNode(Properties.Resources.tvNodeConfigServices,
                                                new ServicesStatus(),
                                                category);


            // Makes the services status node the initial selection, so its page is the first one
            // shown.
            tvNodes.SelectedNode = selectedNode;   // this is the first selected Nodes if more than one is created


            CreateConfigurationNode(Properties.Resources.tvNodeConfigLogs,
                                                new LogsView(),
                                                category);



            category = this.CreateCategoryNode(Properties.Resources.tvNodeCategorySettings);

            CreateConfigurationNode(Properties.Resources.tvNodeConfigServerSettings,
                                                new ServerSettings(),
                                                category);


            // Of all the dialogs, only this one receives the trace log by ref and the form itself.
            CreateConfigurationNode(Properties.Resources.tvNodeConfigUserSettings,
                                                new UserConfiguration(ref this._traceLog,this),
                                                category);


            category = this.CreateCategoryNode(Properties.Resources.tvNodeCategoryConnections);

            CreateConfigurationNode(Properties.Resources.tvNodeConfigPlanningSource,
                                                new ProjectServerConnection(),
                                                category);

            CreateConfigurationNode(Properties.Resources.tvNodeConfigUserSource,
                                                new ExchangeConnection(),
                                                category);



            this.tvNodes.ExpandAll();

         }
         finally
         {
            this.tvNodes.EndUpdate();
            this.tvNodes.Update();
         }
      }

      /// <summary>
      /// Starts from the top-level categories; ConfigureNode recurses into their children.
      /// </summary>
      private void ConfigureNodes(ConfigData.ConfigRow configuration)
      {
         foreach (TreeNode node in this.tvNodes.Nodes)
            ConfigureNode(node, configuration);
      }

      /// <summary>
      /// Works depth-first, loading a node's own dialog before its children. A failure is written
      /// to the Windows event log and shown in a message box, then the walk continues, so one
      /// failing dialog does not stop the rest from loading.
      /// </summary>
      private static void ConfigureNode(TreeNode node, ConfigData.ConfigRow configuration)
      {
         var dialog = node.Tag as IConfigurationDialog;

         if (dialog != null)
         {
            try
            {
               dialog.LoadConfiguration(configuration);
            }
            catch (Exception ex)
            {
               EventLog.WriteEntry("Welrovel.ServerConfig.LoadCfg",
                  "LoadConfiguration of dialog " + node.Tag + " fails: " + ex.Message, EventLogEntryType.Error);

               MessageBox.Show(ex.Message,"Garvilix Server Configuration",MessageBoxButtons.OK,MessageBoxIcon.Hand);
            }
         }

         foreach (TreeNode child in node.Nodes)
            ConfigureNode(child, configuration);
      }

      /// <summary>
      /// Setting the trace-log field to null makes a repeated Dispose skip it.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         // Clean up any components being used.
         if (disposing)
         {
            if (this.components != null)
               this.components.Dispose();

            if (this._traceLog != null)
            {
               this._traceLog.Dispose();
               this._traceLog = null;
            }

         }
         // Do not forget to call the base class implementation
         base.Dispose(disposing);
      }

      /// <summary>
      /// Any exception that escapes the form, including one from the MainForm constructor, is shown
      /// with its stack trace, and then Main returns.
      /// </summary>
      [STAThread]
      static void Main()
      {
         try
         {
            Application.Run(new MainForm());
         }
         catch (Exception ex)
         {
            MessageBox.Show(String.Format("{0}\r\n{1}", ex.Message, ex.StackTrace));
         }
      }

      /// <summary>
      /// Marshals to the UI thread when needed. The content and caption are cleared before the Tag
      /// is checked, so a node without a UserControl leaves the panel empty. Each node reuses the
      /// same dialog instance, so page state persists across selections.
      /// </summary>
      private void ConfigurationNodesAfterSelect(object sender, TreeViewEventArgs e)
      {
         if (this.InvokeRequired)
         {
            this.Invoke(new TreeViewEventHandler(this.ConfigurationNodesAfterSelect), new object[] { sender, e });
            return;
         }

         var uc = e.Node.Tag as UserControl;

         this.pnlContent.Controls.Clear();
         this.lblCaption.Text = "";

         if (uc == null)
            return;

         uc.Dock = DockStyle.Fill;
         this.pnlContent.Controls.Add(uc);
         this.lblCaption.Text = e.Node.Text;
      }

      private void SaveAndCloseButtonClick(object sender, EventArgs e)
      {
         this.SaveConfigurationAsync(true);
      }

      private void SaveButtonClick(object sender, EventArgs e)
      {
         this.SaveConfigurationAsync(false);
      }

      /// <summary>
      /// Interlocked.Exchange returns the previous value. A 0 means this call claimed the save,
      /// while a 1 means a save is already running, so the click is ignored. The UI is disabled
      /// before the work is queued.
      /// </summary>
      private void SaveConfigurationAsync(bool closeApplication)
      {
         if (Interlocked.Exchange(ref this._Saving, 1) == 1)
            return;

         this.CommandBar.Enabled = false;
         this.pnlContent.Enabled = false;
         this.MarqueePanel.Visible = true;
         this.UseWaitCursor = true;

         ThreadPool.QueueUserWorkItem(this.SaveConfigurationAsyncInternal, closeApplication);
      }

      /// <summary>
      /// Runs on a thread-pool thread, with closeApplication passed in as a boxed bool.
      /// </summary>
      private void SaveConfigurationAsyncInternal(object state)
      {
         bool closeApplication = (bool)state;
         

         try
         {

            // SaveConfiguration rethrows at the first failing dialog, which stops the walk and
            // falls into the catch below.
            foreach (TreeNode node in this.tvNodes.Nodes)
               this.SaveConfiguration(node);

            // Re-validates the shared row by ref. If there are messages, the dialogs are reloaded
            // on the UI thread so they show the validated values.
            Tuple<string, bool> validationResult = Helper.SemanticConfigValidation(ref _Configuration, true); 
            if (!string.IsNullOrWhiteSpace(validationResult.Item1))
            {

               var messages = new MessageForm(validationResult.Item1);
               messages.ShowDialog();
               this.Invoke(new Action(() => ConfigureNodes(this._Configuration)));
            }


            _helper.ServerSettingsUpdateIfHasChanges();

         }

         catch (Exception ex)
         {
            this.DisplayError(ex);
            // This return skips Application.Exit, so a failed "Ok" leaves the application open.
            // The finally block still runs first and re-enables the UI.
            return;
         }
         finally
         {
            // Cleared before the UI is re-enabled, so selection rules relax in BeforeSelect as
            // soon as this line runs.
            this._Saving = 0;

            this.Invoke(new Action(() => {
                                            this.CommandBar.Enabled = true;
                                            this.pnlContent.Enabled = true;
                                            this.MarqueePanel.Visible = false;
                                            this.UseWaitCursor = false;
                                          }));
         }
         // Reached only when the save completed without an exception.
         if (closeApplication)
            Application.Exit();
      }

      /// <summary>
      /// OperationCanceledException and its subclasses produce no message. Calls from other threads
      /// are marshalled to the UI thread, and a DllNotFoundException gets an extra explanatory line
      /// before its own message.
      /// </summary>
      public void DisplayError(Exception ex)
      {
         if (ex is OperationCanceledException)
            return;

         if (this.InvokeRequired)
         {
            this.Invoke(new Action<Exception>(this.DisplayError), ex);
            return;
         }

         var sb = new StringBuilder();

         if (ex is DllNotFoundException)
            sb.AppendLine("Garvilix Server could not load some needed files. A DLL File is missing or damaged. Please fix this error by locating the missing DLL File or reinstall Garvilix Server.");

         sb.AppendLine(ex.Message);
         sb.AppendLine();

         if (!string.IsNullOrEmpty(ex.HelpLink))
            sb.AppendLine("HelpLink: " + ex.HelpLink);


         MessageBox.Show(this, sb.ToString(), "Garvilix Server configuration", MessageBoxButtons.OK, MessageBoxIcon.Error);
      }

      /// <summary>
      /// Cancelling every collapse keeps the tree fully expanded, which fits the hidden plus/minus
      /// buttons.
      /// </summary>
      private void ConfigurationNodesBeforeCollapse(object sender, TreeViewCancelEventArgs e)
      {
         e.Cancel = true;
      }

      /// <summary>
      /// True only while SaveConfiguration selects a failing node, letting that programmatic
      /// selection past BeforeSelect during a save.
      /// </summary>
      private bool _IsPriorityNodeSelection;

      /// <summary>
      /// Two rules apply here: during a save, only priority selections pass, and nodes with no Tag
      /// (the categories) are never selectable.
      /// </summary>
      private void ConfigurationNodesBeforeSelect(object sender, TreeViewCancelEventArgs e)
      {
         if (this._Saving != 0)
         {
            if (!this._IsPriorityNodeSelection)
               e.Cancel = true;
         }

         if (e.Node.Tag == null)
            e.Cancel = true;
      }

      private void CancelButtonClick(object sender, EventArgs e)
      {
         this.Close();
      }

      /// <summary>
      /// If a dialog's save throws, the tree jumps to that dialog's node on the UI thread, using
      /// the priority flag to pass BeforeSelect. The exception is then rethrown so the whole save
      /// aborts.
      /// </summary>
      private void SaveConfiguration(TreeNode node)
      {
         var control = node.Tag as IConfigurationDialog;

         if (control != null)
         {
            try
            {
               control.SaveConfiguration();
            }
            catch
            {

               this.Invoke(new Action(() =>
               {
                  this._IsPriorityNodeSelection = true;
                  node.TreeView.SelectedNode = node;
                  this._IsPriorityNodeSelection = false;
               }));

               throw;
            }
         }


         foreach (TreeNode child in node.Nodes)
            this.SaveConfiguration(child);
      }

      /// <summary>
      /// Lays out a white header on top and a bottom bar with the buttons on the right and a hidden
      /// progress marquee on the left. Below the header sit the tree on the left, a 1-pixel
      /// separator, and a captioned content area. Enter triggers Ok and Escape triggers Cancel.
      /// </summary>
      private void InitializeComponent()
      {
         System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
         this.panel1 = new Panel();
         this.Label4 = new Label();
         this.PictureBox1 = new PictureBox();
         this.panel7 = new Panel();
         this.panel24 = new Panel();
         this.CommandBar = new Panel();
         this.SaveAndCloseButton = new Button();
         this.CloseButton = new Button();
         this.SaveButton = new Button();
         this.MarqueePanel = new Panel();
         this.label2 = new Label();
         this.pnlProgress = new PictureBox();
         this.panel4 = new Panel();
         this.tvNodes = new TreeView();
         this.panel2 = new Panel();
         this.panel8 = new Panel();
         this.panel5 = new Panel();
         this.panel6 = new Panel();
         this.pnlContent = new Panel();
         this.spacer1 = new Panel();
         this.panel3 = new Panel();
         this.lblCaption = new Label();
         this.panel1.SuspendLayout();
         ((System.ComponentModel.ISupportInitialize)(this.PictureBox1)).BeginInit();
         this.panel24.SuspendLayout();
         this.CommandBar.SuspendLayout();
         this.MarqueePanel.SuspendLayout();
         ((System.ComponentModel.ISupportInitialize)(this.pnlProgress)).BeginInit();
         this.panel4.SuspendLayout();
         this.panel2.SuspendLayout();
         this.panel5.SuspendLayout();
         this.panel6.SuspendLayout();
         this.panel3.SuspendLayout();
         this.SuspendLayout();
         // 
         // panel1
         // 
         this.panel1.BackColor = Color.White;
         this.panel1.Controls.Add(this.Label4);
         this.panel1.Controls.Add(this.PictureBox1);
         this.panel1.Controls.Add(this.panel7);
         this.panel1.Dock = DockStyle.Top;
         this.panel1.Location = new Point(0, 0);
         this.panel1.Name = "panel1";
         this.panel1.Size = new Size(742, 48);
         this.panel1.TabIndex = 2;
         // 
         // Label4
         // 
         this.Label4.BackColor = Color.White;
         this.Label4.Dock = DockStyle.Fill;
         this.Label4.Font = new Font("Microsoft Sans Serif", 11.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
         this.Label4.Location = new Point(56, 0);
         this.Label4.Name = "Label4";
         this.Label4.Padding = new Padding(4, 0, 0, 0);
         this.Label4.Size = new Size(686, 48);
         this.Label4.TabIndex = 10;
         this.Label4.Text = "Garvilix Server Configuration";
         this.Label4.TextAlign = ContentAlignment.MiddleLeft;
         // 
         // PictureBox1
         // 
         this.PictureBox1.Dock = DockStyle.Left;
         this.PictureBox1.Image = ((Image)(resources.GetObject("PictureBox1.Image")));
         this.PictureBox1.Location = new Point(8, 0);
         this.PictureBox1.Name = "PictureBox1";
         this.PictureBox1.Size = new Size(48, 48);
         this.PictureBox1.TabIndex = 9;
         this.PictureBox1.TabStop = false;
         // 
         // panel7
         // 
         this.panel7.BackColor = Color.White;
         this.panel7.Dock = DockStyle.Left;
         this.panel7.Location = new Point(0, 0);
         this.panel7.Name = "panel7";
         this.panel7.Size = new Size(8, 48);
         this.panel7.TabIndex = 8;
         // 
         // panel24
         // 
         this.panel24.Controls.Add(this.CommandBar);
         this.panel24.Controls.Add(this.MarqueePanel);
         this.panel24.Dock = DockStyle.Bottom;
         this.panel24.Location = new Point(0, 617);
         this.panel24.Name = "panel24";
         this.panel24.Size = new Size(742, 32);
         this.panel24.TabIndex = 6;
         // 
         // CommandBar
         // 
         this.CommandBar.Controls.Add(this.SaveAndCloseButton);
         this.CommandBar.Controls.Add(this.CloseButton);
         this.CommandBar.Controls.Add(this.SaveButton);
         this.CommandBar.Dock = DockStyle.Right;
         this.CommandBar.Location = new Point(388, 0);
         this.CommandBar.Name = "CommandBar";
         this.CommandBar.Size = new Size(354, 32);
         this.CommandBar.TabIndex = 4;
         // 
         // SaveAndCloseButton
         // 
         this.SaveAndCloseButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
         this.SaveAndCloseButton.DialogResult = DialogResult.OK;
         this.SaveAndCloseButton.FlatStyle = FlatStyle.System;
         this.SaveAndCloseButton.Location = new Point(112, 6);
         this.SaveAndCloseButton.Name = "SaveAndCloseButton";
         this.SaveAndCloseButton.Size = new Size(75, 23);
         this.SaveAndCloseButton.TabIndex = 0;
         this.SaveAndCloseButton.Text = "&Ok";
         this.SaveAndCloseButton.Click += new EventHandler(this.SaveAndCloseButtonClick);
         // 
         // CloseButton
         // 
         this.CloseButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
         this.CloseButton.DialogResult = DialogResult.Cancel;
         this.CloseButton.FlatStyle = FlatStyle.System;
         this.CloseButton.Location = new Point(193, 6);
         this.CloseButton.Name = "CloseButton";
         this.CloseButton.Size = new Size(75, 23);
         this.CloseButton.TabIndex = 0;
         this.CloseButton.Text = "&Cancel";
         this.CloseButton.Click += new EventHandler(this.CancelButtonClick);
         // 
         // SaveButton
         // 
         this.SaveButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
         this.SaveButton.FlatStyle = FlatStyle.System;
         this.SaveButton.Location = new Point(274, 6);
         this.SaveButton.Name = "SaveButton";
         this.SaveButton.Size = new Size(75, 23);
         this.SaveButton.TabIndex = 0;
         this.SaveButton.Text = "&Apply";
         this.SaveButton.Click += new EventHandler(this.SaveButtonClick);
         // 
         // MarqueePanel
         // 
         this.MarqueePanel.Controls.Add(this.label2);
         this.MarqueePanel.Controls.Add(this.pnlProgress);
         this.MarqueePanel.Dock = DockStyle.Left;
         this.MarqueePanel.Location = new Point(0, 0);
         this.MarqueePanel.Name = "MarqueePanel";
         this.MarqueePanel.Size = new Size(230, 32);
         this.MarqueePanel.TabIndex = 3;
         this.MarqueePanel.Visible = false;
         // 
         // label2
         // 
         this.label2.AutoSize = true;
         this.label2.Font = new Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
         this.label2.Location = new Point(59, 8);
         this.label2.Name = "label2";
         this.label2.Size = new Size(150, 13);
         this.label2.TabIndex = 2;
         this.label2.Text = "Validating configuration...";
         // 
         // pnlProgress
         // 
         this.pnlProgress.Image = ((Image)(resources.GetObject("pnlProgress.Image")));
         this.pnlProgress.Location = new Point(8, 8);
         this.pnlProgress.Name = "pnlProgress";
         this.pnlProgress.Size = new Size(48, 16);
         this.pnlProgress.TabIndex = 1;
         this.pnlProgress.TabStop = false;
         // 
         // panel4
         // 
         this.panel4.BackColor = Color.White;
         this.panel4.Controls.Add(this.tvNodes);
         this.panel4.Dock = DockStyle.Fill;
         this.panel4.Location = new Point(4, 9);
         this.panel4.Name = "panel4";
         this.panel4.Padding = new Padding(1);
         this.panel4.Size = new Size(184, 560);
         this.panel4.TabIndex = 1;
         // 
         // tvNodes
         // 
         this.tvNodes.BackColor = Color.White;
         this.tvNodes.BorderStyle = BorderStyle.None;
         this.tvNodes.Dock = DockStyle.Fill;
         this.tvNodes.FullRowSelect = true;
         this.tvNodes.HideSelection = false;
         this.tvNodes.ItemHeight = 24;
         this.tvNodes.Location = new Point(1, 1);
         this.tvNodes.Name = "tvNodes";
         this.tvNodes.ShowLines = false;
         this.tvNodes.ShowPlusMinus = false;
         this.tvNodes.ShowRootLines = false;
         this.tvNodes.Size = new Size(182, 558);
         this.tvNodes.TabIndex = 0;
         this.tvNodes.BeforeCollapse += new TreeViewCancelEventHandler(this.ConfigurationNodesBeforeCollapse);
         this.tvNodes.BeforeSelect += new TreeViewCancelEventHandler(this.ConfigurationNodesBeforeSelect);
         this.tvNodes.AfterSelect += new TreeViewEventHandler(this.ConfigurationNodesAfterSelect);
         // 
         // panel2
         // 
         this.panel2.BackColor = Color.White;
         this.panel2.Controls.Add(this.panel4);
         this.panel2.Dock = DockStyle.Left;
         this.panel2.Location = new Point(0, 48);
         this.panel2.Name = "panel2";
         this.panel2.Padding = new Padding(4, 9, 4, 0);
         this.panel2.Size = new Size(192, 569);
         this.panel2.TabIndex = 3;
         // 
         // panel8
         // 
         this.panel8.BorderStyle = BorderStyle.FixedSingle;
         this.panel8.Dock = DockStyle.Left;
         this.panel8.Location = new Point(192, 48);
         this.panel8.Name = "panel8";
         this.panel8.Size = new Size(1, 569);
         this.panel8.TabIndex = 7;
         // 
         // panel5
         // 
         this.panel5.Controls.Add(this.panel6);
         this.panel5.Dock = DockStyle.Fill;
         this.panel5.Location = new Point(193, 48);
         this.panel5.Name = "panel5";
         this.panel5.Padding = new Padding(2, 10, 0, 1);
         this.panel5.Size = new Size(549, 569);
         this.panel5.TabIndex = 8;
         // 
         // panel6
         // 
         this.panel6.BackColor = Color.White;
         this.panel6.Controls.Add(this.pnlContent);
         this.panel6.Controls.Add(this.spacer1);
         this.panel6.Controls.Add(this.panel3);
         this.panel6.Dock = DockStyle.Fill;
         this.panel6.Location = new Point(2, 10);
         this.panel6.Name = "panel6";
         this.panel6.Padding = new Padding(1);
         this.panel6.Size = new Size(547, 558);
         this.panel6.TabIndex = 7;
         // 
         // pnlContent
         // 
         this.pnlContent.BackColor = Color.White;
         this.pnlContent.Dock = DockStyle.Fill;
         this.pnlContent.Location = new Point(1, 35);
         this.pnlContent.Name = "pnlContent";
         this.pnlContent.Padding = new Padding(4);
         this.pnlContent.Size = new Size(545, 522);
         this.pnlContent.TabIndex = 6;
         // 
         // spacer1
         // 
         this.spacer1.BackColor = Color.White;
         this.spacer1.Dock = DockStyle.Top;
         this.spacer1.Location = new Point(1, 25);
         this.spacer1.Name = "spacer1";
         this.spacer1.Size = new Size(545, 10);
         this.spacer1.TabIndex = 5;
         // 
         // panel3
         // 
         this.panel3.BackColor = Color.White;
         this.panel3.Controls.Add(this.lblCaption);
         this.panel3.Dock = DockStyle.Top;
         this.panel3.Font = new Font("Tahoma", 12F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
         this.panel3.ForeColor = SystemColors.Window;
         this.panel3.Location = new Point(1, 1);
         this.panel3.Name = "panel3";
         this.panel3.Padding = new Padding(4, 4, 4, 0);
         this.panel3.Size = new Size(545, 24);
         this.panel3.TabIndex = 4;
         // 
         // lblCaption
         // 
         this.lblCaption.BackColor = Color.White;
         this.lblCaption.Dock = DockStyle.Fill;
         this.lblCaption.Font = new Font("Tahoma", 12F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
         this.lblCaption.ForeColor = Color.Black;
         this.lblCaption.Location = new Point(4, 4);
         this.lblCaption.Name = "lblCaption";
         this.lblCaption.Size = new Size(537, 20);
         this.lblCaption.TabIndex = 0;
         this.lblCaption.Text = "label1";
         // 
         // MainForm
         // 
         this.AcceptButton = this.SaveAndCloseButton;
         this.AutoScaleBaseSize = new Size(5, 14);
         this.BackColor = Color.White;
         this.CancelButton = this.CloseButton;
         this.ClientSize = new Size(742, 649);
         this.Controls.Add(this.panel5);
         this.Controls.Add(this.panel8);
         this.Controls.Add(this.panel2);
         this.Controls.Add(this.panel1);
         this.Controls.Add(this.panel24);
         this.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
         this.FormBorderStyle = FormBorderStyle.FixedSingle;
         this.Icon = ((Icon)(resources.GetObject("$this.Icon")));
         this.MaximizeBox = false;
         this.MinimizeBox = false;
         this.MinimumSize = new Size(750, 500);
         this.Name = "MainForm";
         this.StartPosition = FormStartPosition.CenterScreen;
         this.Text = "Garvilix Server Configuration";
         this.panel1.ResumeLayout(false);
         ((System.ComponentModel.ISupportInitialize)(this.PictureBox1)).EndInit();
         this.panel24.ResumeLayout(false);
         this.CommandBar.ResumeLayout(false);
         this.MarqueePanel.ResumeLayout(false);
         this.MarqueePanel.PerformLayout();
         ((System.ComponentModel.ISupportInitialize)(this.pnlProgress)).EndInit();
         this.panel4.ResumeLayout(false);
         this.panel2.ResumeLayout(false);
         this.panel5.ResumeLayout(false);
         this.panel6.ResumeLayout(false);
         this.panel3.ResumeLayout(false);
         this.ResumeLayout(false);
      }
   }
}
