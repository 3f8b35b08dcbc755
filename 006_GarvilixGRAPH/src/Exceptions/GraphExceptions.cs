using System;

namespace Garvilix.GRAPH.Exceptions
{
    /// <summary>
    /// The events list reported another @odata.count than the number of events it returned.
    /// </summary>
    public class EventItemCountMismatchException : Exception
    {
        public EventItemCountMismatchException(string message) : base(message)
        {
        }
    }

    /// <summary>
    /// The mailbox time zone could not be read.
    /// </summary>
    public class TimeZoneNotInitializedException : Exception
    {
        public TimeZoneNotInitializedException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }

    /// <summary>
    /// Graph refused the call for lack of rights (HTTP 403, or 401 for any reason but an
    /// expired token).
    /// </summary>
    public class InsufficientPrivilegesException : Exception
    {
        public InsufficientPrivilegesException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }

    /// <summary>
    /// The token endpoint answered "invalid_grant": the code, refresh token or consent is no
    /// longer valid.
    /// </summary>
    public class InvalidGrantException : Exception
    {
        public InvalidGrantException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }

    /// <summary>
    /// Graph refused the access token because it has expired.
    /// </summary>
    public class TokenExpiredException : Exception
    {
        public TokenExpiredException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }
}
