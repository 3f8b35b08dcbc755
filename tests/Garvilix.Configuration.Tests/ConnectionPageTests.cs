/*
 * Checks two Project Server settings pages against the service's sample settings. The connection
 * page saves the component of the sub-page picked in its version list. The OData page refuses to
 * save specific credentials without a password and stores the URL without its trailing slash.
 */
using System;
using System.Windows.Forms;
using Garvilix.Server;
using Garvilix.Server.Configuration;
using Xunit;

namespace Garvilix.Configuration.Tests
{
    /// <summary>
    /// The rules of the Planning source page (014). Needs a display (Xvfb).
    /// </summary>
    public class ConnectionPageTests
    {
        [Fact]
        public void ShownSubPageIsSavedWithItsComponent()
        {
            var settings = SqlServerStandInFixture.SampleSettings();
            // The component set before loading decides which entry the version list starts on.
            settings.ProjectServerComponent = (long)PSCType.oData;
            using (var form = new Form())
            {
                var page = new ProjectServerConnection();
                form.Controls.Add(page);
                page.LoadConfiguration(settings);
                form.Show();

                var versions = (ComboBox)page.Controls.Find("ProjectServerVersionComboBox", true)[0];
                // With the OData component loaded, the version list starts at index 2; index 4
                // picks the sub-page whose component, PrC, is saved.
                Assert.Equal(2, versions.SelectedIndex);

                versions.SelectedIndex = 4;
                ((CheckBox)page.Controls.Find("PrCAllowESCTaskStartFinishChanges", true)[0]).Checked = true;
                page.SaveConfiguration();

                Assert.Equal((long)PSCType.PrC, settings.ProjectServerComponent);
                Assert.True(settings.PrCESCTaskStartFinishModificationEnabled);
                Assert.Equal(Guid.Empty.ToString(), settings.PwaSiteGuid);
            }
        }

        [Fact]
        public void SpecificCredentialsNeedAPassword()
        {
            var settings = SqlServerStandInFixture.SampleSettings();
            settings.PwaUsername = "";
            settings.PwaPassword = "";
            var page = new ProjectServeroDataConfiguration();
            page.LoadConfiguration(settings);
            ((TextBox)page.Controls.Find("tbPwaUrl", true)[0]).Text = "http://127.0.0.1:8080/pwa/";

            // Username and password are both empty here, so the save throws.
            var error = Assert.Throws<InvalidOperationException>(() => page.SaveConfiguration());
            Assert.Contains("no password was specified", error.Message);
            // The failed save did not write the typed URL.
            Assert.Equal("http://127.0.0.1/pwa", settings.PwaUrl);

            ((TextBox)page.Controls.Find("tbUsername", true)[0]).Text = @"garvilix\svc";
            ((TextBox)page.Controls.Find("tbPassword", true)[0]).Text = "secret";
            page.SaveConfiguration();
            // The saved URL has lost its trailing slash.
            Assert.Equal("http://127.0.0.1:8080/pwa", settings.PwaUrl);
            Assert.Equal(@"garvilix\svc", settings.PwaUsername);
            Assert.Equal("secret", settings.PwaPassword);
        }
    }
}
