/*
 * Edits the Project connection part of a configuration row by letting the user pick a connection
 * type in a drop-down and showing one of five sub-editors for it. The constructor builds all five
 * hidden beneath the drop-down. LoadConfiguration selects the drop-down entry from the row's
 * stored component code and hands the same row to every sub-editor. Changing the selection updates
 * the static PSVersion and shows only the matching sub-editor. SaveConfiguration then saves
 * through whichever sub-editor is visible and writes that type's code back to the row, so
 * LoadConfiguration must run before it.
 */
#region Using Directives

using System;
using System.Windows.Forms;
using Garvilix.Configuration;
using Garvilix.Configuration.UI;

#endregion

namespace Garvilix.Server.Configuration
{
    /// <summary>
    /// Specialized instance of a UserControl that handles all customizable details of a Project Server allocation export.
    /// </summary>
    public partial class ProjectServerConnection : UserControl, IConfigurationDialog
    {
        #region Private Fields

        /// <summary>
        /// All configurable options for Project Server 2010 exports.
        /// </summary>
        private readonly ProjectServer2010Configuration _project2010;

        /// <summary>
        /// All configurable options for Project Server 2013 exports.
        /// </summary>
        private readonly ProjectServer2013Configuration _project2013;

        /// <summary>
        /// All configurable options for Project Server oData imports.
        /// </summary>
        private readonly ProjectServeroDataConfiguration _projectoData;

        /// <summary>
        /// All configurable options for Project Online oData imports.
        /// </summary>
        private readonly ProjectOnlineoDataConfiguration _projectoDataOnline;

        /// <summary>
        /// Configurable options for the Project Client connection.
        /// </summary>
        private readonly ProjectAddInConfiguration _projectAddIn;

        /// <summary>
        /// The configuration row that is being edited.
        /// </summary>
        private ConfigData.ConfigRow _configuration;

        #endregion

        #region Public Properties

        /// <summary>
        /// Static, so one value is shared by every instance of this control; it is set both when a
        /// row is loaded and whenever the drop-down selection changes, and the latest write wins.
        /// </summary>
        public static PSCType PSVersion;

        #endregion

        #region Construction

        /// <summary>
        /// Standard constructor.
        /// </summary>
        public ProjectServerConnection()
        {
            // Must come first, because layoutPanel, which the sub-editors are added to below, is
            // created there.
            InitializeComponent();

            // All sub-editors start hidden; the selection handler later shows at most one of them.
            _project2010 = new ProjectServer2010Configuration {Visible = false};
            _project2013 = new ProjectServer2013Configuration {Visible = false};
            _projectAddIn = new ProjectAddInConfiguration {Visible = false};
            _projectoData = new ProjectServeroDataConfiguration {Visible = false};
            _projectoDataOnline = new ProjectOnlineoDataConfiguration {Visible = false};

            // layoutPanel flows top-down, so these stack beneath the drop-down panel in this
            // order, and hidden ones take no space in the flow.
            layoutPanel.Controls.Add(_project2010);
            layoutPanel.Controls.Add(_project2013);
            layoutPanel.Controls.Add(_projectAddIn);
            layoutPanel.Controls.Add(_projectoData);
            layoutPanel.Controls.Add(_projectoDataOnline);
        }

        #endregion
        
        #region Public Methods

        /// <exclude />
        public void LoadConfiguration(ConfigData.ConfigRow configuration)
        {
            _configuration = configuration;
            // The stored code is a long narrowed to int before becoming a PSCType, so PSVersion is
            // set even when the code matches none of the cases below.
            PSVersion = (PSCType) (int)configuration.ProjectServerComponent;
            // Maps each code to its drop-down position, e.g. PSI15 gives index 1, "Project Server
            // 2013". Setting SelectedIndex raises SelectedIndexChanged when the index actually
            // changes, which shows the matching sub-editor; an unknown code leaves the selection
            // as it was.
            switch (configuration.ProjectServerComponent)
            {
                case (long)PSCType.PrC:
                    ProjectServerVersionComboBox.SelectedIndex = 4;
                    break;
                case (long)PSCType.PSI15:
                    ProjectServerVersionComboBox.SelectedIndex = 1;
                    break;
                case (long)PSCType.PSI14:
                    ProjectServerVersionComboBox.SelectedIndex = 0;
                    break;
                case (long)PSCType.oData:
                    ProjectServerVersionComboBox.SelectedIndex = 2;
                    break;
                case (long)PSCType.oDataOnline:
                    ProjectServerVersionComboBox.SelectedIndex = 3;
                    break;
            }

            // Every sub-editor is given the same row, whichever one is currently visible.
            _project2010.LoadConfiguration(configuration);           
            _project2013.LoadConfiguration(configuration);
            _projectoData.LoadConfiguration(configuration);
            _projectoDataOnline.LoadConfiguration(configuration);
            _projectAddIn.LoadConfiguration(configuration);
        }

        /// <exclude />
        public void SaveConfiguration()
        {
            // Only the first visible sub-editor in this order saves; with none visible, nothing is
            // saved and the component code is left as it was. The codes written mirror the
            // selection handler's mapping, so a row loaded with PSI15 is saved back as PSI15.
            if (_project2010.Visible)
            {
                _project2010.SaveConfiguration();
                _configuration.ProjectServerComponent = (long) PSCType.PSI14;
            }
            else if (_project2013.Visible)
            {
                _project2013.SaveConfiguration();
                _configuration.ProjectServerComponent = (long) PSCType.PSI15;
            }
            else if (_projectoData.Visible)
            {
                _projectoData.SaveConfiguration();
                _configuration.ProjectServerComponent = (long) PSCType.oData;
            }
            else if (_projectoDataOnline.Visible)
            {
                _projectoDataOnline.SaveConfiguration();
                _configuration.ProjectServerComponent = (long) PSCType.oDataOnline;
            }
            else if (_projectAddIn.Visible)
            {
                _projectAddIn.SaveConfiguration();
                _configuration.ProjectServerComponent = (long) PSCType.PrC;
            }
        }

        #endregion

        #region Private Event Handlers
        
        /// <summary>
        /// Switch to show connection options for the selected Project connection type.
        /// </summary>
        private void ProjectServerVersionComboBox_SelectedIndexChanged(object sender, EventArgs e)
        {
            // A SelectedIndex of -1 matches no case and leaves PSVersion unchanged.
            switch (ProjectServerVersionComboBox.SelectedIndex)
            {
                case 0:
                    PSVersion = PSCType.PSI14;
                    break;
                case 1:
                    PSVersion = PSCType.PSI15;
                    break;
                case 2:
                    PSVersion = PSCType.oData;
                    break;
                case 3:
                    PSVersion = PSCType.oDataOnline;
                    break;
                case 4:
                    PSVersion = PSCType.PrC;
                    break;
            }
            // Each sub-editor is visible only for its own index, so at most one shows; at -1 all
            // are hidden.
            _project2010.Visible = (ProjectServerVersionComboBox.SelectedIndex == 0);
            _project2013.Visible = (ProjectServerVersionComboBox.SelectedIndex == 1);
            _projectoData.Visible = (ProjectServerVersionComboBox.SelectedIndex == 2);
            _projectoDataOnline.Visible = (ProjectServerVersionComboBox.SelectedIndex == 3);
            _projectAddIn.Visible = (ProjectServerVersionComboBox.SelectedIndex == 4);
        }

        #endregion
    }
}
