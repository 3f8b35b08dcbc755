namespace Garvilix.Esc.Exchange.Exceptions
{
    using System;

    /// <summary>
    /// Fehlermeldungen bei der Anbindung der Core API.
    /// </summary>
    public class WebApiConnectionException : Exception
    {
        /// <summary>
        /// Nimm die Grundfunktionalität von der Base Class
        /// </summary>
        public WebApiConnectionException()
            : base()
        {
        }

        /// <summary>
        /// Error Schmeißer
        /// </summary>
        /// <param name="message">Fehlermeldung</param>
        public WebApiConnectionException(string message)
            : base(message)
        {
        }

        /// <summary>
        /// Nimm die Grundfunktionalität von der Base Class
        /// </summary>
        /// <param name="message">Fehlermeldung</param>
        /// <param name="innerException">As the argument of the method says, the key here is the “innerException”
        /// e.g. catch(Exception ex) { throw new MyCustomException("Something happened", ex); }</param>
        public WebApiConnectionException(string message, Exception innerException)
            : base(message, innerException)
        {
        }
    }
}
