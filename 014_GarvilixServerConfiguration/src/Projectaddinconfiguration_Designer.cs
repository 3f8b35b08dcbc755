/*
 * Builds the control's layout: a top panel with the server check box and URL box, a second panel
 * with the write-back check box, and a bottom busy panel that starts hidden. Docking follows
 * reverse add order, so panel1 is added before panel3 yet sits below it.
 */
#pragma warning disable CS0109 // "new" is not needed
namespace Garvilix.Server.Configuration {
    public partial class ProjectAddInConfiguration {
        /// <summary>
        /// Left null, so Dispose skips it.
        /// </summary>
        private readonly System.ComponentModel.Container components = default;
        private System.Windows.Forms.TableLayoutPanel BusyIndicator;
        #region Vom Komponenten-Designer generierter Code

        /// <summary>
        /// Each container's layout is suspended until all properties are set. The marquee bar sits
        /// in the auto-sized middle column between two 50% columns, which centers it under the
        /// full-width label.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblPwaUrl = new System.Windows.Forms.Label();
            this.tbPwaUrl = new System.Windows.Forms.TextBox();
            this.BusyIndicator = new System.Windows.Forms.TableLayoutPanel();
            this.progressBar1 = new System.Windows.Forms.ProgressBar();
            this.label1 = new System.Windows.Forms.Label();
            this.panel3 = new System.Windows.Forms.Panel();
            this.label6 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.PrCProjectOnlineServerCheckBox = new System.Windows.Forms.CheckBox();
            this.panel1 = new System.Windows.Forms.Panel();
            this.label3 = new System.Windows.Forms.Label();
            this.PrCAllowESCTaskStartFinishChanges = new System.Windows.Forms.CheckBox();
            this.label2 = new System.Windows.Forms.Label();
            this.BusyIndicator.SuspendLayout();
            this.panel3.SuspendLayout();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblPwaUrl
            // 
            this.lblPwaUrl.Location = new System.Drawing.Point(37, 78);
            this.lblPwaUrl.Name = "lblPwaUrl";
            this.lblPwaUrl.Size = new System.Drawing.Size(162, 13);
            this.lblPwaUrl.TabIndex = 6;
            this.lblPwaUrl.Text = "Project Web App Url (optional):";
            // 
            // tbPwaUrl
            // 
            this.tbPwaUrl.Location = new System.Drawing.Point(40, 97);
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
            // panel3
            // 
            this.panel3.Controls.Add(this.label6);
            this.panel3.Controls.Add(this.label5);
            this.panel3.Controls.Add(this.tbPwaUrl);
            this.panel3.Controls.Add(this.lblPwaUrl);
            this.panel3.Controls.Add(this.PrCProjectOnlineServerCheckBox);
            this.panel3.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel3.Location = new System.Drawing.Point(0, 0);
            this.panel3.Name = "panel3";
            this.panel3.Size = new System.Drawing.Size(487, 127);
            this.panel3.TabIndex = 25;
            // 
            // label6
            // 
            this.label6.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.label6.Location = new System.Drawing.Point(40, 19);
            this.label6.Margin = new System.Windows.Forms.Padding(0, 0, 0, 13);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(437, 26);
            this.label6.TabIndex = 24;
            this.label6.Text = "If you use the Garvilix Add-In for Project with Project Online or Project Server," +
    " you can specify the PWA Url here.";
            // 
            // label5
            // 
            this.label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.Location = new System.Drawing.Point(0, 3);
            this.label5.Margin = new System.Windows.Forms.Padding(3);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(162, 13);
            this.label5.TabIndex = 23;
            this.label5.Text = "Project Online/Server";
            // 
            // PrCProjectOnlineServerCheckBox
            // 
            this.PrCProjectOnlineServerCheckBox.Location = new System.Drawing.Point(40, 53);
            this.PrCProjectOnlineServerCheckBox.Name = "PrCProjectOnlineServerCheckBox";
            this.PrCProjectOnlineServerCheckBox.Size = new System.Drawing.Size(447, 17);
            this.PrCProjectOnlineServerCheckBox.TabIndex = 20;
            this.PrCProjectOnlineServerCheckBox.Text = "Project Online/Server is used";
            this.PrCProjectOnlineServerCheckBox.UseVisualStyleBackColor = true;
            this.PrCProjectOnlineServerCheckBox.CheckedChanged += new System.EventHandler(this.PrCProjectOnlineServerCheckBox_CheckedChanged);
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.label2);
            this.panel1.Controls.Add(this.label3);
            this.panel1.Controls.Add(this.PrCAllowESCTaskStartFinishChanges);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel1.Location = new System.Drawing.Point(0, 127);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(487, 66);
            this.panel1.TabIndex = 26;
            // 
            // label3
            // 
            this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(0, 3);
            this.label3.Margin = new System.Windows.Forms.Padding(3);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(162, 13);
            this.label3.TabIndex = 23;
            this.label3.Text = "WriteBack Settings";
            // 
            // PrCAllowESCTaskStartFinishChanges
            // 
            this.PrCAllowESCTaskStartFinishChanges.Location = new System.Drawing.Point(40, 38);
            this.PrCAllowESCTaskStartFinishChanges.Name = "PrCAllowESCTaskStartFinishChanges";
            this.PrCAllowESCTaskStartFinishChanges.Size = new System.Drawing.Size(447, 17);
            this.PrCAllowESCTaskStartFinishChanges.TabIndex = 20;
            this.PrCAllowESCTaskStartFinishChanges.Text = "Allow changes to task start/finish dates in Outlook";
            this.PrCAllowESCTaskStartFinishChanges.UseVisualStyleBackColor = true;
            // 
            // label2
            // 
            this.label2.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.label2.Location = new System.Drawing.Point(40, 19);
            this.label2.Margin = new System.Windows.Forms.Padding(0, 0, 0, 13);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(437, 20);
            this.label2.TabIndex = 24;
            this.label2.Text = "Settings which only apply to Integration with the Garvilix Project Add-In.";
            // 
            // ProjectAddInConfiguration
            // 
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.BusyIndicator);
            this.Name = "ProjectAddInConfiguration";
            this.Size = new System.Drawing.Size(487, 264);
            this.BusyIndicator.ResumeLayout(false);
            this.panel3.ResumeLayout(false);
            this.panel3.PerformLayout();
            this.panel1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label lblPwaUrl;
        private System.Windows.Forms.ProgressBar progressBar1;
        private System.Windows.Forms.Panel panel3;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.CheckBox PrCProjectOnlineServerCheckBox;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.CheckBox PrCAllowESCTaskStartFinishChanges;
        private System.Windows.Forms.TextBox tbPwaUrl;
    }
}
#pragma warning restore CS0109 // "new" is not needed
