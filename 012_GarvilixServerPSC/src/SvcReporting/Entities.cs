// Entity types of the reporting feed (ProjectData) that oData queries or that Project.cs and Reporting.cs navigate to,
// written from the model in PSCoData.Generated.cs: the key properties and the properties the code reads.
namespace Garvilix.Server.PSC.SvcReporting {
    using System.Data.Services.Common;
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;


    /// <summary>
    /// There are no comments for Assignment in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("Assignments")]
    [DataServiceKey("ProjectId", "AssignmentId")]
    #endregion
    public class Assignment : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _AssignmentId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ResourceId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _TaskId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.DateTime? _AssignmentStartDate;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.DateTime? _AssignmentFinishDate;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private decimal? _AssignmentWork;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private decimal? _AssignmentActualWork;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _ProjectName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _TaskName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _ResourceName;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid AssignmentId {
            get {
                return this._AssignmentId;
            }
            set {
                this._AssignmentId = value;
                this.OnPropertyChanged("AssignmentId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property ResourceId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ResourceId {
            get {
                return this._ResourceId;
            }
            set {
                this._ResourceId = value;
                this.OnPropertyChanged("ResourceId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property TaskId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid TaskId {
            get {
                return this._TaskId;
            }
            set {
                this._TaskId = value;
                this.OnPropertyChanged("TaskId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentStartDate in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.DateTime? AssignmentStartDate {
            get {
                return this._AssignmentStartDate;
            }
            set {
                this._AssignmentStartDate = value;
                this.OnPropertyChanged("AssignmentStartDate");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentFinishDate in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.DateTime? AssignmentFinishDate {
            get {
                return this._AssignmentFinishDate;
            }
            set {
                this._AssignmentFinishDate = value;
                this.OnPropertyChanged("AssignmentFinishDate");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentWork in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public decimal? AssignmentWork {
            get {
                return this._AssignmentWork;
            }
            set {
                this._AssignmentWork = value;
                this.OnPropertyChanged("AssignmentWork");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentActualWork in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public decimal? AssignmentActualWork {
            get {
                return this._AssignmentActualWork;
            }
            set {
                this._AssignmentActualWork = value;
                this.OnPropertyChanged("AssignmentActualWork");
            }
        }
        
        /// <summary>
        /// There are no comments for Property ProjectName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string ProjectName {
            get {
                return this._ProjectName;
            }
            set {
                this._ProjectName = value;
                this.OnPropertyChanged("ProjectName");
            }
        }
        
        /// <summary>
        /// There are no comments for Property TaskName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string TaskName {
            get {
                return this._TaskName;
            }
            set {
                this._TaskName = value;
                this.OnPropertyChanged("TaskName");
            }
        }
        
        /// <summary>
        /// There are no comments for Property ResourceName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string ResourceName {
            get {
                return this._ResourceName;
            }
            set {
                this._ResourceName = value;
                this.OnPropertyChanged("ResourceName");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }

    /// <summary>
    /// There are no comments for AssignmentBaseline in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("AssignmentBaselines")]
    [DataServiceKey("ProjectId", "AssignmentId", "BaselineNumber")]
    #endregion
    public class AssignmentBaseline : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _AssignmentId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private int _BaselineNumber;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid AssignmentId {
            get {
                return this._AssignmentId;
            }
            set {
                this._AssignmentId = value;
                this.OnPropertyChanged("AssignmentId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property BaselineNumber in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public int BaselineNumber {
            get {
                return this._BaselineNumber;
            }
            set {
                this._BaselineNumber = value;
                this.OnPropertyChanged("BaselineNumber");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }

    /// <summary>
    /// There are no comments for AssignmentTimephasedData in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("AssignmentTimephasedDataSet")]
    [DataServiceKey("ProjectId", "AssignmentId", "TimeByDay")]
    #endregion
    public class AssignmentTimephasedData : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _AssignmentId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.DateTime _TimeByDay;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ResourceId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private decimal? _AssignmentWork;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private decimal? _AssignmentActualWork;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private decimal _AssignmentRemainingWork;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid AssignmentId {
            get {
                return this._AssignmentId;
            }
            set {
                this._AssignmentId = value;
                this.OnPropertyChanged("AssignmentId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property TimeByDay in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.DateTime TimeByDay {
            get {
                return this._TimeByDay;
            }
            set {
                this._TimeByDay = value;
                this.OnPropertyChanged("TimeByDay");
            }
        }
        
        /// <summary>
        /// There are no comments for Property ResourceId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ResourceId {
            get {
                return this._ResourceId;
            }
            set {
                this._ResourceId = value;
                this.OnPropertyChanged("ResourceId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentWork in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public decimal? AssignmentWork {
            get {
                return this._AssignmentWork;
            }
            set {
                this._AssignmentWork = value;
                this.OnPropertyChanged("AssignmentWork");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentActualWork in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public decimal? AssignmentActualWork {
            get {
                return this._AssignmentActualWork;
            }
            set {
                this._AssignmentActualWork = value;
                this.OnPropertyChanged("AssignmentActualWork");
            }
        }
        
        /// <summary>
        /// There are no comments for Property AssignmentRemainingWork in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public decimal AssignmentRemainingWork {
            get {
                return this._AssignmentRemainingWork;
            }
            set {
                this._AssignmentRemainingWork = value;
                this.OnPropertyChanged("AssignmentRemainingWork");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }

    /// <summary>
    /// There are no comments for Deliverable in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("Deliverables")]
    [DataServiceKey("ProjectId", "DeliverableId")]
    #endregion
    public class Deliverable : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _DeliverableId;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property DeliverableId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid DeliverableId {
            get {
                return this._DeliverableId;
            }
            set {
                this._DeliverableId = value;
                this.OnPropertyChanged("DeliverableId");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }

    /// <summary>
    /// There are no comments for Issue in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("Issues")]
    [DataServiceKey("ProjectId", "IssueId")]
    #endregion
    public class Issue : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _IssueId;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property IssueId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid IssueId {
            get {
                return this._IssueId;
            }
            set {
                this._IssueId = value;
                this.OnPropertyChanged("IssueId");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }

    /// <summary>
    /// There are no comments for Resource in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("Resources")]
    [DataServiceKey("ResourceId")]
    #endregion
    public class Resource : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ResourceId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _ResourceName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _ResourceNTAccount;
        
        /// <summary>
        /// There are no comments for Property ResourceId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ResourceId {
            get {
                return this._ResourceId;
            }
            set {
                this._ResourceId = value;
                this.OnPropertyChanged("ResourceId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property ResourceName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string ResourceName {
            get {
                return this._ResourceName;
            }
            set {
                this._ResourceName = value;
                this.OnPropertyChanged("ResourceName");
            }
        }
        
        /// <summary>
        /// There are no comments for Property ResourceNTAccount in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string ResourceNTAccount {
            get {
                return this._ResourceNTAccount;
            }
            set {
                this._ResourceNTAccount = value;
                this.OnPropertyChanged("ResourceNTAccount");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }

    /// <summary>
    /// There are no comments for Risk in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("Risks")]
    [DataServiceKey("ProjectId", "RiskId")]
    #endregion
    public class Risk : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _RiskId;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property RiskId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid RiskId {
            get {
                return this._RiskId;
            }
            set {
                this._RiskId = value;
                this.OnPropertyChanged("RiskId");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }

    /// <summary>
    /// There are no comments for Task in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("Tasks")]
    [DataServiceKey("ProjectId", "TaskId")]
    #endregion
    public class Task : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private System.Guid _TaskId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _TaskName;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property TaskId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid TaskId {
            get {
                return this._TaskId;
            }
            set {
                this._TaskId = value;
                this.OnPropertyChanged("TaskId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property TaskName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string TaskName {
            get {
                return this._TaskName;
            }
            set {
                this._TaskName = value;
                this.OnPropertyChanged("TaskName");
            }
        }
        
        #endregion

        #region INotifyPropertyChanged Members
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
        #endregion
    }
}
