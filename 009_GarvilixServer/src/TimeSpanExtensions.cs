using System;

namespace Garvilix.Server
{
    public static class TimeSpanExtensions
    {
        /// <summary>
        /// Elapsed time as hours:minutes:seconds.milliseconds, e.g. 01:02:03.045; hours may exceed 24.
        /// </summary>
        public static string ToGarvilixFormat(this TimeSpan timeSpan)
        {
            return string.Format("{0:00}:{1:00}:{2:00}.{3:000}", (int)timeSpan.TotalHours, timeSpan.Minutes, timeSpan.Seconds, timeSpan.Milliseconds);
        }
    }
}
