/*
 * Lets the user view and edit link, unlink and change-sending settings for one or more client
 * configuration rows at once. UpdateUI fills the controls from the rows, and marks any setting on
 * which the rows disagree. SaveConfiguration writes the controls back to every row but skips
 * settings still marked as mixed. The day-count ValueChanged handlers clear a mark once the user
 * edits that value.
 */
using System;
using System.Windows.Forms;

using static Garvilix.Server.ClientConfiguration;

namespace Garvilix.Configuration.UI
{
	public class LinkOptionsConfigurationDialog
		: ClientConfigurationDialog
	{
		internal GroupBox grbAutoLink;
		private Panel panel2;
		internal Label Label7;
		private Label lblDaysLinkMarker;
		internal Label Label9;
		internal RadioButton rblEnableSendChangesToServer;
		internal Label Label15;
		internal NumericUpDown DaysAutoUnlink;
		internal CheckBox chkAutoUnlinkMyTasks;
		internal Label Label14;
		internal NumericUpDown DaysAutolink;
		internal CheckBox chkAutoLinkMyTasks;
		internal Label lblAutoLink;
		internal GroupBox GroupBox2;
		internal RadioButton rblDisableSendChangesToServer;
		private Label lblDaysUnlinkMarker;
		private Label lblMarkerHint;
		private Panel panel1;
		private Panel panel5;
		internal Label lblAutoLinkHeader;
		public LinkOptionsConfigurationDialog()
		{
			InitializeComponent();
		}

		protected override void Dispose(bool disposing)
		{

			if (disposing) {
				if (components != null) {
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		private System.ComponentModel.Container components = null;
		private void InitializeComponent()
		{
			panel2 = new System.Windows.Forms.Panel();
			panel1 = new System.Windows.Forms.Panel();
			panel5 = new System.Windows.Forms.Panel();
			lblAutoLinkHeader = new System.Windows.Forms.Label();
			rblEnableSendChangesToServer = new System.Windows.Forms.RadioButton();
			rblDisableSendChangesToServer = new System.Windows.Forms.RadioButton();
			grbAutoLink = new System.Windows.Forms.GroupBox();
			Label7 = new System.Windows.Forms.Label();
			lblDaysLinkMarker = new System.Windows.Forms.Label();
			Label9 = new System.Windows.Forms.Label();
			Label15 = new System.Windows.Forms.Label();
			DaysAutoUnlink = new System.Windows.Forms.NumericUpDown();
			chkAutoUnlinkMyTasks = new System.Windows.Forms.CheckBox();
			Label14 = new System.Windows.Forms.Label();
			DaysAutolink = new System.Windows.Forms.NumericUpDown();
			chkAutoLinkMyTasks = new System.Windows.Forms.CheckBox();
			lblAutoLink = new System.Windows.Forms.Label();
			GroupBox2 = new System.Windows.Forms.GroupBox();
			lblDaysUnlinkMarker = new System.Windows.Forms.Label();
			lblMarkerHint = new System.Windows.Forms.Label();
			panel2.SuspendLayout();
			panel1.SuspendLayout();
			panel5.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)DaysAutoUnlink).BeginInit();
			((System.ComponentModel.ISupportInitialize)DaysAutolink).BeginInit();
			SuspendLayout();
			// 
			// panel2
			// 
			panel2.Controls.Add(Label7);
			panel2.Controls.Add(lblDaysLinkMarker);
			panel2.Controls.Add(Label9);
			panel2.Controls.Add(Label15);
			panel2.Controls.Add(DaysAutoUnlink);
			panel2.Controls.Add(chkAutoUnlinkMyTasks);
			panel2.Controls.Add(Label14);
			panel2.Controls.Add(DaysAutolink);
			panel2.Controls.Add(chkAutoLinkMyTasks);
			panel2.Controls.Add(lblAutoLink);
			panel2.Controls.Add(GroupBox2);
			panel2.Controls.Add(lblDaysUnlinkMarker);
			panel2.Controls.Add(lblMarkerHint);
			panel2.Dock = System.Windows.Forms.DockStyle.Top;
			panel2.Location = new System.Drawing.Point(0, 0);
			panel2.Name = "panel2";
			panel2.Size = new System.Drawing.Size(548, 125);
			panel2.TabIndex = 37;
			// 
			// panel1
			// 
			panel1.Controls.Add(panel5);
			panel1.Dock = System.Windows.Forms.DockStyle.Fill;
			panel1.Location = new System.Drawing.Point(0, 125);
			panel1.Name = "panel1";
			panel1.Size = new System.Drawing.Size(548, 67);
			panel1.TabIndex = 38;
			// 
			// panel5
			// 
			panel5.Controls.Add(lblAutoLinkHeader);
			panel5.Controls.Add(rblEnableSendChangesToServer);
			panel5.Controls.Add(rblDisableSendChangesToServer);
			panel5.Controls.Add(grbAutoLink);
			panel5.Dock = System.Windows.Forms.DockStyle.Fill;
			panel5.Location = new System.Drawing.Point(0, 0);
			panel5.Name = "panel5";
			panel5.Size = new System.Drawing.Size(548, 67);
			panel5.TabIndex = 70;
			// 
			// lblAutoLinkHeader
			// 
			lblAutoLinkHeader.AutoSize = true;
			lblAutoLinkHeader.Location = new System.Drawing.Point(0, 3);
			lblAutoLinkHeader.Name = "lblAutoLinkHeader";
			lblAutoLinkHeader.Size = new System.Drawing.Size(79, 13);
			lblAutoLinkHeader.TabIndex = 71;
			lblAutoLinkHeader.Text = "Update options";
			lblAutoLinkHeader.Visible = false;
			// 
			// rblEnableSendChangesToServer
			// 
			rblEnableSendChangesToServer.Location = new System.Drawing.Point(43, 41);
			rblEnableSendChangesToServer.Name = "rblEnableSendChangesToServer";
			rblEnableSendChangesToServer.Size = new System.Drawing.Size(505, 16);
			rblEnableSendChangesToServer.TabIndex = 69;
			rblEnableSendChangesToServer.Text = "Propagate changes made to appointments or tasks back to the Project server";
			rblEnableSendChangesToServer.Visible = false;
			// 
			// rblDisableSendChangesToServer
			// 
			rblDisableSendChangesToServer.Location = new System.Drawing.Point(43, 19);
			rblDisableSendChangesToServer.Name = "rblDisableSendChangesToServer";
			rblDisableSendChangesToServer.Size = new System.Drawing.Size(505, 16);
			rblDisableSendChangesToServer.TabIndex = 70;
			rblDisableSendChangesToServer.Text = "Discard changes made to appointments or tasks";
			rblDisableSendChangesToServer.Visible = false;
			// 
			// grbAutoLink
			// 
			grbAutoLink.Anchor = (System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			grbAutoLink.Location = new System.Drawing.Point(90, 4);
			grbAutoLink.Name = "grbAutoLink";
			grbAutoLink.Size = new System.Drawing.Size(458, 8);
			grbAutoLink.TabIndex = 68;
			grbAutoLink.TabStop = false;
			grbAutoLink.Visible = false;
			// 
			// Label7
			// 
			Label7.Location = new System.Drawing.Point(0, 3);
			Label7.Name = "Label7";
			Label7.Size = new System.Drawing.Size(85, 13);
			Label7.TabIndex = 92;
			Label7.Text = "Auto link options";
			// 
			// lblDaysLinkMarker
			// 
			lblDaysLinkMarker.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			lblDaysLinkMarker.ForeColor = System.Drawing.Color.Red;
			lblDaysLinkMarker.Location = new System.Drawing.Point(451, 64);
			lblDaysLinkMarker.Name = "lblDaysLinkMarker";
			lblDaysLinkMarker.Size = new System.Drawing.Size(12, 13);
			lblDaysLinkMarker.TabIndex = 89;
			lblDaysLinkMarker.Text = "*";
			lblDaysLinkMarker.Visible = false;
			// 
			// Label9
			// 
			Label9.Location = new System.Drawing.Point(40, 36);
			Label9.Name = "Label9";
			Label9.Size = new System.Drawing.Size(508, 16);
			Label9.TabIndex = 82;
			Label9.Text = "Note: Unlinked items will be removed from Outlook/Notes and logged as cancelled.";
			// 
			// Label15
			// 
			Label15.Location = new System.Drawing.Point(469, 86);
			Label15.Name = "Label15";
			Label15.Size = new System.Drawing.Size(79, 16);
			Label15.TabIndex = 88;
			Label15.Text = "days";
			// 
			// DaysAutoUnlink
			// 
			DaysAutoUnlink.BackColor = System.Drawing.Color.White;
			DaysAutoUnlink.Location = new System.Drawing.Point(397, 84);
			DaysAutoUnlink.Maximum = new decimal(new int[] {
			365,
			0,
			0,
			0});
			DaysAutoUnlink.Name = "DaysAutoUnlink";
			DaysAutoUnlink.Size = new System.Drawing.Size(48, 20);
			DaysAutoUnlink.TabIndex = 87;
			DaysAutoUnlink.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			DaysAutoUnlink.ValueChanged += new System.EventHandler(DaysAutoUnlink_ValueChanged);
			// 
			// chkAutoUnlinkMyTasks
			// 
			chkAutoUnlinkMyTasks.FlatStyle = System.Windows.Forms.FlatStyle.System;
			chkAutoUnlinkMyTasks.Location = new System.Drawing.Point(43, 85);
			chkAutoUnlinkMyTasks.Name = "chkAutoUnlinkMyTasks";
			chkAutoUnlinkMyTasks.Size = new System.Drawing.Size(349, 16);
			chkAutoUnlinkMyTasks.TabIndex = 86;
			chkAutoUnlinkMyTasks.Text = "Auto unlink this users tasks older than";
			// 
			// Label14
			// 
			Label14.Location = new System.Drawing.Point(469, 64);
			Label14.Name = "Label14";
			Label14.Size = new System.Drawing.Size(79, 16);
			Label14.TabIndex = 85;
			Label14.Text = "days";
			// 
			// DaysAutolink
			// 
			DaysAutolink.BackColor = System.Drawing.Color.White;
			DaysAutolink.Location = new System.Drawing.Point(397, 62);
			DaysAutolink.Maximum = new decimal(new int[] {
			365,
			0,
			0,
			0});
			DaysAutolink.Name = "DaysAutolink";
			DaysAutolink.Size = new System.Drawing.Size(48, 20);
			DaysAutolink.TabIndex = 84;
			DaysAutolink.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			DaysAutolink.ValueChanged += new System.EventHandler(DaysAutolink_ValueChanged);
			// 
			// chkAutoLinkMyTasks
			// 
			chkAutoLinkMyTasks.FlatStyle = System.Windows.Forms.FlatStyle.System;
			chkAutoLinkMyTasks.Location = new System.Drawing.Point(43, 63);
			chkAutoLinkMyTasks.Name = "chkAutoLinkMyTasks";
			chkAutoLinkMyTasks.Size = new System.Drawing.Size(349, 16);
			chkAutoLinkMyTasks.TabIndex = 83;
			chkAutoLinkMyTasks.Text = "Auto link this users tasks beginning from today up to";
			// 
			// lblAutoLink
			// 
			lblAutoLink.Location = new System.Drawing.Point(40, 20);
			lblAutoLink.Name = "lblAutoLink";
			lblAutoLink.Size = new System.Drawing.Size(508, 16);
			lblAutoLink.TabIndex = 81;
			lblAutoLink.Text = "Automatically link/unlink tasks assigned to this user in Microsoft Project.";
			// 
			// GroupBox2
			// 
			GroupBox2.Anchor = (System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			GroupBox2.Location = new System.Drawing.Point(90, 4);
			GroupBox2.Name = "GroupBox2";
			GroupBox2.Size = new System.Drawing.Size(455, 8);
			GroupBox2.TabIndex = 80;
			GroupBox2.TabStop = false;
			// 
			// lblDaysUnlinkMarker
			// 
			lblDaysUnlinkMarker.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			lblDaysUnlinkMarker.ForeColor = System.Drawing.Color.Red;
			lblDaysUnlinkMarker.Location = new System.Drawing.Point(451, 86);
			lblDaysUnlinkMarker.Name = "lblDaysUnlinkMarker";
			lblDaysUnlinkMarker.Size = new System.Drawing.Size(12, 13);
			lblDaysUnlinkMarker.TabIndex = 90;
			lblDaysUnlinkMarker.Text = "*";
			lblDaysUnlinkMarker.Visible = false;
			// 
			// lblMarkerHint
			// 
			lblMarkerHint.ForeColor = System.Drawing.Color.Red;
			lblMarkerHint.Location = new System.Drawing.Point(40, 107);
			lblMarkerHint.Name = "lblMarkerHint";
			lblMarkerHint.Size = new System.Drawing.Size(508, 13);
			lblMarkerHint.TabIndex = 91;
			lblMarkerHint.Text = "* Different values are set on the selected items. Only the first one is displayed" + " here.";
			lblMarkerHint.Visible = false;
			// 
			// LinkOptionsConfigurationDialog
			// 
			this.BackColor = System.Drawing.Color.White;
			Controls.Add(panel1);
			Controls.Add(panel2);
			Name = "LinkOptionsConfigurationDialog";
			Size = new System.Drawing.Size(548, 192);
			panel2.ResumeLayout(false);
			panel1.ResumeLayout(false);
			panel5.ResumeLayout(false);
			panel5.PerformLayout();
			((System.ComponentModel.ISupportInitialize)DaysAutoUnlink).EndInit();
			((System.ComponentModel.ISupportInitialize)DaysAutolink).EndInit();
			ResumeLayout(false);
		}
		protected override void UpdateUI()
		{
			// With no rows there is no this[0] to read, so the whole control is disabled.
			if (this.ConfigurationRowCount == 0) {
				this.Enabled = false;
				return;
			}

			this.Enabled = true;

			// ThreeState stays on only while the rows disagree, so a user click cannot choose
			// indeterminate for a setting that had one value.
			if (HasMultipleValues("AutoLinkMyTasks")) {
				this.chkAutoLinkMyTasks.CheckState = System.Windows.Forms.CheckState.Indeterminate;
				this.chkAutoLinkMyTasks.ThreeState = true;
			} else {
				this.chkAutoLinkMyTasks.ThreeState = false;
				this.chkAutoLinkMyTasks.Checked = this[0].AutoLinkMyTasks;
			}

			if (HasMultipleValues("AutoUnlinkMyTasks")) {
				this.chkAutoUnlinkMyTasks.CheckState = System.Windows.Forms.CheckState.Indeterminate;
				this.chkAutoUnlinkMyTasks.ThreeState = true;
			} else {
				this.chkAutoUnlinkMyTasks.ThreeState = false;
				this.chkAutoUnlinkMyTasks.Checked = this[0].AutoUnlinkMyTasks;
			}

			// Value is assigned before the marker is set because changing Value raises
			// ValueChanged, which hides the marker. The first row's count must lie within 0 to
			// 365, or NumericUpDown throws.
			if (HasMultipleValues("AutoLinkDays")) {
				this.DaysAutolink.Value = this[0].AutoLinkDays;
				this.lblDaysLinkMarker.Visible = true;
			} else {
				this.DaysAutolink.Value = this[0].AutoLinkDays;
				this.lblDaysLinkMarker.Visible = false;
			}

			if (HasMultipleValues("AutoUnlinkDays")) {
				this.DaysAutoUnlink.Value = this[0].AutoUnlinkDays;
				this.lblDaysUnlinkMarker.Visible = true;
			} else {
				this.DaysAutoUnlink.Value = this[0].AutoUnlinkDays;
				this.lblDaysUnlinkMarker.Visible = false;
			}

			// Two unchecked radio buttons stand for a mixed value, which SaveSettings then leaves
			// alone.
			if (HasMultipleValues("SendChangesToServer")) {
				this.rblDisableSendChangesToServer.Checked = false;
				this.rblEnableSendChangesToServer.Checked = false;
			} else {
				this.rblDisableSendChangesToServer.Checked = !this[0].SendChangesToServer;
				this.rblEnableSendChangesToServer.Checked = this[0].SendChangesToServer;
			}
		    this.UpdateMarkerDescriptionVisibility();
		}

		protected override void SaveConfiguration()
		{
			foreach (ClientConfigurationRow entry in ConfigurationElements) {
				SaveSettings(entry);
			}
		}

		/// <summary>
		/// Writes a field only when its control holds a determinate value that differs from the
		/// row. For example, rows with 5 and 10 link days show 5 with a marker, and if the count is
		/// never edited both rows keep their own values.
		/// </summary>
		private void SaveSettings(ClientConfigurationRow entry)
		{
			if (!IsUndetermined(chkAutoLinkMyTasks) && entry.AutoLinkMyTasks != chkAutoLinkMyTasks.Checked) {
				entry.AutoLinkMyTasks = chkAutoLinkMyTasks.Checked;
			}

			if (!IsUndetermined(chkAutoUnlinkMyTasks) && entry.AutoUnlinkMyTasks != chkAutoUnlinkMyTasks.Checked) {
				entry.AutoUnlinkMyTasks = chkAutoUnlinkMyTasks.Checked;
			}

			// A visible marker means the count shown is only the first row's value and has not
			// been edited.
			if (!lblDaysLinkMarker.Visible && entry.AutoLinkDays != (int)DaysAutolink.Value) {
				entry.AutoLinkDays = (int)DaysAutolink.Value;
			}

			if (!lblDaysUnlinkMarker.Visible && entry.AutoUnlinkDays != (int)DaysAutoUnlink.Value) {
				entry.AutoUnlinkDays = (int)DaysAutoUnlink.Value;
			}

            if (rblDisableSendChangesToServer.Checked || rblEnableSendChangesToServer.Checked) {
                entry.SendChangesToServer = rblEnableSendChangesToServer.Checked;
            }
        }

		/// <summary>
		/// An edited count applies to every row, so its marker is cleared.
		/// </summary>
		private void DaysAutolink_ValueChanged(object sender, System.EventArgs e)
		{
			lblDaysLinkMarker.Visible = false;
		    UpdateMarkerDescriptionVisibility();
		}

		private void DaysAutoUnlink_ValueChanged(object sender, System.EventArgs e)
		{
			lblDaysUnlinkMarker.Visible = false;
            UpdateMarkerDescriptionVisibility();
        }

        /// <summary>
        /// The hint explains the asterisks, so it shows while either one is visible.
        /// </summary>
        private void UpdateMarkerDescriptionVisibility()
        {
            lblMarkerHint.Visible = lblDaysUnlinkMarker.Visible || lblDaysLinkMarker.Visible;
        }

        public override string Title {
			get { return "Link options"; }
		}
	}
}
