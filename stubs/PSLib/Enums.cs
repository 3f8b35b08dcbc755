// Stand-in for the PSLib enumerations that Garvilix.PSCPSI (016) compares with PSI data (PSLib is
// not served). Only the members 016 uses; the values are the ones the stand-in project server
// (stubs/ProjectServer) writes into PROJ_TYPE, ASSN_TRANS_TYPE_ENUM and ASSN_TRANS_ACTION_ENUM.

namespace Microsoft.Office.Project.Server.Library
{
    /// <summary>Kind of a project (PROJ_TYPE).</summary>
    public enum EProjType
    {
        WORKING_PROJECT = 0
    }

    /// <summary>Approval action on a status update (ASSN_TRANS_ACTION_ENUM).</summary>
    public enum EStatusUpdateAction : short
    {
        SubmittedOrEditedPendingApproval = 0,
        Reject = 2
    }

    /// <summary>Kind of a status update (ASSN_TRANS_TYPE_ENUM).</summary>
    public enum EStatusUpdateType : short
    {
        AssignDeleteRequest = 4
    }
}
