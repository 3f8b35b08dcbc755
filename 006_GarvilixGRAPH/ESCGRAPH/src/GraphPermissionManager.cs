using System;
using System.Net;
using System.Security.Principal;
using Garvilix.GRAPH;
using Garvilix.Server;

namespace Garvilix.Esc.Exchange
{
    /// <summary>
    /// Permission manager of the Graph connector. Graph has no call that grants mailbox rights:
    /// the application gets them by the tenant's admin consent, so granting here means checking
    /// that the mailbox can be read.
    /// </summary>
    public class GraphPermissionManager : IEscPermissionManager
    {
        private readonly ExchangeGraphConnector _connector;

        public GraphPermissionManager(ExchangeGraphConnector connector)
        {
            _connector = connector;
        }

        /// <summary>
        /// Resolves the mailbox and reads its calendar; throws EscAuthorizationException while
        /// the application lacks the rights.
        /// </summary>
        public void GrantPermissions(ref IUserSynchronizationContext userCtx, SecurityIdentifier identity, NetworkCredential credentials)
        {
            _connector.ResolveEmailAddress(ref userCtx);
            _connector.ReadItem(Guid.Empty, ItemType.Appointment);
        }

        /// <summary>
        /// Loads the libraries the connector needs, so a missing or broken copy fails here.
        /// </summary>
        public void EnsureAssembliesAreLoaded()
        {
            foreach (var type in new[] { typeof(Oauth), typeof(Newtonsoft.Json.Linq.JObject), typeof(HtmlAgilityPack.HtmlDocument) })
            {
                type.Assembly.GetTypes();
            }
        }

        public string GetExchangeServiceUrlForEmail(ref IUserSynchronizationContext userCtx, NetworkCredential credential)
        {
            return Const.GraphV1Url;
        }
    }
}
