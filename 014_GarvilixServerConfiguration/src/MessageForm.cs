/*
 * Shows a block of messages read-only with scrolling; OK, Enter or Escape closes it with
 * DialogResult.OK.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// Shows the messages of the configuration check, one a line, with an OK button.
    /// </summary>
    public sealed class MessageForm : Form
    {
        private TextBox tbMessages;
        private Button OkButton;

        public MessageForm(string messages)
        {
            InitializeComponent();
            // Null counts as empty, and every line ending becomes CRLF so the multiline box breaks
            // lines.
            tbMessages.Text = (messages ?? string.Empty).Replace("\r\n", "\n").Replace("\n", "\r\n");
            tbMessages.Select(0, 0);
        }

        private void InitializeComponent()
        {
            this.tbMessages = new TextBox();
            this.OkButton = new Button();
            this.SuspendLayout();
            // 
            // tbMessages
            // 
            this.tbMessages.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.tbMessages.BackColor = Color.White;
            this.tbMessages.Location = new Point(12, 12);
            this.tbMessages.Multiline = true;
            this.tbMessages.Name = "tbMessages";
            this.tbMessages.ReadOnly = true;
            this.tbMessages.ScrollBars = ScrollBars.Vertical;
            this.tbMessages.Size = new Size(460, 200);
            this.tbMessages.TabIndex = 0;
            // 
            // OkButton
            // 
            this.OkButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.OkButton.DialogResult = DialogResult.OK;
            this.OkButton.Location = new Point(397, 222);
            this.OkButton.Name = "OkButton";
            this.OkButton.Size = new Size(75, 23);
            this.OkButton.TabIndex = 1;
            this.OkButton.Text = "OK";
            // 
            // MessageForm
            // 
            this.AcceptButton = this.OkButton;
            this.CancelButton = this.OkButton;
            this.ClientSize = new Size(484, 257);
            this.Controls.Add(this.tbMessages);
            this.Controls.Add(this.OkButton);
            this.MinimizeBox = false;
            this.MaximizeBox = false;
            this.Name = "MessageForm";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Garvilix Server Configuration";
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
