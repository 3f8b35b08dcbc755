// Stand-in for Microsoft.Office.Project.Server.Library.PSContextInfo (PSLib is not served): the
// user a PSI call acts for, serialized into the PjAuth header.
using System;
using System.Xml.Linq;

namespace Microsoft.Office.Project.Server.Library
{
    /// <summary>The impersonation context of a PSI call.</summary>
    public class PSContextInfo
    {
        public PSContextInfo(bool isWindowsUser, string userName, Guid userGuid, Guid trackingGuid, Guid siteGuid, string lcid)
        {
            IsWindowsUser = isWindowsUser;
            UserName = userName;
            UserGuid = userGuid;
            TrackingGuid = trackingGuid;
            SiteGuid = siteGuid;
            Lcid = lcid;
        }

        public bool IsWindowsUser { get; }

        public string UserName { get; }

        public Guid UserGuid { get; }

        public Guid TrackingGuid { get; }

        public Guid SiteGuid { get; }

        public string Lcid { get; }

        /// <summary>The context as the XML text sent in the PjAuth header.</summary>
        public static string SerializeToString(PSContextInfo contextInfo)
        {
            return new XElement("PSContextInfo",
                new XElement("IsWindowsUser", contextInfo.IsWindowsUser),
                new XElement("UserName", contextInfo.UserName ?? string.Empty),
                new XElement("UserGuid", contextInfo.UserGuid),
                new XElement("TrackingGuid", contextInfo.TrackingGuid),
                new XElement("SiteGuid", contextInfo.SiteGuid),
                new XElement("Lcid", contextInfo.Lcid ?? string.Empty)).ToString(SaveOptions.DisableFormatting);
        }
    }
}
