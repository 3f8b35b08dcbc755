/*
 * Checks that License.Validate refuses licence files it cannot verify. Each case writes XML text
 * to a temporary file through ValidateText and compares the returned LicenseState. An absent file
 * gives NotFound. A file with no signature, or with a signature that does not verify, gives
 * SignatureInvalid.
 */
using System.IO;
using SolbeNex.Garvilix.License;
using Xunit;

namespace Garvilix.Server.Tests
{
    /// <summary>
    /// No licence can be signed here (no private key), so only the refusals are tested.
    /// </summary>
    public class LicenseTests
    {
        /// <summary>
        /// The same keys are used in the unsigned and the forged case, so the two differ only in
        /// the signature element.
        /// </summary>
        private const string LICENSE_KEYS = "<key name=\"ValidTo\">2099-12-31</key><key name=\"Quantity\">2099-12-31</key>";

        private static LicenseState ValidateText(string xml)
        {
            var file = Path.GetTempFileName();
            try
            {
                File.WriteAllText(file, xml);
                // The return value is computed before the finally runs, so the file still exists
                // while it is validated, and it is removed even if validation throws.
                return new License(file).Validate();
            }
            finally
            {
                File.Delete(file);
            }
        }

        [Fact]
        public void MissingFileIsNotFound()
        {
            var license = new License(Path.Combine(Path.GetTempPath(), "no-such-license.xml"));

            Assert.Equal(LicenseState.NotFound, license.Validate());
        }

        [Fact]
        public void UnsignedFileIsRefused()
        {
            Assert.Equal(LicenseState.SignatureInvalid, ValidateText("<license>" + LICENSE_KEYS + "</license>"));
        }

        [Fact]
        public void ForgedSignatureIsRefused()
        {
            // This is a complete enveloped XML-DSig element (RSA-SHA1 over SHA-1) that was not
            // produced with the licence key. The test therefore shows that a signature must
            // verify, not merely be present.
            var signature =
                "<Signature xmlns=\"http://www.w3.org/2000/09/xmldsig#\"><SignedInfo>" +
                "<CanonicalizationMethod Algorithm=\"http://www.w3.org/TR/2001/REC-xml-c14n-20010315\" />" +
                "<SignatureMethod Algorithm=\"http://www.w3.org/2000/09/xmldsig#rsa-sha1\" />" +
                "<Reference URI=\"\"><Transforms><Transform Algorithm=\"http://www.w3.org/2000/09/xmldsig#enveloped-signature\" /></Transforms>" +
                "<DigestMethod Algorithm=\"http://www.w3.org/2000/09/xmldsig#sha1\" /><DigestValue>AAAAAAAAAAAAAAAAAAAAAAAAAAA=</DigestValue></Reference>" +
                "</SignedInfo><SignatureValue>AAAA</SignatureValue></Signature>";

            Assert.Equal(LicenseState.SignatureInvalid, ValidateText("<license>" + LICENSE_KEYS + signature + "</license>"));
        }
    }
}
