using System;

namespace Garvilix.Server
{
    /// <summary>
    /// Fixed dates: the full range read when all assignments are auto-linked, the valid range of
    /// groupware item dates, and the last sync date of a new user.
    /// </summary>
    public static class Constants
    {
        public static readonly DateTime C_START_DATE = new DateTime(1984, 1, 1);

        public static readonly DateTime C_FINISH_DATE = new DateTime(2099, 12, 31);

        public static readonly DateTime C_DEFAULT_StartDate = new DateTime(1984, 1, 1);

        public static readonly DateTime C_DEFAULT_EndDate = new DateTime(2099, 12, 31);

        public static readonly DateTime C_DEFAULT_LastSyncDate = new DateTime(1984, 1, 1);
    }

    /// <summary>
    /// Values of the ProjectServerComponent setting (see PSCType), compared with the long column.
    /// </summary>
    public static class ProjectServerComponent
    {
        public const long Default = (long)PSCType.StudIP;

        public const long Prc16 = (long)PSCType.PrC;

        public const long Online = (long)PSCType.oDataOnline;

        public const long OnPremises = (long)PSCType.oData;

        public const long Prc17Api = (long)PSCType.oData;
    }
}
