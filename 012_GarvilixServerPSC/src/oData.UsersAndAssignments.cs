using System.Data;
using Microsoft.ProjectServer.Client;

#pragma warning disable 1591
namespace Garvilix.Server.PSC
{
  public partial class oData
  {
    #region Loading Data

    /// <summary>
    /// Loads the enterprise resources with their users. GetResourceByWindowsAccounts and UsersRead search them in memory,
    /// so this runs at connect time.
    /// </summary>
    private void LoadEnterpriseResources()
    {
      _projectContext.Load(_projectContext.EnterpriseResources);
      _projectContext.ExecuteQuery();
    }

    #endregion

    #region Users

    /// <summary>
    /// Every enterprise resource with a user account becomes a user; the name is cut to 50 characters and the account is
    /// stored without its claims prefix.
    /// </summary>
    public datasetUsers UsersRead()
    {
      ServerAvailable();
      var dsUsers = new datasetUsers();
      foreach (var resource in _projectContext.EnterpriseResources)
      {
        if (resource.User.ServerObjectIsNull != false || string.IsNullOrEmpty(resource.User.LoginName)) { continue; }

        var rowUser = dsUsers.Users.NewUsersRow();
        rowUser.RESUID = -1;
        rowUser.UserGUID = resource.Id;
        rowUser.Username = resource.Name.Length > 50 ? resource.Name.Substring(0, 50) : resource.Name;
        rowUser.WindowsAccount = ClaimsRemovePrefix(resource.User.LoginName);
        dsUsers.Users.AddUsersRow(rowUser);
      }
      return dsUsers;
    }

    #endregion

    #region Assignments

    /// <summary>
    /// Without WriteBack or AbsenceTaskSendOnly the reporting feed gives the assignments; otherwise the user's status
    /// assignments (CSOM) within the auto-link window, with task details. A filter (DataTable.Select expression over the
    /// abo columns) then keeps the matching abos.
    /// </summary>
    public datasetAbos AssignmentsRead(datasetUsers.UsersRow user, ClientConfiguration.ClientConfigurationRow userSettings, string filter)
    {
      datasetAbos dsAbos;
      if (!_serverSettings.WriteBack && !_serverSettings.AbsenceTaskSendOnly)
      {
        dsAbos = ReportingAssignmentsRead(user);
      }
      else
      {
        dsAbos = new datasetAbos();
        var resource = GetResourceByWindowsAccounts(user.WindowsAccount);
        _projectContext.Load(resource.Assignments);
        _projectContext.ExecuteQuery();

        foreach (var assignment in resource.Assignments)
        {
          if (!AssignmentMatchesFilter(assignment, userSettings)) { continue; }

          var assignmentDetails = GetAssignmentDetailsFromStatusAssignment(assignment);
          dsAbos.Abos.AddAbosRow(CreateAboAndAssignValues(user, resource, dsAbos, assignment, assignmentDetails));
        }
      }

      if (string.IsNullOrWhiteSpace(filter)) { return dsAbos; }

      var dsFiltered = new datasetAbos();
      foreach (DataRow rowAbo in dsAbos.Abos.Select(filter))
      {
        dsFiltered.Abos.ImportRow(rowAbo);
      }
      return dsFiltered;
    }

    #endregion
  }
}
