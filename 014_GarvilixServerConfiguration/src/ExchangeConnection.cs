/*
 * Edits the Exchange side of one configuration row. LoadConfiguration copies the row's values into
 * a two-column grid of boxes and keeps the row. SaveConfiguration trims the boxes and writes them
 * back into that same row, so it needs LoadConfiguration to have run first. The three drop-downs
 * list the names of ESCType, ExchangeAuthenticationType and GraphPermissionMode, so the stored
 * text is an enum member name. The password and client secret are never loaded into their boxes
 * and are written only when something is typed, so saving with the boxes empty keeps the stored
 * values. The check button can replace the account and password through SelectUserAccount.
 */
#region Using directives

using System;
using System.Drawing;
using System.Linq;
using System.Net;
using System.Windows.Forms;

#endregion

namespace Garvilix.Server.Configuration
{
  /// <summary>
  /// The user source page: the Exchange connector the sync engine creates (ExchangeInterface, an
  /// ESCType name), the server address and authentication, the service account, and the Graph /
  /// OAuth application settings. As on the planning source pages, a stored password or secret is
  /// not shown again; an empty box keeps it.
  /// </summary>
  public sealed class ExchangeConnection : ExchangeConnectionBase
  {
    #region Construction

    public ExchangeConnection()
    {
      InitializeComponent();
      cmbInterface.Items.AddRange(Enum.GetNames(typeof(ESCType)));
      cmbAuthenticationType.Items.AddRange(Enum.GetNames(typeof(ExchangeAuthenticationType)));
      cmbGraphPermissionMode.Items.AddRange(Enum.GetNames(typeof(GraphPermissionMode)));
    }

    #endregion

    #region Operations

    public override void LoadConfiguration(ConfigData.ConfigRow configuration)
    {
      _Configuration = configuration ?? throw new ArgumentNullException(nameof(configuration));

      cmbInterface.Text = configuration.IsExchangeInterfaceNull() ? string.Empty : configuration.ExchangeInterface;
      tbServerUrl.Text = configuration.IsExchangeFrontendServerUrlNull() ? string.Empty : configuration.ExchangeFrontendServerUrl;
      cmbAuthenticationType.Text = configuration.IsExchangeAuthenticationTypeNull() ? string.Empty : configuration.ExchangeAuthenticationType;
      tbUsername.Text = configuration.IsExchangeUsernameNull() ? string.Empty : configuration.ExchangeUsername;
      tbPassword.Text = string.Empty;
      cmbGraphPermissionMode.Text = configuration.IsGraphPermissionModeNull() ? string.Empty : configuration.GraphPermissionMode;
      tbWebApiUri.Text = configuration.IsOAuthWebApiUriNull() ? string.Empty : configuration.OAuthWebApiUri;
      tbTenant.Text = configuration.IsOAuthWebApiTenantUidNull() ? string.Empty : configuration.OAuthWebApiTenantUid;
      tbClient.Text = configuration.IsOAuthWebApiClientUidNull() ? string.Empty : configuration.OAuthWebApiClientUid;
      tbClientSecret.Text = string.Empty;
      tbAzureApplication.Text = configuration.IsAzureApplicationClientIDNull() ? string.Empty : configuration.AzureApplicationClientID;
    }

    public override void SaveConfiguration()
    {
      _Configuration.ExchangeInterface = cmbInterface.Text.Trim();
      // Surrounding spaces and every trailing slash are cut, so a value ending in "/ews//" is
      // stored ending in "/ews".
      _Configuration.ExchangeFrontendServerUrl = tbServerUrl.Text.Trim().TrimEnd('/');
      _Configuration.ExchangeAuthenticationType = cmbAuthenticationType.Text.Trim();
      _Configuration.ExchangeUsername = tbUsername.Text.Trim();
      // The password is stored exactly as typed, without trimming, since spaces can be part of it.
      if (tbPassword.Text.Length > 0)
      {
        _Configuration.ExchangePassword = tbPassword.Text;
      }
      _Configuration.GraphPermissionMode = cmbGraphPermissionMode.Text.Trim();
      _Configuration.OAuthWebApiUri = tbWebApiUri.Text.Trim().TrimEnd('/');
      _Configuration.OAuthWebApiTenantUid = tbTenant.Text.Trim();
      _Configuration.OAuthWebApiClientUid = tbClient.Text.Trim();
      if (tbClientSecret.Text.Length > 0)
      {
        _Configuration.OAuthWebApiClientSecret = tbClientSecret.Text;
      }
      _Configuration.AzureApplicationClientID = tbAzureApplication.Text.Trim();
    }

    #endregion

    #region Event Handlers

