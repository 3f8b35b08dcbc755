/*
 * Tests Helper.SemanticConfigValidation and the saving and reloading of settings through a Helper
 * instance. Each validation test takes a committed row from ValidConfig, breaks one value, and
 * checks the returned tuple: Item1 holds the messages and Item2 tells whether the problem is
 * fatal. The row is passed by reference and can be corrected in place, so some tests read it again
 * afterwards. The last test writes a real config file into the application path and deletes it at
 * the end.
 */
using System;
using System.IO;
using Xunit;

namespace Garvilix.Server.Tests
{
    public class ConfigTests
    {
        /// <summary>
        /// Builds a row that passes validation. AcceptChanges commits it, so a later HasChanges()
        /// reveals any edit the validator made.
        /// </summary>
        private static ConfigData.ConfigRow ValidConfig()
        {
            var configData = new ConfigData();
            var config = configData.Config.NewConfigRow();
            config.ConnectionStringGarvilixServerDB = "Data Source=127.0.0.1;Initial Catalog=GarvilixServer";
            config.AppPath = Helper.GetAppPath();
            config.GarvilixIntervallSec = 300;
            config.SyncWorkType = 0;
            config.LogLevel = (int)LogEntryType.Warning;
            configData.Config.AddConfigRow(config);
            configData.AcceptChanges();
            return config;
        }

        [Fact]
        public void ValidSettingsPassWithoutMessage()
        {
            var config = ValidConfig();

            var result = Helper.SemanticConfigValidation(ref config, false);

            // A valid row gives an empty message, no fatal flag and no change to the data set.
            Assert.Equal("", result.Item1);
            Assert.False(result.Item2);
            Assert.False(config.Table.DataSet.HasChanges());
        }

        [Fact]
        public void MissingDatabaseConnectionIsFatal()
        {
            var config = ValidConfig();
            // A single space counts as missing, so the check is on blank text and not only on
            // empty text.
            config.ConnectionStringGarvilixServerDB = " ";

            var result = Helper.SemanticConfigValidation(ref config, false);

            Assert.True(result.Item2);
            Assert.Contains("ConnectionStringGarvilixServerDB", result.Item1);
            Assert.Contains("config.xml", result.Item1);
        }

        [Fact]
        public void UnsupportedSyncWorkTypeIsFatal()
        {
            var config = ValidConfig();
            config.SyncWorkType = 1;

            var result = Helper.SemanticConfigValidation(ref config, true);

            Assert.True(result.Item2);
            Assert.Contains("SyncWorkType 1", result.Item1);
        }

        [Fact]
        public void UnknownLogLevelAndMissingFolderAreCorrected()
        {
            var config = ValidConfig();
            // 9 matches no log level. The validator replaces it with Error and replaces the absent
            // folder with the application path. Each of the two corrections gives one message
            // line, and neither is fatal.
            config.LogLevel = 9;
            config.AppPath = Path.Combine(Helper.GetAppPath(), "no-such-folder");

            var result = Helper.SemanticConfigValidation(ref config, true);

            Assert.False(result.Item2);
            Assert.Equal((int)LogEntryType.Error, config.LogLevel);
            Assert.Equal(Helper.GetAppPath(), config.AppPath);
            Assert.Equal(2, result.Item1.Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries).Length);
        }

        [Fact]
        public void MissingConfigFileIsFatal()
        {
            // A null row stands for settings that could not be read, and the message points to
            // config.xml.
            ConfigData.ConfigRow config = null;

            var result = Helper.SemanticConfigValidation(ref config, true);

            Assert.True(result.Item2);
            Assert.Contains("config.xml", result.Item1);
        }

        [Fact]
        public void EditedSettingsAreSavedAndReadAgain()
        {
            var file = Path.Combine(Helper.GetAppPath(), Helper.CONFIG_FILE_NAME);
            // Helper's constructor reads this file, so it must exist before the Helper is created.
            // The finally removes it so it does not leak into other tests.
            ValidConfig().Table.DataSet.WriteXml(file);
            try
            {
                ITraceLog log = new TraceLog(Caller.Test);
                var helper = new Helper(ref log);
                Assert.Equal(LogEntryType.Warning, helper.GetLogLevel());

                // ConfigItems returns the live row. The edit must be saved by
                // ServerSettingsUpdateIfHasChanges before ReloadConfig, or the reload would read
                // Warning back.
                helper.ConfigItems().LogLevel = (int)LogEntryType.Verbose;
                helper.ServerSettingsUpdateIfHasChanges();
                helper.ReloadConfig();

                Assert.Equal(LogEntryType.Verbose, helper.GetLogLevel());
                // The untouched interval of 300 survives the save and reload unchanged.
                Assert.Equal(300, helper.ConfigItems().GarvilixIntervallSec);
            }
            finally
            {
                File.Delete(file);
            }
        }
    }
}
