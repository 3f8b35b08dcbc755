/*
 * A base user control that asks for a Windows account to reach the Exchange server and can check
 * it by logging on. SelectUserAccount picks a prompt by OS version: a UserDialog made per call on
 * versions below 5.1, otherwise the shared QueryCredentialDialog set up in the constructor. It
 * loops until the user cancels or a credential passes VerifyCredential, then builds a
 * NetworkCredential from the prompt's fields. LoadConfiguration and SaveConfiguration do nothing
 * here and are left for derived controls.
 */
#region Using directives

using System;
using System.Drawing;
using System.Net;
using System.Windows.Forms;
using InfiniTec.Security;

#endregion

namespace Garvilix.Server.Configuration
{
  /// <summary>
  /// This user control provides the configuration dialog for the Exchange server.
  /// </summary>
  public class ExchangeConnectionBase : UserControl, IConfigurationDialog
  {
    #region Construction

    protected ExchangeConnectionBase()
    {
      _QueryCredentialDialog.CaptionText = "Garvilix server configuration";
      _QueryCredentialDialog.Image = null;
      _QueryCredentialDialog.MessageText = "Please enter the username and password of a user account with enough privileges to access the Exchange server";
      _QueryCredentialDialog.Options = (QueryCredentialOptions.GenericCredentials | QueryCredentialOptions.ExpectConfirmation | QueryCredentialOptions.AlwaysShowUI | QueryCredentialOptions.ShowSaveCheckBox);
      _QueryCredentialDialog.Password = null;
      _QueryCredentialDialog.SavePassword = false;
      _QueryCredentialDialog.TargetName = "QueryCredentialOptions.Persist | QueryCredentialOptions.ExcludeCertificates  | QueryCredentialOptions.CompleteUsername | QueryCredentialOptions.ValidateUsername";
      _QueryCredentialDialog.Username = "";
    }

    #endregion

    #region Operations

    /// <summary>
    /// Returns null on cancel, and also after any exception, whose message is shown first. Only the
    /// user name of currentCredential is used, to pre-fill the prompt.
    /// </summary>
    protected NetworkCredential SelectUserAccount(NetworkCredential currentCredential, bool verifyCredentials)
    {
      if (currentCredential == null)
      {
        throw new ArgumentNullException("currentCredential");
      }

      UserDialog legacyDialog = null;
      try
      {
        if (IsLegacyOS)
        {
          legacyDialog = new UserDialog();
          legacyDialog.Username = currentCredential.UserName;
        }
        else
        {
          _QueryCredentialDialog.Username = currentCredential.UserName;
          // Overwrites the options on every call, which also drops an IncorrectPassword flag added
          // during an earlier call.
          _QueryCredentialDialog.Options = (QueryCredentialOptions.Persist | QueryCredentialOptions.ExcludeCertificates);
          _QueryCredentialDialog.TargetName = System.Environment.UserDomainName;
        }
        // With verifyCredentials false the first OK ends the loop; otherwise the prompt reappears
        // until a logon succeeds or the user cancels.
        while (true)
        {
          if (IsLegacyOS)
          {
            if (legacyDialog.ShowDialog(this) != DialogResult.OK)
            {
              return null; // canceled
            }
            if (!verifyCredentials || VerifyCredential(legacyDialog.Username, legacyDialog.Password))
            {
              break; // user obviously chose to ignore any invalid credentials
            }
            // The legacy prompt has no incorrect-password option, so a message box is shown before
            // it is displayed again.
            MessageBox.Show(this, "The specified credential is invalid. Please enter a valid username and password.", "Invalid password", MessageBoxButtons.OK, MessageBoxIcon.Error);
          }
          else
          {
            if (_QueryCredentialDialog.ShowDialog(this) != DialogResult.OK)
            {
              return null; // canceled
            }
            if (!verifyCredentials || VerifyCredential(_QueryCredentialDialog.Username, _QueryCredentialDialog.Password))
            {
              break; // user obviously chose to ignore any invalid credentials
            }
            // next time mark the password as incorrect
            _QueryCredentialDialog.Options = (_QueryCredentialDialog.Options | QueryCredentialOptions.IncorrectPassword);
          }
        }

        if (IsLegacyOS)
        {
          return new NetworkCredential(legacyDialog.Username, legacyDialog.Password);
        }
        else
        {
          return new NetworkCredential(_QueryCredentialDialog.Username, _QueryCredentialDialog.Password);
        }
      }
      catch (Exception ex)
      {
        MessageBox.Show(ex.Message, "Garvilix Server Configuration - Exchange Connection", MessageBoxButtons.OK, MessageBoxIcon.Error);
        return null;
      }
      finally
      {
        // legacyDialog stays null on newer versions; only the per-call dialog is disposed here,
        // while the shared field lives as long as the control.
        if (legacyDialog != null)
        {
          legacyDialog.Dispose();
        }
      }
    }

    /// <summary>
    /// Success means constructing ImpersonationScope threw nothing; the empty block ends the
    /// impersonation at once. Only InvalidCredentialException yields false, and other exceptions
    /// reach SelectUserAccount's catch.
    /// </summary>
    protected virtual bool VerifyCredential(string username, string password)
    {
      try
      {
        using (new ImpersonationScope(username, password, LogonType.Network, true))
        {
        }
        return true;
      }
      catch (InvalidCredentialException)
      {
      }
      return false;
    }

    #endregion

    #region Operations: to be overriden by derivatives

    public virtual void LoadConfiguration(ConfigData.ConfigRow configuration)
    {}

    public virtual void SaveConfiguration()
    {}

    #endregion

    #region Properties

    private static bool IsLegacyOS
    {
      get
      {
        // For example, version 5.0 is below 5.1 and counts as legacy, while 5.1 and 6.0 do not.
        return (System.Environment.OSVersion.Version < new Version(5, 1));
      }
    }

    #endregion

    #region user interface

    private void InitializeComponent()
    {
      this.SuspendLayout();
      // this
      this.BackColor = System.Drawing.Color.White;
      this.Name = "ExchangeConnectionBase";
      this.ResumeLayout(false);
    }

    #endregion

    #region Data

    /// <summary>
    /// Created once per control and reused, so the user name and options from one call carry over
    /// into the next.
    /// </summary>
    private readonly QueryCredentialDialog _QueryCredentialDialog = new QueryCredentialDialog();

    #endregion

  }
}
