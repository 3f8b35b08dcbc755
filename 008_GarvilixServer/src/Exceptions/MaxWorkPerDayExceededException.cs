using System;

namespace Garvilix.Server.Exceptions
{
    /// <summary>
    /// There are only message and message-with-inner constructors, so every throw must supply text;
    /// the inner exception keeps the original cause.
    /// </summary>
    public class MaxWorkPerDayExceededException : Exception
    {
        /// <summary>
        ///     An exception class for Maximum Working Hours Per Day Exceptions
        /// </summary>
        /// <param name="message"></param>
        public MaxWorkPerDayExceededException(string message) : base(message)
        {
        }

        /// <summary>
        ///     An exception class for Maximum Working Hours Per Day Exceptions
        /// </summary>
        /// <param name="message"></param>
        /// <param name="innerException"></param>
        public MaxWorkPerDayExceededException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }
}
