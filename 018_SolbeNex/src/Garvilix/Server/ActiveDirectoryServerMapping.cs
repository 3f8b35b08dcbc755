/*
 * Parses an XML list of domain-to-domain-controller mappings and finds the mapping that belongs to
 * a user name or an Exchange-style distinguished name. The constructor deserializes the string
 * with one static XmlSerializer, which every instance shares and which is created on first use
 * under a lock. Serialize writes the list back with that same serializer, so the root element name
 * stays the same in both directions. Each lookup cuts a domain segment out of its input and
 * compares it, ignoring case, with each mapping's Domainname.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Serialization;

namespace Garvilix.Server
{
    /// <summary>
    /// One mapping entry, stored as XML attributes on its element, that names a domain and the
    /// controller and account to use for it.
    /// </summary>
    public class ActiveDirectoryServerMapping
    {
        private string _Domainname;
        private string _DomainController;
        private string _DCAccount;
        private string _DCPassword;

        [XmlAttribute("Domainname")]
        public string Domainname
        {
            get => _Domainname;
            set => _Domainname = value;
        }

        [XmlAttribute("DomainController")]
        public string DomainController
        { 
            get => _DomainController; 
            set => _DomainController = value; 
        }

        [XmlAttribute("DCAccount")]
        public string DCAccount 
        { 
            get => _DCAccount; 
            set => _DCAccount = value; 
        }

        [XmlAttribute("DCPassword")]
        public string DCPassword
        { 
            get => _DCPassword;
            set => _DCPassword = value;
        }
    }

    public class ActiveDirectoryServerMappingManager
    {
        private List<ActiveDirectoryServerMapping> _Mappings;

        /// <summary>
        /// Guards both the lazy creation of the shared serializer and every call made through it.
        /// </summary>
        private static readonly object _ConfigSerializerLock = new object();
        private static XmlSerializer _ConfigSerializer;

        public ActiveDirectoryServerMappingManager(string mappings)
        {
            // A null or empty string gives an empty list, so lookups return null and Serialize
            // writes an empty root element.
            if(string.IsNullOrEmpty(mappings))
            {
                _Mappings = new List<ActiveDirectoryServerMapping>();
                return;
            }

            lock (_ConfigSerializerLock)
            {
                if (_ConfigSerializer == null)
                {
                    _ConfigSerializer = new XmlSerializer(typeof(List<ActiveDirectoryServerMapping>),
                        new XmlRootAttribute("ActiveDirectoryServerMappings"));
                }
                TextReader txtReader = new StringReader(mappings);
                try
                {
                    _Mappings = (List<ActiveDirectoryServerMapping>)_ConfigSerializer.Deserialize(txtReader);
                }
                catch (Exception ex)
                {
                    // Any parse error is rethrown as InvalidOperationException, with the original
                    // exception kept as the inner exception.
                    throw new InvalidOperationException(string.Format("The data in tag ActiveDirectoryServerMapping in config.xml is invalid. Error: {0}", ex.Message), ex);
                }
            }
        }

        public string Serialize()
        {
            lock (_ConfigSerializerLock)
            {
                if (_ConfigSerializer == null)
                {
                    _ConfigSerializer = new XmlSerializer(typeof(List<ActiveDirectoryServerMapping>),
                        new XmlRootAttribute("ActiveDirectoryServerMappings"));
                }
                StringWriter stw = new StringWriter();
                _ConfigSerializer.Serialize(stw, _Mappings);

                return stw.ToString();
            }
        }

        public ActiveDirectoryServerMapping TryGetActiveDirectoryServerMappingForUser(string username)
        {
            if (string.IsNullOrEmpty(username))
            {
                throw new ArgumentNullException("Username is not defined");
            }

            // For "CORP\jdoe" the slash is at index 4, so the domain is "CORP". A name without a
            // backslash, such as a UPN, has no domain here and gives null.
            var indexOfSlash = username.IndexOf(@"\");
            if (indexOfSlash < 0)
            {
                return null;
            }

            var domain = username.Substring(0, indexOfSlash);
            ActiveDirectoryServerMapping foundMapping = null;
            try
            {
                // Returns the first mapping that matches. Any exception during the comparison, for
                // example an entry with no Domainname, also gives null.
                foundMapping = _Mappings.Where(mapping => mapping.Domainname.ToLower() == domain.ToLower()).FirstOrDefault();
            }
            catch (Exception)
            {
                return null;
            }

            return foundMapping;
        }

        public ActiveDirectoryServerMapping TryGetActiveDirectoryServerMappingForDistinguishedName(string dn)
        {
            if (string.IsNullOrEmpty(dn))
            {
                throw new ArgumentNullException("DN is not defined");
            }

            ActiveDirectoryServerMapping adServerMapping = null;
            // For "/o=Org/ou=Sales/cn=x", the index points just past "/ou=", so the remaining text
            // is "Sales/cn=x" and the domain becomes "Sales".
            int indexOfOU = dn.IndexOf("/ou=") + 4;
            var dnStringAfterOU = dn.Substring(indexOfOU, dn.Length - indexOfOU);
            // If no "/" follows, the segment has no end and the method returns null;
            // only the lookup below is guarded.
            var indexOfSlash = dnStringAfterOU.IndexOf("/");
            if (indexOfSlash < 0)
            {
                return null;
            }
            var domain = dnStringAfterOU.Substring(0, indexOfSlash);
            try
            {
                // First throws when nothing matches, and the catch turns that into null, the same
                // result the user-name lookup gets from FirstOrDefault.
                adServerMapping = _Mappings.Where(mapping => mapping.Domainname.ToLower() == domain.ToLower()).First();
            }
            catch
            {
                return null;
            }

            return adServerMapping;
        }
    }
}
