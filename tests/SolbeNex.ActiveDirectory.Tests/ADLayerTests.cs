/*
 * Runs ADLayer and the static AD lookup against the directory that DirectoryFixture starts once
 * for the class. The layer tests build an ADLayer from the fixture's Config row and dispose it
 * through using. They build it either with the Exchange service credentials, as CreateLayer does,
 * or from the domain controller and TLS flag alone. The last two tests call
 * AD.GetWindowsAccountFromEMailAddress with an explicit LDAP path and bind account instead.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Garvilix.SharedStandard;
using Xunit;

namespace SolbeNex.ActiveDirectory.Tests
{
    /// <summary>
    /// The AD lookups of the jobs, against slapd with the seed of stubs/Directory.
    /// </summary>
    public class ADLayerTests : IClassFixture<DirectoryFixture>
    {
        private readonly DirectoryFixture _Directory;

        public ADLayerTests(DirectoryFixture directory)
        {
            _Directory = directory;
        }

        /// <summary>The form the engine (HSC user management), 012 and 017 use.</summary>
        private ADLayer CreateLayer()
        {
            // Besides the controller and TLS flag, this form passes the Exchange user name and
            // password and a final true; the layers built in the later tests omit all three.
            var config = _Directory.Config;
            return new ADLayer(config, config.ActiveDirectoryDomainController, config.UseTlsForActiveDirectoryAccess,
                config.ExchangeUsername, config.ExchangePassword, true);
        }

        [Fact]
        public void UserManagementFindsTheUpnOfAnAccount()
        {
            using (var layer = CreateLayer())
            {
                Assert.Equal("jane.doe@garvilix.test", layer.GetUpnFromSamAccountName("jdoe"));
            }
        }

        [Fact]
        public void UserManagementLookupOfAnUnknownAccountThrows()
        {
            using (var layer = CreateLayer())
            {
                // Any exception type is accepted here. ResolvePrimaryEmailAddress, by contrast, is
                // expected to throw exactly InvalidOperationException for an unknown account.
                Assert.ThrowsAny<Exception>(() => layer.GetUpnFromSamAccountName("nobody"));
            }
        }

        [Fact]
        public void ClaimsAccountResolvesFromUpnToSamAccountName()
        {
            using (var layer = CreateLayer())
            {
                Assert.Equal("mmustermann", layer.GetSamAccountNameFromUpn("Max.Mustermann@garvilix.test"));
            }
        }

        [Fact]
        public void PrimaryAddressIsTheUpperCaseSmtpProxyAddress()
        {
            using (var layer = CreateLayer())
            {
                // The account is given in DOMAIN\name form; the next test passes a UPN instead, so
                // both forms are resolved.
                Assert.Equal("jane.doe@garvilix.test", layer.ResolvePrimaryEmailAddress(@"GARVILIX\jdoe"));
            }
        }

        [Fact]
        public void PrimaryAddressOfAUserWithoutProxyAddressesIsTheMailAttribute()
        {
            using (var layer = CreateLayer())
            {
                Assert.Equal("max@garvilix.test", layer.ResolvePrimaryEmailAddress("max.mustermann@garvilix.test"));
            }
        }

        [Fact]
        public void PrimaryAddressOfAnUnknownAccountThrows()
        {
            using (var layer = CreateLayer())
            {
                Assert.Throws<InvalidOperationException>(() => layer.ResolvePrimaryEmailAddress(@"GARVILIX\nobody"));
            }
        }

        [Fact]
        public void AssignAbosResolvesLegacyExchangeDnsAndAccountsToDisplayNames()
        {
            var config = _Directory.Config;
            using (var layer = new ADLayer(config, config.ActiveDirectoryDomainController, config.UseTlsForActiveDirectoryAccess))
            {
                // Union appends the second account and drops duplicates. The expected pairs keep
                // this order: the resolved account first, then the added one.
                var accounts = layer.ResolveExchangeDistinguishedNames(new[] { "/o=Garvilix/ou=GARVILIX/cn=Recipients/cn=jdoe" })
                    .Union(new[] { @"GARVILIX\mmustermann" });

                var names = layer.ResolveDisplaynames(accounts).ToList();

                Assert.Equal(new[]
                {
                    new KeyValuePair<string, string>(@"GARVILIX\jdoe", "Jane Doe"),
                    new KeyValuePair<string, string>(@"GARVILIX\mmustermann", "Max Mustermann")
                }, names);
            }
        }

        [Fact]
        public void AssignAbosAsksTheDomainControllerMappedToTheDomainOfTheName()
        {
            var config = _Directory.Config;
            using (var layer = new ADLayer(config, config.ActiveDirectoryDomainController, config.UseTlsForActiveDirectoryAccess))
            {
                var dn = new[] { "/o=Garvilix/ou=GARVILIX/cn=Recipients/cn=jdoe" };
                // With the configured controller the DN resolves to one account, which shows the
                // lookup itself works before the mapping is set.
                Assert.Single(layer.ResolveExchangeDistinguishedNames(dn));

                // Nothing listens on port 1, so the lookup fails once it goes to the mapped controller.
                layer.ADServerMapping = "<ActiveDirectoryServerMappings><ActiveDirectoryServerMapping Domainname=\"GARVILIX\" DomainController=\"127.0.0.1:1\" /></ActiveDirectoryServerMappings>";
                // The mapping is set after construction and still takes effect, so it is read at
                // lookup time.
                Assert.ThrowsAny<Exception>(() => layer.ResolveExchangeDistinguishedNames(dn));
            }
        }

        [Fact]
        public void AssignAbosRejectsALegacyExchangeDnThatIsNoUser()
        {
            var config = _Directory.Config;
            using (var layer = new ADLayer(config, config.ActiveDirectoryDomainController, config.UseTlsForActiveDirectoryAccess))
            {
                // The DN names an entry that is not a user, and resolving it throws rather than
                // being skipped.
                Assert.Throws<InvalidOperationException>(() =>
                    layer.ResolveExchangeDistinguishedNames(new[] { "/o=Garvilix/ou=GARVILIX/cn=Recipients/cn=projectteam" }));
            }
        }

        [Fact]
        public void WindowsAccountIsFoundByEMailAddress()
        {
            // The LDAP path, domain, bind DN and password are passed explicitly, not taken from
            // Config.
            Assert.Equal(@"GARVILIX\jdoe", AD.GetWindowsAccountFromEMailAddress("jane.doe@garvilix.test",
                "LDAP://" + _Directory.Server, "GARVILIX", "cn=Garvilix Service,cn=Users,dc=garvilix,dc=test", "Service-Pass1"));
        }

        [Fact]
        public void WindowsAccountOfAnUnknownEMailAddressIsNull()
        {
            // An unknown address gives null here, unlike the layer methods, which throw.
            Assert.Null(AD.GetWindowsAccountFromEMailAddress("nobody@garvilix.test",
                "LDAP://" + _Directory.Server, "GARVILIX", "cn=Garvilix Service,cn=Users,dc=garvilix,dc=test", "Service-Pass1"));
        }
    }
}
