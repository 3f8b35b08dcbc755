/*
 * Four exception types, each deriving directly from Exception and adding only the three usual
 * constructors, so a catch clause can tell them apart only by type; a catch of Exception still
 * takes all four, since none shares a more specific base.
 */
using System;

namespace SolbeNex.ActiveDirectory
{
  public class ActiveDirectoryAccessFailedException : Exception
  {
    /// <summary>
    /// The parameterless form leaves Message to the default text that Exception supplies.
    /// </summary>
    public ActiveDirectoryAccessFailedException() : base() { }
    public ActiveDirectoryAccessFailedException(string message) : base(message) { }
    /// <summary>
    /// Passing innerException keeps the underlying error reachable through InnerException.
    /// </summary>
    public ActiveDirectoryAccessFailedException(string message, Exception innerException) : base(message, innerException) { }
  }

  public class ExchangeConfigurationAccessFailedException : Exception
  {
    public ExchangeConfigurationAccessFailedException() : base() { }
    public ExchangeConfigurationAccessFailedException(string message) : base(message) { }
    public ExchangeConfigurationAccessFailedException(string message, Exception innerException) : base(message, innerException) { }
  }

  public class MailboxPathNotFoundException : Exception
  {
    public MailboxPathNotFoundException() : base() { }
    public MailboxPathNotFoundException(string message) : base(message) { }
    public MailboxPathNotFoundException(string message, Exception innerException) : base(message, innerException) { }
  }

  public class PrimaryEmailAddressNotFoundException : Exception
  {
    public PrimaryEmailAddressNotFoundException() : base() { }
    public PrimaryEmailAddressNotFoundException(string message) : base(message) { }
    public PrimaryEmailAddressNotFoundException(string message, Exception innerException) : base(message, innerException) { }
  }


}
