// Stand-in for InfiniTec.Security's credential prompt (Windows CredUI), which no registry serves
// and Mono lacks: a plain WinForms dialog asking for a user name and password.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace InfiniTec.Security
{
    /// <summary>
    /// How the credential prompt behaves.
    /// </summary>
    [Flags]
    public enum QueryCredentialOptions
    {
        None = 0,
        IncorrectPassword = 0x1,
        ExcludeCertificates = 0x8,
        ExpectConfirmation = 0x20,
        GenericCredentials = 0x40,
        AlwaysShowUI = 0x80,
        Persist = 0x1000,
        ShowSaveCheckBox = 0x40000
    }

    /// <summary>
    /// Asks for a user name and password. ShowSaveCheckBox shows the "Remember my password" box,
    /// and IncorrectPassword tells that the last password entered was rejected. Nothing is stored.
    /// </summary>
    public class QueryCredentialDialog : Component
    {
        public string CaptionText { get; set; }

        public Image Image { get; set; }

        public string MessageText { get; set; }

        /// <summary>
        /// Only IncorrectPassword and ShowSaveCheckBox change this stub's dialog. The other flags,
        /// such as Persist, ExpectConfirmation and AlwaysShowUI, are kept but have no effect here,
        /// whereas Windows CredUI acts on them.
        /// </summary>
        public QueryCredentialOptions Options { get; set; }

        public string TargetName { get; set; }

        public string Username { get; set; }

        public string Password { get; set; }

        public bool SavePassword { get; set; }

        /// <summary>
        /// On OK, Username, Password and SavePassword hold what was entered.
        /// </summary>
        public DialogResult ShowDialog(IWin32Window owner)
        {
            using (var form = new Form())
            {
                var layout = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 2, Padding = new Padding(10), AutoSize = true };
                layout.ColumnStyles.Add(new ColumnStyle());
                layout.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100F));

                if (Image != null)
                {
                    layout.Controls.Add(new PictureBox { Image = Image, SizeMode = PictureBoxSizeMode.AutoSize }, 0, 0);
                    layout.SetColumnSpan(layout.Controls[0], 2);
                }

                var message = new Label { Text = MessageText ?? "", AutoSize = true, MaximumSize = new Size(360, 0) };
                layout.Controls.Add(message);
                layout.SetColumnSpan(message, 2);

                var incorrect = new Label { Text = "The user name or password is incorrect.", ForeColor = Color.Red, AutoSize = true, Visible = (Options & QueryCredentialOptions.IncorrectPassword) != 0 };
                layout.Controls.Add(incorrect);
                layout.SetColumnSpan(incorrect, 2);

                var usernameBox = new TextBox { Name = "Username", Text = Username ?? "", Width = 240 };
                layout.Controls.Add(new Label { Text = "User name:", AutoSize = true, Anchor = AnchorStyles.Left });
                layout.Controls.Add(usernameBox);

                var passwordBox = new TextBox { Name = "Password", Text = Password ?? "", Width = 240, UseSystemPasswordChar = true };
                layout.Controls.Add(new Label { Text = "Password:", AutoSize = true, Anchor = AnchorStyles.Left });
                layout.Controls.Add(passwordBox);

                var save = new CheckBox { Text = "Remember my password", AutoSize = true, Checked = SavePassword, Visible = (Options & QueryCredentialOptions.ShowSaveCheckBox) != 0 };
                layout.Controls.Add(save);
                layout.SetColumnSpan(save, 2);

                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel };
                var buttons = new FlowLayoutPanel { FlowDirection = FlowDirection.RightToLeft, Dock = DockStyle.Fill, AutoSize = true };
                buttons.Controls.Add(cancel);
                buttons.Controls.Add(ok);
                layout.Controls.Add(buttons);
                layout.SetColumnSpan(buttons, 2);

                form.Text = string.IsNullOrEmpty(TargetName) ? CaptionText : CaptionText + " - " + TargetName;
                form.FormBorderStyle = FormBorderStyle.FixedDialog;
                form.StartPosition = FormStartPosition.CenterParent;
                form.MinimizeBox = false;
                form.MaximizeBox = false;
                form.AutoSize = true;
                form.AutoSizeMode = AutoSizeMode.GrowAndShrink;
                form.AcceptButton = ok;
                form.CancelButton = cancel;
                form.Controls.Add(layout);

                var result = form.ShowDialog(owner);
                if (result == DialogResult.OK)
                {
                    Username = usernameBox.Text;
                    Password = passwordBox.Text;
                    SavePassword = save.Checked;
                }

                return result;
            }
        }
    }
}
