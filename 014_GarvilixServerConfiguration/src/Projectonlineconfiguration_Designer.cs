/*
 * Places the URL label and box at the top, the credential control below them and a hidden busy
 * panel docked at the bottom. The credential control is constructed with false and starts with
 * integrated authentication off.
 */
#pragma warning disable CS0109 // "new" is not needed
namespace Garvilix.Server.Configuration {
    public partial class ProjectOnlineConfiguration {
        private readonly System.ComponentModel.Container components = default;
        private System.Windows.Forms.TableLayoutPanel BusyIndicator;
        private UserCredentialControl UserCredentials;
        #region Vom Komponenten-Designer generierter Code

        private void InitializeComponent()
        {
            this.lblPwaUrl = new System.Windows.Forms.Label();
            this.tbPwaUrl = new System.Windows.Forms.TextBox();
            this.BusyIndicator = new System.Windows.Forms.TableLayoutPanel();
            this.progressBar1 = new System.Windows.Forms.ProgressBar();
            this.label1 = new System.Windows.Forms.Label();
            this.UserCredentials = new Garvilix.Server.Configuration.UserCredentialControl(false);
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
            this.UserCredentials.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.UserCredentials.BackColor = System.Drawing.Color.White;
            this.UserCredentials.CredentialDialogDescription = "Please enter a username and password to access the Project Web App";
            this.UserCredentials.Location = new System.Drawing.Point(0, 52);
            this.UserCredentials.Name = "UserCredentials";
            this.UserCredentials.RequestGenericCredential = false;
            this.UserCredentials.ServiceName = "Project Web App";
            this.UserCredentials.Size = new System.Drawing.Size(487, 166);
            this.UserCredentials.TabIndex = 8;
            this.UserCredentials.UseIntegratedAuthentication = false;
            this.UserCredentials.Username = null;
            this.UserCredentials.ValidateGenericCredential = true;
            this.UserCredentials.Load += new System.EventHandler(this.UserCredentials_Load);
            // 
            // ProjectOnlineConfiguration
            // 
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.BusyIndicator);
            this.Controls.Add(this.UserCredentials);
            this.Controls.Add(this.lblPwaUrl);
            this.Controls.Add(this.tbPwaUrl);
            this.Name = "ProjectOnlineConfiguration";
            this.Size = new System.Drawing.Size(487, 264);
            this.BusyIndicator.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label lblPwaUrl;
        private System.Windows.Forms.ProgressBar progressBar1;
        private System.Windows.Forms.TextBox tbPwaUrl;
    }
}
#pragma warning restore CS0109 // "new" is not needed
