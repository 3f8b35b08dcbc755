namespace Garvilix.Server.HDA
{
    /// <summary>
    ///     Information on the changed fields of an app. PSCompareApps creates one for each column
    ///     of an app removed in the PSC; no member of it is used.
    /// </summary>
    internal class ChangedFields
    {
    }
}
