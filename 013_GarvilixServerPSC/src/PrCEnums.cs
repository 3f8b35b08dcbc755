namespace Garvilix.Server.PSC
{
    /// <summary>
    /// Status of a PrC status update (column Statusing.Status). Created is a pending update written
    /// by the connector; Confirmed, Rejected and Timeout are final and move the update into
    /// StatusingHistory.
    /// </summary>
    public enum StatusUpdateStatus
    {
        Created = 0,

        Confirmed = 1,

        Rejected = 2,

        Timeout = 3,
    }

    /// <summary>
    /// Kind of a PrC status update (column Statusing.Type).
    /// </summary>
    public enum StatusType
    {
        Working = 0,
    }
}

namespace Garvilix.Server.PSC.Static
{
    /// <summary>
    /// Status values the status server sets on status updates during synchronisation; they share
    /// the column Statusing.Status with StatusUpdateStatus and so take values of their own.
    /// </summary>
    public static class StatusServer
    {
        public enum SynchronisationStatus
        {
            PreviousUpdateItemNoLongerInPlanning = 10,
        }
    }
}
