// Stand-in for Microsoft.SharePoint.Client (CSOM), not served by any registry: only what Garvilix.PSCoData calls.
using System;
using Newtonsoft.Json.Linq;

namespace Microsoft.SharePoint.Client
{
  /// <summary>
  /// An error the server reported for a query.
  /// </summary>
  public class ServerException : Exception
  {
    internal ServerException(JObject error) : base((string)error["message"])
    {
      ServerErrorCode = (int?)error["code"] ?? -1;
      ServerErrorTypeName = (string)error["typeName"];
      ServerErrorValue = (string)error["value"];
      ServerErrorDetails = (string)error["details"];
      ServerErrorTraceCorrelationId = (string)error["correlationId"];
      ServerStackTrace = (string)error["stackTrace"];
    }

    public int ServerErrorCode { get; }

    public string ServerErrorTypeName { get; }

    public string ServerErrorValue { get; }

    public object ServerErrorDetails { get; }

    public string ServerErrorTraceCorrelationId { get; }

    public string ServerStackTrace { get; }
  }
}
