namespace Garvilix.GRAPH
{
    /// <summary>
    /// The Graph "showAs" values, parsed by name. free to oof carry the numbers of BusyStatus.
    /// </summary>
    public enum LegacyFreeBusyStatus
    {
        unknown = -1,
        free = 0,
        tentative = 1,
        busy = 2,
        oof = 3,
        workingElsewhere = 4
    }
}
