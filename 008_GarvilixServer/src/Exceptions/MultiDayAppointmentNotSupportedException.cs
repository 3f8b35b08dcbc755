using System;

namespace Garvilix.Server.Exceptions
{
    /// <summary>
    /// Like the other exceptions here, it extends Exception directly, so catching one of these
    /// types never catches another; a message is required.
    /// </summary>
    public class MultiDayAppointmentNotSupportedException : Exception
    {
        /// <summary>
        /// An exception class for multi day appointment not supported exceptions
        /// </summary>
        /// <param name="message"></param>
        public MultiDayAppointmentNotSupportedException(string message) : base(message)
        { }

        /// <summary>
        /// An exception class for multi day appointment not supported exceptions
        /// </summary>
        /// <param name="message"></param>
        /// <param name="innerException"></param>
        public MultiDayAppointmentNotSupportedException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }
}
