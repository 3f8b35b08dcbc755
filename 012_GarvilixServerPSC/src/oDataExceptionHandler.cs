/*
 * Turns a Project Server connection failure into a new exception whose message is a fixed prefix
 * plus the original message, and keeps the original as the inner exception; both Wrap overloads
 * return the same result.
 */
using System;
using Microsoft.SharePoint.Client;

namespace Garvilix.Server.PSC
{
    public class oDataExceptionHandler
    {
        private oDataConfig _oDataConfig;
        public oDataExceptionHandler(oDataConfig oDataConfig)
        {
            _oDataConfig = oDataConfig;
        }


        public Exception Wrap(Exception ex)
        {
            return Wrap(ex, null);
        }

        public Exception Wrap(Exception ex, string impersonatedUserName)
        {
            Exception e = new Exception(
                "Garvilix Server cannot connect to Project Server: " + ex.Message, ex);
            return e;
        }
    }
}
