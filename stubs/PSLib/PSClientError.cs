// Stand-in for Microsoft.Office.Project.Server.Library.PSClientError (PSLib is not served): reads
// the Project Server error list carried in the detail of a SOAP fault.
using System.Collections.Generic;
using System.Linq;
using System.Web.Services.Protocols;
using System.Xml.Linq;

namespace Microsoft.Office.Project.Server.Library
{
    /// <summary>
    /// The errors of a PSI fault. Each <c>error</c> element with an <c>id</c> attribute is one
    /// error; its other attributes are the error's named values.
    /// </summary>
    public class PSClientError
    {
        private readonly List<PSErrorInfo> _errors = new List<PSErrorInfo>();

        public PSClientError(SoapException ex)
        {
            if (ex != null && ex.Detail != null)
            {
                Read(ex.Detail.OuterXml);
            }
        }

        public PSClientError(string xml)
        {
            Read(xml);
        }

        private void Read(string xml)
        {
            if (string.IsNullOrEmpty(xml))
            {
                return;
            }
            // The detail may hold several top-level elements, so it is read inside a wrapper.
            var root = XElement.Parse("<detail>" + xml + "</detail>");
            foreach (var error in root.Descendants().Where(e => e.Name.LocalName == "error" && e.Attribute("id") != null))
            {
                var attributes = error.Attributes().Where(a => a.Name.LocalName != "id" && !a.IsNamespaceDeclaration).ToList();
                _errors.Add(new PSErrorInfo(
                    int.Parse(error.Attribute("id").Value),
                    attributes.Select(a => a.Name.LocalName).ToArray(),
                    attributes.Select(a => a.Value).ToArray()));
            }
        }

        public PSErrorInfo[] GetAllErrors()
        {
            return _errors.ToArray();
        }
    }

    /// <summary>One Project Server error: its id and its named values.</summary>
    public class PSErrorInfo
    {
        private readonly string[] _names;

        public PSErrorInfo(int errId, string[] names, string[] values)
        {
            ErrId = errId;
            _names = names;
            ErrorAttributes = values;
        }

        public int ErrId { get; }

        public string[] ErrorAttributes { get; }

        public string[] ErrorAttributeNames()
        {
            return _names;
        }
    }
}
