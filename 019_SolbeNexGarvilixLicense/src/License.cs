/*
 * Reads an XML license document, gathers its license/key elements into a name-to-text collection,
 * and checks the document against an embedded RSA public key. A static constructor imports that
 * key once into a single provider shared by every instance. Both constructors go through Load,
 * which stores the parsed document and the keys. Validate then reports, in order, a missing
 * document, a failed XML-DSig signature check, or a ValidTo earlier than the current local time.
 */
using System;
using System.Collections.Specialized;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.Xml;
using System.Xml;

namespace SolbeNex.Garvilix.License
{
    public enum LicenseState
    {
        Ok,
        SignatureInvalid,
        Expired,
        NotFound,
        /// <summary>
        /// License_Valid has the same underlying value as Ok, so the two compare equal.
        /// </summary>
        License_Valid = Ok,
    }

    public class License : System.Collections.IEnumerable
    {
        /// <summary>
        /// RSA public key in XML form (modulus and exponent); it is used only to verify signatures.
        /// </summary>
        private const string ValidationKey = "<RSAKeyValue><Modulus>3sTeJFdb4T6g2xpNE9FXAJyyK/lbF2RDZ9jsnhIR1jmuIrspaHnnQipAO7lV77GW8Gl3MJlKF86GYVMQrpzcI5sOFVHrzAEz0Q6XIheUWzxX7keqHec69wYifrC3SYpD4tCN5t+USLpiwbFwPH+Dwtf5QOeiuHaFM7kUYdGCADpAZTT/FP/uVOOPH55t5SjT8ssNCkpCJzhhIQk07JM3swqHBCcvzCGm9V6dENCKS2zHt6DEcYc+dQUuCQr4GeR/5uuL+OWirXYE73yYqK9qU87Zh5QvaKneif1bkTbf1Hxp7AKvQzC74POmun9oKTPSGdXwGtrpazeqtId18gvcOLK5SpSwUzM5R1WyVOc+plyfrXGDoieXI0nLGEeyjgZguzvD3/O3+DjH212qFuYwW3PX2tOlwwUtaPQlpOsX4UyIW1Axouh7Aq/PIeIErDWVMmgumfFaLSkDI+RBBlzXYpweO+yiNbFI7YGhU19mvcfEfvgry2fHM3984OFlzoSs5d+vsFuJbfOgD/vr69dpa5AiRoOAEwL9btUeqIa6JBnuneb3DpmUHAgzdSkpAdE+jFcTk7pSDWGki1J/K266Xd/LMBNyXgYr0Zu9qVC7ifQShDGqfRyrLOXjqXXoE/W8WZ9JsiaLKb/VqHpX8halIFI/GN31dBi9VBtKqAKeU2c=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>";

        private NameValueCollection _Keys;

        private XmlDocument _LicenseFile;

        /// <summary>
        /// Keeps the provider's key container in the machine-level store instead of the user
        /// profile.
        /// </summary>
        private static readonly CspParameters _CspParams = new CspParameters()
        {
            Flags = CspProviderFlags.UseMachineKeyStore
        };

        private static readonly RSACryptoServiceProvider _Rsa = new RSACryptoServiceProvider(_CspParams);

        static License()
        {
            _Rsa.FromXmlString(ValidationKey);
        }

        public License(string filename)
        {
            if (File.Exists(filename))
            {
                using (Stream stream = new FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.Read))
                {
                    Load(stream);
                }
            }
            else
            {
                // With no file there is no stored document, and Validate reports this as NotFound.
                _LicenseFile = null;
            }
        }

        public string this[string name] => _Keys[name];

        public DateTime ValidTo
        {
            // Parsed again on every read, using the current culture's date format.
            get { return System.DateTime.Parse(_Keys["ValidTo"]); }
        }

        public DateTime LicensedUsers
        {
            get { return System.DateTime.Parse(_Keys["Quantity"]); }
        }

        public int Count => _Keys.Count;

        public LicenseState Validate()
        {
            if(_LicenseFile == null) { return LicenseState.NotFound; }
            // The signature is checked before expiry, so ValidTo is only used once the document's
            // signature has verified.
            if(!CheckSignature()) { return LicenseState.SignatureInvalid; }
            // Compares local time, not UTC.
            if(System.DateTime.Now > ValidTo) { return LicenseState.Expired; }
            return LicenseState.Ok;
        }

        private static RSACryptoServiceProvider GetKey()
        {
            return _Rsa;
        }

        private bool CheckSignature()
        {
            // Binding SignedXml to the root element lets the signature's references resolve within
            // the loaded document.
            var signedXml = new SignedXml(_LicenseFile.DocumentElement);
            // Only the first Signature element in the XML-DSig namespace below the root is used.
            // The list indexer returns null when there is none.
            var signature = (XmlElement) _LicenseFile.DocumentElement.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)[0];
            if (signature == null) { return false; }
            signedXml.LoadXml(signature);
            return signedXml.CheckSignature(GetKey());
        }

        private void Load(Stream stream)
        {
            var doc = new XmlDocument();
            // With no resolver, external resources such as DTDs are not fetched while loading.
            doc.XmlResolver = null;
            doc.Load(stream);
            _Keys = new NameValueCollection();
            // The path is relative to the document node, so the root element must be named
            // license. Repeated names are all kept, and the indexer returns their values joined by
            // commas.
            foreach(XmlElement xmlNode in doc.SelectNodes("license/key"))
            {
                _Keys.Add(xmlNode.GetAttribute("name"), xmlNode.InnerText);
            }
            // Set last, so a load that throws part-way stores no document.
            _LicenseFile = doc;
        }

        public License(Stream stream)
        {
            Load(stream);
        }

        public System.Collections.IEnumerator GetEnumerator()
        {
            // Enumerates the key names, not their values.
            return _Keys.GetEnumerator();
        }
    }
}
