using System;

namespace Garvilix.Server.ESC
{
    /// <summary>
    /// Thrown by a groupware connector when the mailbox can't be reached for lack of permission;
    /// the InnerException carries the cause (e.g. an expired token).
    /// </summary>
    public class EscAuthorizationException : Exception
    {
        public EscAuthorizationException() { }

        public EscAuthorizationException(string message) : base(message) { }

        public EscAuthorizationException(string message, Exception innerException) : base(message, innerException) { }
    }
}

namespace Garvilix.Server.PSC
{
    /// <summary>
    /// Thrown by a project server connector when the user is no resource there.
    /// </summary>
    public class ResourceNotFoundException : Exception
    {
        public ResourceNotFoundException() { }

        public ResourceNotFoundException(string message) : base(message) { }

        public ResourceNotFoundException(string message, Exception innerException) : base(message, innerException) { }
    }
}

namespace Garvilix.Server.Exceptions
{
    /// <summary>
    /// Thrown when an item has no mapping or more than one.
    /// </summary>
    public class InvalidMappingException : Exception
    {
        public InvalidMappingException() { }

        public InvalidMappingException(string message) : base(message) { }

        public InvalidMappingException(string message, Exception innerException) : base(message, innerException) { }
    }
}
