/*
 * Checks how ClientConfigurationManager maps a selection of several users onto a registered
 * dialog. Where the selected rows differ, the control shows a mixed state, and saving keeps each
 * row's own value. Once the control is edited, saving writes its value to every selected row. Each
 * test builds rows with Rows, registers the dialog, loads the selection with
 * ChangeConfigurationElements without saving, then calls SaveChanges and reads the rows back.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Garvilix.Configuration.UI;
using Garvilix.Server;
using Xunit;

// Mono's WinForms is not made for controls on several threads at once.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Garvilix.Configuration.Tests
{
    /// <summary>
    /// The client settings dialogs of 002 driven by the ClientConfigurationManager of 001 for a
    /// selection of several users, as the User settings page does. Needs a display (Xvfb).
    /// </summary>
    public class ClientConfigurationTests
    {
        /// <summary>
        /// Builds one row per setter in a fresh ClientConfiguration table: each row gets a new GUID
        /// and common defaults, then the setter overrides fields. The account suffix is the table's
        /// Count before the row is added, so two setters give user0 and user1.
        /// </summary>
        private static List<ClientConfiguration.ClientConfigurationRow> Rows(params Action<ClientConfiguration.ClientConfigurationRow>[] setters)
        {
            var settings = new ClientConfiguration();
            foreach (var set in setters)
            {
                var row = settings._ClientConfiguration.NewClientConfigurationRow();
                row.UserGUID = Guid.NewGuid();
                row.WindowsAccount = @"garvilix\user" + settings._ClientConfiguration.Count;
                row.GroupwareConnector = "Exchange";
                row.AutoLinkMyTasks = true;
                row.AutoUnlinkMyTasks = false;
                row.AutoLinkDays = 10;
                row.AutoUnlinkDays = 10;
                row.SendChangesToServer = true;
                set(row);
                settings._ClientConfiguration.AddClientConfigurationRow(row);
            }
            // Marks every row unchanged, so any change seen later comes from the manager.
            settings.AcceptChanges();
            return settings._ClientConfiguration.ToList();
        }

        private static T Find<T>(Control dialog, string name) where T : Control
        {
            // Searches child controls recursively. Single throws when the name matches none or
            // several, so a renamed control fails the test instead of returning another one.
            return (T)dialog.Controls.Find(name, true).Single();
        }

        [Fact]
        public void DifferingDayCountsAreKeptUntilTheAdminEditsThem()
        {
            var rows = Rows(r => r.AutoLinkDays = 10, r => r.AutoLinkDays = 20);
            var manager = new ClientConfigurationManager();
            var dialog = new LinkOptionsConfigurationDialog();
            manager.RegisterConfigurationDialog(dialog);
            manager.ChangeConfigurationElements(rows, saveChanges: false);

            // Saving with the field untouched keeps 10 and 20; only the edit on the next line
            // makes both rows 30.
            manager.SaveChanges();
            Assert.Equal(new[] { 10, 20 }, rows.Select(r => r.AutoLinkDays));

            Find<NumericUpDown>(dialog, "DaysAutolink").Value = 30;
            manager.SaveChanges();
            Assert.Equal(new[] { 30, 30 }, rows.Select(r => r.AutoLinkDays));
        }

        [Fact]
        public void MixedCheckBoxKeepsEachUsersValueAndASetOneIsWrittenToAll()
        {
            var rows = Rows(r => r.AutoUnlinkMyTasks = true, r => r.AutoUnlinkMyTasks = false);
            var manager = new ClientConfigurationManager();
            var dialog = new LinkOptionsConfigurationDialog();
            manager.RegisterConfigurationDialog(dialog);
            manager.ChangeConfigurationElements(rows, saveChanges: false);

            var checkBox = Find<CheckBox>(dialog, "chkAutoUnlinkMyTasks");
            // One row holds true and the other false, so the box shows Indeterminate.
            Assert.Equal(CheckState.Indeterminate, checkBox.CheckState);
            manager.SaveChanges();
            Assert.Equal(new[] { true, false }, rows.Select(r => r.AutoUnlinkMyTasks));

            checkBox.CheckState = CheckState.Unchecked;
            manager.SaveChanges();
            Assert.Equal(new[] { false, false }, rows.Select(r => r.AutoUnlinkMyTasks));
        }

        [Fact]
        public void GroupwareShowsMultipleAndOnlyChangedUsersAreReported()
        {
            var rows = Rows(r => r.GroupwareConnector = "Exchange", r => r.GroupwareConnector = "Outlook", r => r.SetGroupwareConnectorNull());
            var manager = new ClientConfigurationManager();
            var dialog = new GroupwareConfigurationDialog();
            manager.RegisterConfigurationDialog(dialog);
            var changed = new List<Guid>();
            // Records the user of every row the manager reports as changed, in the order reported.
            manager.ClientConfigurationEntryChanged += (sender, e) => changed.Add(e.Entry.UserGUID);
            manager.ChangeConfigurationElements(rows, saveChanges: false);

            var comboBox = Find<ComboBox>(dialog, "cmbGroupwareConnector");
            Assert.Equal("Multiple", comboBox.SelectedItem);
            manager.SaveChanges();
            // Saving while the combo still shows Multiple reports no row.
            Assert.Empty(changed);

            comboBox.SelectedItem = "Outlook";
            manager.SaveChanges();
            Assert.All(rows, r => Assert.Equal("Outlook", r.GroupwareConnector));
            // Only rows 0 and 2 are reported, because row 1 already held Outlook.
            Assert.Equal(new[] { rows[0].UserGUID, rows[2].UserGUID }, changed);

            // A new selection first saves the edits made for the previous one.
            comboBox.SelectedItem = "Not specified";
            manager.ChangeConfigurationElements(rows.Take(1), saveChanges: true);
            // Not specified is stored as a null connector, on all three rows of the old selection
            // and not just the newly selected one.
            Assert.All(rows, r => Assert.True(r.IsGroupwareConnectorNull()));
            Assert.Equal("Not specified", comboBox.SelectedItem);
        }
    }
}
