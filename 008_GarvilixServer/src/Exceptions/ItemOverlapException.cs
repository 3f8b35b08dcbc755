using System;

namespace Garvilix.Server.Exceptions
{
    /// <summary>
    /// This is the only exception here with a parameterless constructor, so it alone can be thrown
    /// without a message and then carries Exception's default text.
    /// </summary>
    public class ItemOverlapException : Exception
    {
        /// <summary>
        /// Default constructor
        /// </summary>
        public ItemOverlapException()
        {
        }

        /// <summary>
        /// exception constructor
        /// </summary>
        /// <param name="message"></param>
        public ItemOverlapException(string message) : base(message)
        { }

        /// <summary>
        /// exception constructor
        /// </summary>
        /// <param name="message"></param>
        /// <param name="innerException"></param>
        public ItemOverlapException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }
}
