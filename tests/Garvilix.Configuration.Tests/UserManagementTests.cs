/*
 * Tests UserManagement against the database the class fixture starts. Added and removed users are
 * checked through a fresh instance after Save, and the default configuration must remain. A full
 * MainForm run saves an edit to the default entry even though a validation message appears. Each
 * test creates its own user GUIDs, so tests sharing the database don't clash.
 */
using System;
using System.IO;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using Garvilix.Server;
using Garvilix.Server.Configuration;
using Xunit;

namespace Garvilix.Configuration.Tests
{
    /// <summary>
    /// UserManagement (003) over the HDA plug-in on the SQL Server stand-in, as the User settings
    /// page and the web service use it; the page in the tool's window needs a display (Xvfb).
    /// </summary>
    public class UserManagementTests : IClassFixture<SqlServerStandInFixture>
    {
        private readonly SqlServerStandInFixture _fixture;

        public UserManagementTests(SqlServerStandInFixture fixture)
        {
            _fixture = fixture;
        }

        /// <summary>
        /// Each call builds a new UserManagement with its own trace log, so a second Load shares no
        /// rows with the instance that saved.
        /// </summary>
        private UserManagement Load(ConfigData.ConfigRow settings)
        {
            ITraceLog traceLog = SqlServerStandInFixture.TraceLog();
            var users = new UserManagement(ref traceLog, settings);
            users.Initialize();
            return users;
        }

        [Fact]
        public void AddedUserIsSavedWithTheDefaultSettings()
        {
            var settings = _fixture.Settings();
            var users = Load(settings);
            // Single requires exactly one default configuration among the loaded users.
            var defaults = users.GetUsers().Single(row => UserManagement.IsDefaultUserConfiguration(row.UserGUID));
            var userId = Guid.NewGuid();

            users.AddUser(@"garvilix\added", "Added User", userId, -1);
            users.Save();

            var reloaded = Load(settings);
            // Looking up the account with an upper-case domain still finds it, while the stored
            // account keeps the case it was added with.
            Assert.True(reloaded.Contains(@"GARVILIX\added"));
            var row = reloaded.GetUsers().Single(r => r.UserGUID == userId);
            Assert.Equal(@"garvilix\added", row.WindowsAccount);
            // The new user took its connector, day count and send flag from the default
            // configuration.
            Assert.Equal(defaults.GroupwareConnector, row.GroupwareConnector);
            Assert.Equal(defaults.AutoLinkDays, row.AutoLinkDays);
            Assert.Equal(defaults.SendChangesToServer, row.SendChangesToServer);
        }

        [Fact]
        public void RemovedUserIsGoneAfterSaveButTheDefaultStays()
        {
            var settings = _fixture.Settings();
            var users = Load(settings);
            var userId = Guid.NewGuid();
            users.AddUser(@"garvilix\removed", "Removed User", userId, 7);
            users.Save();

            users = Load(settings);
            Assert.True(users.RemoveUser(userId));
            // RemoveUser returns false for this fixed GUID, and the save that follows must still
            // leave a default configuration.
            Assert.False(users.RemoveUser(new Guid("69DD6757-30DC-4955-8BA4-2D649B814BEA")));
            users.Save();

            var reloaded = Load(settings);
            Assert.False(reloaded.Contains(@"garvilix\removed"));
            Assert.DoesNotContain(reloaded.GetUsers(), r => r.UserGUID == userId);
            Assert.Contains(reloaded.GetUsers(), r => UserManagement.IsDefaultUserConfiguration(r.UserGUID));
        }

        private static T Find<T>(Control parent, string name) where T : Control
        {
            return (T)parent.Controls.Find(name, true).Single();
        }

        /// <summary>
        /// Runs the window's messages until done gives true, at most 10 seconds.
        /// </summary>
        private static void WaitFor(Func<bool> done)
        {
            // Checks done before each pump and sleeps 20 ms between rounds. After 10 seconds it
            // returns without error, so a condition never met shows up as a failing assertion or
            // lookup afterwards.
            for (var until = DateTime.Now.AddSeconds(10); !done() && DateTime.Now < until; Thread.Sleep(20))
            {
                Application.DoEvents();
            }
        }

        [Fact]
        public void UserSettingIsSavedAfterAValidationMessage()
        {
            var settings = _fixture.Settings();
            // Reported by the check at the start and on every Apply; no page edits it.
            settings.SyncWorkType = 1;
            // The settings are written as XML under Helper.CONFIG_FILE_NAME in the test folder and
            // deleted in finally.
            var configFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Helper.CONFIG_FILE_NAME);
            settings.Table.DataSet.WriteXml(configFile);
            // Closes each validation message, as its OK button does, on the thread that shows it.
            var closer = new System.Threading.Timer(state =>
            {
                // The timer fires on a pool thread, so each close is posted with BeginInvoke to
                // the form's own thread. Forms without a handle are skipped, and ToList copies
                // OpenForms before any form closes.
                foreach (var message in Application.OpenForms.OfType<MessageForm>().Where(m => m.IsHandleCreated).ToList())
                    message.BeginInvoke(new Action(message.Close));
            }, null, 200, 200);
            try
            {
                using (var form = new MainForm())
                {
                    form.Show();
                    var tree = Find<TreeView>(form, "tvNodes");
                    // Categories are top-level nodes; the user settings page is the single child
                    // node whose Tag is a UserConfiguration.
                    var node = tree.Nodes.Cast<TreeNode>().SelectMany(category => category.Nodes.Cast<TreeNode>()).Single(n => n.Tag is UserConfiguration);
                    tree.SelectedNode = node;
                    var page = (UserConfiguration)node.Tag;
                    var users = Find<ListView>(page, "lvUsers");
                    var progress = Find<PictureBox>(page, "pnlProgress");
                    var commands = Find<Panel>(form, "CommandBar");
                    // Loading is finished once the list holds users and the progress picture is
                    // hidden.
                    WaitFor(() => users.Items.Count > 0 && !progress.Visible);
                    // The pages are reloaded after the message.
                    Find<Button>(form, "SaveButton").PerformClick();
                    // The command bar is enabled again once saving and reloading are over.
                    WaitFor(() => commands.Enabled);

                    users.Items.Cast<ListViewItem>().Single(item => UserManagement.IsDefaultUserConfiguration(((ClientConfiguration.ClientConfigurationRow)item.Tag).UserGUID)).Selected = true;
                    WaitFor(() => Find<Panel>(page, "pnlSettings").Enabled);
                    Find<ComboBox>(page, "cmbGroupwareConnector").SelectedItem = "Outlook";
                    Find<Button>(form, "SaveButton").PerformClick();
                    WaitFor(() => commands.Enabled);

                    // Reads the stored value straight from the UserClientSettings table.
                    Assert.Equal("Outlook", _fixture.Scalar("SELECT GroupwareConnector FROM UserClientSettings WHERE UserGUID = '69DD6757-30DC-4955-8BA4-2D649B814BEA'"));
                    // After the reloads the page has exactly these two toolbar buttons, in this
                    // order.
                    Assert.Equal(new[] { "Groupware", "Link options" }, Find<ToolBar>(page, "tbUserSettings").Buttons.Cast<ToolBarButton>().Select(button => button.Text));
                }
            }
            finally
            {
                // Runs even when an assertion fails, so the timer stops and the settings file
                // doesn't stay behind.
                closer.Dispose();
                File.Delete(configFile);
            }
        }
    }
}
