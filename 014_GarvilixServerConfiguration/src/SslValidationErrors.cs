using System;
using System.Collections.Generic;

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// The certificate errors seen per request address. The certificate validation callback runs
    /// on any thread, so access is locked.
    /// </summary>
    internal static class SslValidationErrors
    {
        private static readonly Dictionary<Uri, CertificateStatus> _Errors = new Dictionary<Uri, CertificateStatus>();

        /// <summary>
        /// Records the status for the address; a later error for the same address replaces it.
        /// </summary>
        public static void Set(Uri requestUri, CertificateStatus status)
        {
            lock (_Errors)
            {
                _Errors[requestUri] = status;
            }
        }
    }
}
