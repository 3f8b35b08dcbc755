namespace Garvilix.Server.Configuration
{
    partial class ProjectServerConnection
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.label1 = new System.Windows.Forms.Label();
            this.ProjectServerVersionComboBox = new System.Windows.Forms.ComboBox();
            this.panel1 = new System.Windows.Forms.Panel();
            this.layoutPanel = new System.Windows.Forms.FlowLayoutPanel();
            this.panel1.SuspendLayout();
            this.layoutPanel.SuspendLayout();
            this.SuspendLayout();
            // 
            // label1
            // 
            this.label1.Location = new System.Drawing.Point(0, 3);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(143, 13);
            this.label1.TabIndex = 0;
            this.label1.Text = "Project version:";
            // 
            // ProjectServerVersionComboBox
            // 
            this.ProjectServerVersionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ProjectServerVersionComboBox.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.ProjectServerVersionComboBox.FormattingEnabled = true;
            this.ProjectServerVersionComboBox.Items.AddRange(new object[] {
            "Project Server 2010",
            "Project Server 2013",
            "Project Server 2016/2019",
            "Project Online",
            "Project Client"});
            this.ProjectServerVersionComboBox.Location = new System.Drawing.Point(152, 0);
            this.ProjectServerVersionComboBox.Name = "ProjectServerVersionComboBox";
            this.ProjectServerVersionComboBox.Size = new System.Drawing.Size(232, 21);
            this.ProjectServerVersionComboBox.TabIndex = 1;
            this.ProjectServerVersionComboBox.SelectedIndexChanged += new System.EventHandler(this.ProjectServerVersionComboBox_SelectedIndexChanged);
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.label1);
            this.panel1.Controls.Add(this.ProjectServerVersionComboBox);
            this.panel1.Location = new System.Drawing.Point(3, 3);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(542, 24);
            this.panel1.TabIndex = 2;
            // 
            // layoutPanel
            // 
            this.layoutPanel.Controls.Add(this.panel1);
            this.layoutPanel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.layoutPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown;
            this.layoutPanel.Location = new System.Drawing.Point(0, 0);
            this.layoutPanel.Name = "layoutPanel";
            this.layoutPanel.Size = new System.Drawing.Size(548, 260);
            this.layoutPanel.TabIndex = 3;
            // 
            // ProjectServerConnection
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.layoutPanel);
            this.Name = "ProjectServerConnection";
            this.Size = new System.Drawing.Size(548, 260);
            this.panel1.ResumeLayout(false);
            this.layoutPanel.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion

        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.ComboBox ProjectServerVersionComboBox;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.FlowLayoutPanel layoutPanel;
    }
}
