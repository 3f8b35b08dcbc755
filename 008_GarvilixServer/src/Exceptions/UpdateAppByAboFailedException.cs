using System;

namespace Garvilix.Server.Exceptions
{
    /// <summary>
    /// Both constructors pass straight to Exception; the two-argument form keeps the underlying
    /// failure available as InnerException.
    /// </summary>
    public class UpdateAppByAboFailedException : Exception
    {
        /// <summary>
        /// exception constructor
        /// </summary>
        /// <param name="message"></param>
        public UpdateAppByAboFailedException(string message) : base(message)
        {
        }

        /// <summary>
        /// exception constructor
        /// </summary>
        /// <param name="message"></param>
        /// <param name="innerException"></param>
        public UpdateAppByAboFailedException(string message, Exception innerException)  : base(message, innerException)
        {
        }
    }
}
