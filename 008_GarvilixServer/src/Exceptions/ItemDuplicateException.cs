using System;

namespace Garvilix.Server.Exceptions
{
    /// <summary>
    /// Derives directly from Exception with no shared base, so handlers must catch this type by
    /// name; a message is always required.
    /// </summary>
    public class ItemDuplicateException : Exception
    {
        /// <summary>
        /// An exception class for Itemduplicates
        /// </summary>
        /// <param name="message"></param>
        public ItemDuplicateException(string message) : base(message)
        {
        }

        /// <summary>
        /// An exception class for item duplicates
        /// </summary>
        /// <param name="message"></param>
        /// <param name="innerException"></param>
        public ItemDuplicateException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }
}