    /// <summary>
    /// Asks for the service account until it passes a network logon or the prompt is cancelled.
    /// </summary>
    private void SelectAccountButton_Click(object sender, EventArgs e)
    {
      // The current boxes seed the prompt. A null result means it was cancelled, and both boxes
      // stay as they were.
      NetworkCredential credential = SelectUserAccount(new NetworkCredential(tbUsername.Text, tbPassword.Text), true);
      if (credential == null)
      {
        return;
      }
      tbUsername.Text = credential.UserName;
      // The checked password goes into the password box, so the next save stores it.
      tbPassword.Text = credential.Password;
    }

    #endregion

    #region user interface

    private void InitializeComponent()
    {
      this.layoutPanel = new TableLayoutPanel();
      this.cmbInterface = new ComboBox();
      this.tbServerUrl = new TextBox();
      this.cmbAuthenticationType = new ComboBox();
      this.tbUsername = new TextBox();
      this.tbPassword = new TextBox();
      this.SelectAccountButton = new Button();
      this.cmbGraphPermissionMode = new ComboBox();
      this.tbWebApiUri = new TextBox();
      this.tbTenant = new TextBox();
      this.tbClient = new TextBox();
      this.tbClientSecret = new TextBox();
      this.tbAzureApplication = new TextBox();
      this.layoutPanel.SuspendLayout();
      this.SuspendLayout();
      // 
      // layoutPanel
      // 
      this.layoutPanel.ColumnCount = 2;
      this.layoutPanel.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 152F));
      this.layoutPanel.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100F));
      this.layoutPanel.AutoSize = true;
      this.layoutPanel.Dock = DockStyle.Top;
      this.layoutPanel.Name = "layoutPanel";
      AddRow("Exchange interface:", this.cmbInterface);
      AddRow("Exchange server url:", this.tbServerUrl);
      AddRow("Authentication:", this.cmbAuthenticationType);
      AddRow("Service account:", this.tbUsername);
      AddRow("Password:", this.tbPassword);
      AddRow("", this.SelectAccountButton);
      AddRow("Graph permissions:", this.cmbGraphPermissionMode);
      AddRow("OAuth web api url:", this.tbWebApiUri);
      AddRow("Tenant id:", this.tbTenant);
      AddRow("Client id:", this.tbClient);
      AddRow("Client secret:", this.tbClientSecret);
      AddRow("Azure application id:", this.tbAzureApplication);
      // 
      // tbPassword, tbClientSecret
      // 
      this.tbPassword.UseSystemPasswordChar = true;
      this.tbClientSecret.UseSystemPasswordChar = true;
      // 
      // cmbAuthenticationType, cmbGraphPermissionMode
      // 
      this.cmbAuthenticationType.DropDownStyle = ComboBoxStyle.DropDownList;
      this.cmbGraphPermissionMode.DropDownStyle = ComboBoxStyle.DropDownList;
      // 
      // SelectAccountButton
      // 
      this.SelectAccountButton.Anchor = AnchorStyles.Left;
      this.SelectAccountButton.AutoSize = true;
      this.SelectAccountButton.Name = "SelectAccountButton";
      this.SelectAccountButton.Text = "Check account...";
      this.SelectAccountButton.Click += new EventHandler(this.SelectAccountButton_Click);
      // 
      // ExchangeConnection
      // 
      this.BackColor = Color.White;
      this.Controls.Add(this.layoutPanel);
      this.Name = "ExchangeConnection";
      this.Size = new Size(487, 340);
      this.layoutPanel.ResumeLayout(false);
      this.layoutPanel.PerformLayout();
      this.ResumeLayout(false);
    }

    private void AddRow(string caption, Control control)
    {
      // RowCount++ yields the old count as the new row's index: the first call fills row 0 and
      // leaves RowCount at 1.
      int row = this.layoutPanel.RowCount++;
      this.layoutPanel.RowStyles.Add(new RowStyle(SizeType.AutoSize));
      this.layoutPanel.Controls.Add(new Label { Text = caption, AutoSize = true, Anchor = AnchorStyles.Left }, 0, row);
      // Buttons keep their own width; every other control stretches across the second column.
      if (!(control is Button))
      {
        control.Anchor = AnchorStyles.Left | AnchorStyles.Right;
      }
      // Tab order follows the order of the AddRow calls.
      control.TabIndex = row;
      this.layoutPanel.Controls.Add(control, 1, row);
    }

    #endregion

    #region Data

    /// <summary>
    /// Set by LoadConfiguration; SaveConfiguration writes into this row.
    /// </summary>
    private ConfigData.ConfigRow _Configuration;
    private TableLayoutPanel layoutPanel;
    private ComboBox cmbInterface;
    private TextBox tbServerUrl;
    private ComboBox cmbAuthenticationType;
    private TextBox tbUsername;
    private TextBox tbPassword;
    private Button SelectAccountButton;
    private ComboBox cmbGraphPermissionMode;
    private TextBox tbWebApiUri;
    private TextBox tbTenant;
    private TextBox tbClient;
    private TextBox tbClientSecret;
    private TextBox tbAzureApplication;

    #endregion
  }
}
