/*
 * A dialog that shows account names with a reason for each in a two-column list; the caller fills
 * it through SetDuplicateNames. Enter, Escape and the OK button all close it with DialogResult.OK.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// Lists the accounts that were not added from the user picker, each with the reason.
    /// </summary>
    public sealed class DuplicateUserListForm : Form
    {
        private Label lblHeader;
        private ListView lvNames;
        private ColumnHeader columnName;
        private ColumnHeader columnReason;
        private Button OkButton;

        public DuplicateUserListForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Shows one line per account name with its reason, replacing what was shown.
        /// </summary>
        public void SetDuplicateNames(Dictionary<string, string> duplicateNames)
        {
            // Redrawing is held until the list is rebuilt, and the finally block turns it back on
            // even if adding a row throws.
            lvNames.BeginUpdate();
            try
            {
                lvNames.Items.Clear();
                foreach (KeyValuePair<string, string> duplicate in duplicateNames)
                {
                    // The key fills the Account column and the value fills the Reason column.
                    lvNames.Items.Add(new ListViewItem(new[] { duplicate.Key, duplicate.Value }));
                }
            }
            finally
            {
                lvNames.EndUpdate();
            }
        }

        private void InitializeComponent()
        {
            this.lblHeader = new Label();
            this.lvNames = new ListView();
            this.columnName = new ColumnHeader();
            this.columnReason = new ColumnHeader();
            this.OkButton = new Button();
            this.SuspendLayout();
            // 
            // lblHeader
            // 
            this.lblHeader.Location = new Point(12, 9);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.AutoSize = true;
            this.lblHeader.TabIndex = 0;
            this.lblHeader.Text = "The following accounts were not added:";
            // 
            // lvNames
            // 
            this.lvNames.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.lvNames.Columns.AddRange(new[] { this.columnName, this.columnReason });
            this.lvNames.FullRowSelect = true;
            this.lvNames.HeaderStyle = ColumnHeaderStyle.Nonclickable;
            this.lvNames.Location = new Point(12, 28);
            this.lvNames.Name = "lvNames";
            this.lvNames.Size = new Size(460, 184);
            this.lvNames.TabIndex = 1;
            this.lvNames.View = View.Details;
            // 
            // columnName
            // 
            this.columnName.Text = "Account";
            this.columnName.Width = 180;
            // 
            // columnReason
            // 
            this.columnReason.Text = "Reason";
            this.columnReason.Width = 270;
            // 
            // OkButton
            // 
            this.OkButton.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.OkButton.DialogResult = DialogResult.OK;
            this.OkButton.Location = new Point(397, 222);
            this.OkButton.Name = "OkButton";
            this.OkButton.Size = new Size(75, 23);
            this.OkButton.TabIndex = 2;
            this.OkButton.Text = "OK";
            // 
            // DuplicateUserListForm
            // 
            this.AcceptButton = this.OkButton;
            this.CancelButton = this.OkButton;
            this.ClientSize = new Size(484, 257);
            this.Controls.Add(this.lblHeader);
            this.Controls.Add(this.lvNames);
            this.Controls.Add(this.OkButton);
            this.MinimizeBox = false;
            this.MaximizeBox = false;
            this.Name = "DuplicateUserListForm";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Users not added";
            this.ResumeLayout(false);
        }
    }
}
