#pragma warning disable 1591

namespace Garvilix.Server.PSC.SvcReporting {
    /// <summary>
    /// The client of the reporting feed (ProjectData): the constructor and the entity sets oData queries. The feed is read as
    /// Atom, the format of System.Data.Services.Client.
    /// </summary>
    public partial class ReportingData {
        /// <summary>
        /// Initialize a new ReportingData object.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public ReportingData(global::System.Uri serviceRoot) : 
                base(serviceRoot) {
        }

        /// <summary>
        /// There are no comments for Assignments in the schema.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public global::System.Data.Services.Client.DataServiceQuery<Assignment> Assignments {
            get {
                if ((this._Assignments == null)) {
                    this._Assignments = base.CreateQuery<Assignment>("Assignments");
                }
                return this._Assignments;
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private global::System.Data.Services.Client.DataServiceQuery<Assignment> _Assignments;

        /// <summary>
        /// There are no comments for AssignmentTimephasedDataSet in the schema.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public global::System.Data.Services.Client.DataServiceQuery<AssignmentTimephasedData> AssignmentTimephasedDataSet {
            get {
                if ((this._AssignmentTimephasedDataSet == null)) {
                    this._AssignmentTimephasedDataSet = base.CreateQuery<AssignmentTimephasedData>("AssignmentTimephasedDataSet");
                }
                return this._AssignmentTimephasedDataSet;
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private global::System.Data.Services.Client.DataServiceQuery<AssignmentTimephasedData> _AssignmentTimephasedDataSet;

        /// <summary>
        /// There are no comments for Resources in the schema.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public global::System.Data.Services.Client.DataServiceQuery<Resource> Resources {
            get {
                if ((this._Resources == null)) {
                    this._Resources = base.CreateQuery<Resource>("Resources");
                }
                return this._Resources;
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private global::System.Data.Services.Client.DataServiceQuery<Resource> _Resources;

        /// <summary>
        /// There are no comments for Tasks in the schema.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public global::System.Data.Services.Client.DataServiceQuery<Task> Tasks {
            get {
                if ((this._Tasks == null)) {
                    this._Tasks = base.CreateQuery<Task>("Tasks");
                }
                return this._Tasks;
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private global::System.Data.Services.Client.DataServiceQuery<Task> _Tasks;
    }
}

#pragma warning restore 1591
