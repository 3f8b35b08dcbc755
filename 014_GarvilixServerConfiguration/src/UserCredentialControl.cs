using System;
using System.Drawing;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// The credentials a connection page uses for its server: either integrated sign-in (the
    /// account the service runs as, offered only when the constructor allows it) or a user name
    /// and password typed in here. A stored password is never shown again, so Password is empty
    /// unless a new one was entered.
    /// </summary>
    public class UserCredentialControl : UserControl
    {
        #region Construction

        /// <param name="offerIntegratedAuthentication">Shows the choice between integrated sign-in
        /// and specific credentials; without it, specific credentials are always used.</param>
        public UserCredentialControl(bool offerIntegratedAuthentication)
        {
            InitializeComponent();
            _OfferIntegratedAuthentication = offerIntegratedAuthentication;
            rbIntegrated.Visible = offerIntegratedAuthentication;
            rbSpecific.Visible = offerIntegratedAuthentication;
            UseIntegratedAuthentication = false;
        }

        #endregion

        #region Properties

        /// <summary>
        /// True when integrated sign-in is chosen; the user name and password boxes are disabled
        /// then. Always false when the constructor did not offer integrated sign-in.
        /// </summary>
        public bool UseIntegratedAuthentication
        {
            get { return _OfferIntegratedAuthentication && rbIntegrated.Checked; }
            set
            {
                rbIntegrated.Checked = value && _OfferIntegratedAuthentication;
                rbSpecific.Checked = !rbIntegrated.Checked;
            }
        }

        public string Username
        {
            get { return tbUsername.Text; }
            set { tbUsername.Text = value ?? string.Empty; }
        }

        /// <summary>
        /// The password entered since the page was loaded; empty when none was entered.
        /// </summary>
        public string Password
        {
            get { return tbPassword.Text; }
        }

        /// <summary>
        /// The text above the boxes that tells which account is wanted.
        /// </summary>
        public string CredentialDialogDescription
        {
            get { return lblDescription.Text; }
            set { lblDescription.Text = value; }
        }

        /// <summary>
        /// The name of the server the credentials are for, shown in the choice of sign-in.
        /// </summary>
        public string ServiceName
        {
            get { return _ServiceName; }
            set
            {
                _ServiceName = value;
                rbIntegrated.Text = "Connect to the " + value + " with the account of the Garvilix service";
                rbSpecific.Text = "Connect to the " + value + " with this account:";
            }
        }

        /// <summary>
        /// Set by the pages for a generic (non-Windows) credential; this control always takes the
        /// credential from its boxes.
        /// </summary>
        public bool RequestGenericCredential { get; set; }

        /// <summary>
        /// Set by the pages; the pages check the credential when they save, not this control.
        /// </summary>
        public bool ValidateGenericCredential { get; set; }

        #endregion

        #region Event Handlers

        private void rbIntegrated_CheckedChanged(object sender, EventArgs e)
        {
            tbUsername.Enabled = !rbIntegrated.Checked;
            tbPassword.Enabled = !rbIntegrated.Checked;
        }

        #endregion

        #region user interface

        private void InitializeComponent()
        {
            this.lblDescription = new Label();
            this.rbIntegrated = new RadioButton();
            this.rbSpecific = new RadioButton();
            this.lblUsername = new Label();
            this.tbUsername = new TextBox();
            this.lblPassword = new Label();
            this.tbPassword = new TextBox();
            this.SuspendLayout();
            // 
            // lblDescription
            // 
            this.lblDescription.Location = new Point(0, 0);
            this.lblDescription.Name = "lblDescription";
            this.lblDescription.Size = new Size(480, 30);
            this.lblDescription.TabIndex = 0;
            // 
            // rbIntegrated
            // 
            this.rbIntegrated.Location = new Point(0, 32);
            this.rbIntegrated.Name = "rbIntegrated";
            this.rbIntegrated.Size = new Size(480, 20);
            this.rbIntegrated.TabIndex = 1;
            this.rbIntegrated.Text = "Use integrated Windows authentication";
            this.rbIntegrated.CheckedChanged += new EventHandler(this.rbIntegrated_CheckedChanged);
            // 
            // rbSpecific
            // 
            this.rbSpecific.Location = new Point(0, 54);
            this.rbSpecific.Name = "rbSpecific";
            this.rbSpecific.Size = new Size(480, 20);
            this.rbSpecific.TabIndex = 2;
            this.rbSpecific.Text = "Use this account:";
            // 
            // lblUsername
            // 
            this.lblUsername.Location = new Point(16, 83);
            this.lblUsername.Name = "lblUsername";
            this.lblUsername.AutoSize = true;
            this.lblUsername.TabIndex = 3;
            this.lblUsername.Text = "User name:";
            // 
            // tbUsername
            // 
            this.tbUsername.Location = new Point(152, 80);
            this.tbUsername.Name = "tbUsername";
            this.tbUsername.Size = new Size(232, 20);
            this.tbUsername.TabIndex = 4;
            // 
            // lblPassword
            // 
            this.lblPassword.Location = new Point(16, 109);
            this.lblPassword.Name = "lblPassword";
            this.lblPassword.AutoSize = true;
            this.lblPassword.TabIndex = 5;
            this.lblPassword.Text = "Password:";
            // 
            // tbPassword
            // 
            this.tbPassword.Location = new Point(152, 106);
            this.tbPassword.Name = "tbPassword";
            this.tbPassword.Size = new Size(232, 20);
            this.tbPassword.TabIndex = 6;
            this.tbPassword.UseSystemPasswordChar = true;
            // 
            // UserCredentialControl
            // 
            this.BackColor = Color.White;
            this.Controls.Add(this.lblDescription);
            this.Controls.Add(this.rbIntegrated);
            this.Controls.Add(this.rbSpecific);
            this.Controls.Add(this.lblUsername);
            this.Controls.Add(this.tbUsername);
            this.Controls.Add(this.lblPassword);
            this.Controls.Add(this.tbPassword);
            this.Name = "UserCredentialControl";
            this.Size = new Size(487, 166);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        #region Data

        private readonly bool _OfferIntegratedAuthentication;
        private string _ServiceName;
        private Label lblDescription;
        private RadioButton rbIntegrated;
        private RadioButton rbSpecific;
        private Label lblUsername;
        private TextBox tbUsername;
        private Label lblPassword;
        private TextBox tbPassword;

        #endregion
    }
}
