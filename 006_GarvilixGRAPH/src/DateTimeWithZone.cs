/*
 * Stores one instant in UTC with the zone it belongs to, and writes it as Graph's
 * dateTime/timeZone pair: the wall-clock time in that zone plus the zone's Id.
 */
using System;
using System.Globalization;
using Newtonsoft.Json.Linq;

namespace Garvilix.GRAPH
{
    public struct DateTimeWithZone
    {
        private readonly DateTime _utcDateTime;
        private readonly TimeZoneInfo _timeZone;

        public DateTimeWithZone(DateTime dateTime)
        {
            // SpecifyKind only relabels, so the clock value is taken as UTC whatever its Kind,
            // with no conversion.
            this._utcDateTime = DateTime.SpecifyKind(dateTime, DateTimeKind.Utc);
            this._timeZone = TimeZoneInfo.Utc;
        }

        public DateTimeWithZone(DateTime dateTime, TimeZoneInfo timeZone)
        {
            // Relabeling as Unspecified makes ConvertTimeToUtc read the value as wall time in
            // timeZone: 10:00 in a zone at UTC+2 is stored as 08:00 UTC.
            var dtUnspec = DateTime.SpecifyKind(dateTime, DateTimeKind.Unspecified);
            this._utcDateTime = TimeZoneInfo.ConvertTimeToUtc(dtUnspec, timeZone);

            this._timeZone = timeZone;
        }

        public DateTimeWithZone(DateTime dateTime, string timeZoneString)
        {
            // An Id unknown to the system throws TimeZoneNotFoundException.
            var timeZone = TimeZoneInfo.FindSystemTimeZoneById(timeZoneString);
            var dtUnspec = DateTime.SpecifyKind(dateTime, DateTimeKind.Unspecified);
            this._utcDateTime = TimeZoneInfo.ConvertTimeToUtc(dtUnspec, timeZone);

            this._timeZone = timeZone;
        }

        public DateTime UniversalTime => _utcDateTime;

        public DateTime LocalTime => TimeZoneInfo.ConvertTime(_utcDateTime, _timeZone);

        public JObject ToJObject()
        {
            // An unset value has no zone and gives null, so a task without a due or reminder
            // date sends none.
            if (_timeZone == null) return null;
            return new JObject(
                new JProperty("dateTime", LocalTime.ToString("yyyy-MM-ddTHH:mm:ss.fffffff", CultureInfo.InvariantCulture)),
                new JProperty("timeZone", GraphTimeZone)
            );
        }

        public string GraphTimeZone => _timeZone.Id.ToString();
    }
}
