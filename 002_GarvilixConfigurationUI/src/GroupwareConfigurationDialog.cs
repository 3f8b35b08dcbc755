using System;
using System.Windows.Forms;

using static Garvilix.Server.ClientConfiguration;

namespace Garvilix.Configuration.UI
{
	/// <summary>
	/// Picks the groupware connector the sync engine uses for the selected users: "Exchange"
	/// (items are written to the mailbox) or "Outlook" (the Outlook client fetches them); an empty
	/// value shows as "Not specified". When the selected users differ, "Multiple" is shown and
	/// saving leaves each user's value as it is.
	/// </summary>
	public class GroupwareConfigurationDialog
		: ClientConfigurationDialog
	{
		private const string UnspecifiedGroupwareTitle = @"Not specified";

		internal Label lblGroupwareHeader;
		internal GroupBox grbGroupware;
		internal Label lblGroupwareConnector;
		internal ComboBox cmbGroupwareConnector;

		public GroupwareConfigurationDialog()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			lblGroupwareHeader = new System.Windows.Forms.Label();
			grbGroupware = new System.Windows.Forms.GroupBox();
			lblGroupwareConnector = new System.Windows.Forms.Label();
			cmbGroupwareConnector = new System.Windows.Forms.ComboBox();
			SuspendLayout();
			// 
			// lblGroupwareHeader
			// 
			lblGroupwareHeader.Location = new System.Drawing.Point(0, 3);
			lblGroupwareHeader.Name = "lblGroupwareHeader";
			lblGroupwareHeader.AutoSize = true;
			lblGroupwareHeader.TabIndex = 0;
			lblGroupwareHeader.Text = "Groupware";
			// 
			// grbGroupware
			// 
			grbGroupware.Anchor = (System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			grbGroupware.Location = new System.Drawing.Point(90, 4);
			grbGroupware.Name = "grbGroupware";
			grbGroupware.Size = new System.Drawing.Size(455, 8);
			grbGroupware.TabIndex = 1;
			grbGroupware.TabStop = false;
			// 
			// lblGroupwareConnector
			// 
			lblGroupwareConnector.Location = new System.Drawing.Point(40, 23);
			lblGroupwareConnector.Name = "lblGroupwareConnector";
			lblGroupwareConnector.AutoSize = true;
			lblGroupwareConnector.TabIndex = 2;
			lblGroupwareConnector.Text = "Synchronize this user's items with";
			// 
			// cmbGroupwareConnector
			// 
			cmbGroupwareConnector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			cmbGroupwareConnector.Items.AddRange(new object[] {
			UnspecifiedGroupwareTitle,
			"Exchange",
			"Outlook"});
			cmbGroupwareConnector.Location = new System.Drawing.Point(246, 20);
			cmbGroupwareConnector.Name = "cmbGroupwareConnector";
			cmbGroupwareConnector.Size = new System.Drawing.Size(199, 21);
			cmbGroupwareConnector.TabIndex = 3;
			// 
			// GroupwareConfigurationDialog
			// 
			this.BackColor = System.Drawing.Color.White;
			Controls.Add(cmbGroupwareConnector);
			Controls.Add(lblGroupwareConnector);
			Controls.Add(grbGroupware);
			Controls.Add(lblGroupwareHeader);
			Name = "GroupwareConfigurationDialog";
			Size = new System.Drawing.Size(548, 60);
			ResumeLayout(false);
		}

		protected override void UpdateUI()
		{
			// Nothing is selected, and this[0] below needs at least one row.
			if (this.ConfigurationRowCount == 0) {
				this.Enabled = false;
				return;
			}

			this.Enabled = true;

			if (HasMultipleValues("GroupwareConnector")) {
				EnsureMultipleSelectionEntry(cmbGroupwareConnector);
			} else {
				DeleteMultipleSelectionEntry(cmbGroupwareConnector);
				SelectComboBoxItemByStringValue(cmbGroupwareConnector, this[0].IsGroupwareConnectorNull() ? UnspecifiedGroupwareTitle : this[0].GroupwareConnector);
			}
		}

		protected override void SaveConfiguration()
		{
			// "Multiple" keeps each user's own value, and a stored value the list does not know
			// selects nothing, which keeps it as well.
			if (IsUndetermined(cmbGroupwareConnector) || cmbGroupwareConnector.SelectedIndex == -1) {
				return;
			}

			string value = (string)cmbGroupwareConnector.SelectedItem;
			foreach (ClientConfigurationRow entry in ConfigurationElements) {
				if (value == UnspecifiedGroupwareTitle) {
					if (!entry.IsGroupwareConnectorNull()) {
						entry.SetGroupwareConnectorNull();
					}
				} else if (entry.IsGroupwareConnectorNull() || entry.GroupwareConnector != value) {
					entry.GroupwareConnector = value;
				}
			}
		}

		public override string Title {
			get { return "Groupware"; }
		}
	}
}
