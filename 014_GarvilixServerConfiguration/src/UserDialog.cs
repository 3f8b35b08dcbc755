/*
 * Modal user name and password prompt. OK and Cancel set DialogResult, and AcceptButton and
 * CancelButton bind Enter and Escape to them, so the caller reads Username and Password once
 * ShowDialog returns OK. The caller can prefill only the user name, because Password has no
 * setter.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// The simple user name and password prompt used where the system credential prompt is not
    /// available.
    /// </summary>
    public sealed class UserDialog : Form
    {
        private Label lblUsername;
        private TextBox tbUsername;
        private Label lblPassword;
        private TextBox tbPassword;
        private Button OkButton;
        private Button CancelDialogButton;

        public UserDialog()
        {
            InitializeComponent();
        }

        public string Username
        {
            get { return tbUsername.Text; }
            set { tbUsername.Text = value ?? string.Empty; }
        }

        public string Password
        {
            get { return tbPassword.Text; }
        }

        private void InitializeComponent()
        {
            this.lblUsername = new Label();
            this.tbUsername = new TextBox();
            this.lblPassword = new Label();
            this.tbPassword = new TextBox();
            this.OkButton = new Button();
            this.CancelDialogButton = new Button();
            this.SuspendLayout();
            // 
            // lblUsername
            // 
            this.lblUsername.Location = new Point(12, 15);
            this.lblUsername.Name = "lblUsername";
            this.lblUsername.AutoSize = true;
            this.lblUsername.Text = "User name:";
            // 
            // tbUsername
            // 
            this.tbUsername.Location = new Point(108, 12);
            this.tbUsername.Name = "tbUsername";
            this.tbUsername.Size = new Size(220, 20);
            this.tbUsername.TabIndex = 0;
            // 
            // lblPassword
            // 
            this.lblPassword.Location = new Point(12, 41);
            this.lblPassword.Name = "lblPassword";
            this.lblPassword.AutoSize = true;
            this.lblPassword.Text = "Password:";
            // 
            // tbPassword
            // 
            this.tbPassword.Location = new Point(108, 38);
            this.tbPassword.Name = "tbPassword";
            this.tbPassword.Size = new Size(220, 20);
            this.tbPassword.TabIndex = 1;
            this.tbPassword.UseSystemPasswordChar = true;
            // 
            // OkButton
            // 
            this.OkButton.DialogResult = DialogResult.OK;
            this.OkButton.Location = new Point(172, 70);
            this.OkButton.Name = "OkButton";
            this.OkButton.Size = new Size(75, 23);
            this.OkButton.TabIndex = 2;
            this.OkButton.Text = "OK";
            // 
            // CancelDialogButton
            // 
            this.CancelDialogButton.DialogResult = DialogResult.Cancel;
            this.CancelDialogButton.Location = new Point(253, 70);
            this.CancelDialogButton.Name = "CancelDialogButton";
            this.CancelDialogButton.Size = new Size(75, 23);
            this.CancelDialogButton.TabIndex = 3;
            this.CancelDialogButton.Text = "Cancel";
            // 
            // UserDialog
            // 
            this.AcceptButton = this.OkButton;
            this.CancelButton = this.CancelDialogButton;
            this.ClientSize = new Size(340, 105);
            this.Controls.Add(this.lblUsername);
            this.Controls.Add(this.tbUsername);
            this.Controls.Add(this.lblPassword);
            this.Controls.Add(this.tbPassword);
            this.Controls.Add(this.OkButton);
            this.Controls.Add(this.CancelDialogButton);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MinimizeBox = false;
            this.MaximizeBox = false;
            this.Name = "UserDialog";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Garvilix server configuration";
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
