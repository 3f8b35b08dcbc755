namespace Garvilix.Server.PSC.SvcReporting {
    using System.Data.Services.Common;
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    
    
    /// <summary>
    /// There are no comments for RiskTaskAssociation in the schema.
    /// </summary>
    #region BaseType
    [EntitySet("RiskTaskAssociations")]
    [DataServiceKey("ProjectId", "RiskId", "TaskId", "RelationshipType")]
    #endregion
    public class RiskTaskAssociation : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Guid _RiskId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Guid _TaskId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private int _RelationshipType;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _ProjectName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Guid _RelatedProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _RelatedProjectName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _TaskName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Title;
        
        /// <summary>
        /// Create a new RiskTaskAssociation object.
        /// </summary>
        /// <param name="projectId">Initial value of the ProjectId property.</param>
        /// <param name="riskId">Initial value of the RiskId property.</param>
        /// <param name="taskId">Initial value of the TaskId property.</param>
        /// <param name="relationshipType">Initial value of the RelationshipType property.</param>
        /// <param name="relatedProjectId">Initial value of the RelatedProjectId property.</param>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static RiskTaskAssociation CreateRiskTaskAssociation(System.Guid projectId, System.Guid riskId, System.Guid taskId, int relationshipType, System.Guid relatedProjectId) {
            RiskTaskAssociation riskTaskAssociation = new RiskTaskAssociation();
            riskTaskAssociation.ProjectId = projectId;
            riskTaskAssociation.RiskId = riskId;
            riskTaskAssociation.TaskId = taskId;
            riskTaskAssociation.RelationshipType = relationshipType;
            riskTaskAssociation.RelatedProjectId = relatedProjectId;
            return riskTaskAssociation;
        }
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
        /// There are no comments for Property RelationshipType in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public int RelationshipType {
            get {
                return this._RelationshipType;
            }
            set {
                this._RelationshipType = value;
                this.OnPropertyChanged("RelationshipType");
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
        /// There are no comments for Property RelatedProjectId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid RelatedProjectId {
            get {
                return this._RelatedProjectId;
            }
            set {
                this._RelatedProjectId = value;
                this.OnPropertyChanged("RelatedProjectId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property RelatedProjectName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string RelatedProjectName {
            get {
                return this._RelatedProjectName;
            }
            set {
                this._RelatedProjectName = value;
                this.OnPropertyChanged("RelatedProjectName");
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
        /// There are no comments for Property Title in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Title {
            get {
                return this._Title;
            }
            set {
                this._Title = value;
                this.OnPropertyChanged("Title");
            }
        }
        #endregion
        #region Navigation Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private Garvilix.Server.PSC.SvcReporting.Risk _Risk;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private Garvilix.Server.PSC.SvcReporting.Task _Task;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private Garvilix.Server.PSC.SvcReporting.Project _Project;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private Garvilix.Server.PSC.SvcReporting.Project _RelatedProject;
        
        /// <summary>
        /// There are no comments for Risk in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public Garvilix.Server.PSC.SvcReporting.Risk Risk {
            get {
                return this._Risk;
            }
            set {
                this._Risk = value;
                this.OnPropertyChanged("Risk");
            }
        }
        
        /// <summary>
        /// There are no comments for Task in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public Garvilix.Server.PSC.SvcReporting.Task Task {
            get {
                return this._Task;
            }
            set {
                this._Task = value;
                this.OnPropertyChanged("Task");
            }
        }
        
        /// <summary>
        /// There are no comments for Project in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public Garvilix.Server.PSC.SvcReporting.Project Project {
            get {
                return this._Project;
            }
            set {
                this._Project = value;
                this.OnPropertyChanged("Project");
            }
        }
        
        /// <summary>
        /// There are no comments for RelatedProject in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public Garvilix.Server.PSC.SvcReporting.Project RelatedProject {
            get {
                return this._RelatedProject;
            }
            set {
                this._RelatedProject = value;
                this.OnPropertyChanged("RelatedProject");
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
	/// There are no comments for ProjectWorkflowStageData in the schema.
	/// </summary>
	#region BaseType
	[EntitySet("ProjectWorkflowStageDataSet")]
    [DataServiceKey("ProjectId", "StageId")]
    #endregion
    public class ProjectWorkflowStageData : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Guid _ProjectId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Guid _StageId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Nullable<global::System.DateTime> _LastModifiedDate;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private int _LCID;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _PhaseDescription;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _PhaseName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _ProjectName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Nullable<global::System.DateTime> _StageCompletionDate;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _StageDescription;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Nullable<global::System.DateTime> _StageEntryDate;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _StageInformation;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _StageName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private int _StageOrder;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _StageStateDescription;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private int _StageStatus;
        
        /// <summary>
		/// Create a new ProjectWorkflowStageData object.
		/// </summary>
		/// <param name="projectId">Initial value of the ProjectId property.</param>
		/// <param name="stageId">Initial value of the StageId property.</param>
		/// <param name="lCID">Initial value of the LCID property.</param>
		/// <param name="stageOrder">Initial value of the StageOrder property.</param>
		/// <param name="stageStatus">Initial value of the StageStatus property.</param>
		[GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static ProjectWorkflowStageData CreateProjectWorkflowStageData(System.Guid projectId, System.Guid stageId, int lCID, int stageOrder, int stageStatus) {
            ProjectWorkflowStageData projectWorkflowStageData = new ProjectWorkflowStageData();
            projectWorkflowStageData.ProjectId = projectId;
            projectWorkflowStageData.StageId = stageId;
            projectWorkflowStageData.LCID = lCID;
            projectWorkflowStageData.StageOrder = stageOrder;
            projectWorkflowStageData.StageStatus = stageStatus;
            return projectWorkflowStageData;
        }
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
        /// There are no comments for Property StageId in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Guid StageId {
            get {
                return this._StageId;
            }
            set {
                this._StageId = value;
                this.OnPropertyChanged("StageId");
            }
        }
        
        /// <summary>
        /// There are no comments for Property LastModifiedDate in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Nullable<System.DateTime> LastModifiedDate {
            get {
                return this._LastModifiedDate;
            }
            set {
                this._LastModifiedDate = value;
                this.OnPropertyChanged("LastModifiedDate");
            }
        }
        
        /// <summary>
        /// There are no comments for Property LCID in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public int LCID {
            get {
                return this._LCID;
            }
            set {
                this._LCID = value;
                this.OnPropertyChanged("LCID");
            }
        }
        
        /// <summary>
        /// There are no comments for Property PhaseDescription in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string PhaseDescription {
            get {
                return this._PhaseDescription;
            }
            set {
                this._PhaseDescription = value;
                this.OnPropertyChanged("PhaseDescription");
            }
        }
        
        /// <summary>
        /// There are no comments for Property PhaseName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string PhaseName {
            get {
                return this._PhaseName;
            }
            set {
                this._PhaseName = value;
                this.OnPropertyChanged("PhaseName");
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
        /// There are no comments for Property StageCompletionDate in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Nullable<System.DateTime> StageCompletionDate {
            get {
                return this._StageCompletionDate;
            }
            set {
                this._StageCompletionDate = value;
                this.OnPropertyChanged("StageCompletionDate");
            }
        }
        
        /// <summary>
        /// There are no comments for Property StageDescription in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string StageDescription {
            get {
                return this._StageDescription;
            }
            set {
                this._StageDescription = value;
                this.OnPropertyChanged("StageDescription");
            }
        }
        
        /// <summary>
        /// There are no comments for Property StageEntryDate in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public System.Nullable<System.DateTime> StageEntryDate {
            get {
                return this._StageEntryDate;
            }
            set {
                this._StageEntryDate = value;
                this.OnPropertyChanged("StageEntryDate");
            }
        }
        
        /// <summary>
        /// There are no comments for Property StageInformation in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string StageInformation {
            get {
                return this._StageInformation;
            }
            set {
                this._StageInformation = value;
                this.OnPropertyChanged("StageInformation");
            }
        }
        
        /// <summary>
        /// There are no comments for Property StageName in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string StageName {
            get {
                return this._StageName;
            }
            set {
                this._StageName = value;
                this.OnPropertyChanged("StageName");
            }
        }
        
        /// <summary>
        /// There are no comments for Property StageOrder in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public int StageOrder {
            get {
                return this._StageOrder;
            }
            set {
                this._StageOrder = value;
                this.OnPropertyChanged("StageOrder");
            }
        }
        
        /// <summary>
        /// There are no comments for Property StageStateDescription in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string StageStateDescription {
            get {
                return this._StageStateDescription;
            }
            set {
                this._StageStateDescription = value;
                this.OnPropertyChanged("StageStateDescription");
            }
        }
        
        /// <summary>
        /// There are no comments for Property StageStatus in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public int StageStatus {
            get {
                return this._StageStatus;
            }
            set {
                this._StageStatus = value;
                this.OnPropertyChanged("StageStatus");
            }
        }
		#endregion
        #region Navigation Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private Garvilix.Server.PSC.SvcReporting.Project _Project;
        
        /// <summary>
        /// There are no comments for Project in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public Garvilix.Server.PSC.SvcReporting.Project Project {
            get {
                return this._Project;
            }
            set {
                this._Project = value;
                this.OnPropertyChanged("Project");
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
	/// There are no comments for ResourceTimephasedData in the schema.
	/// </summary>
	#region BaseType
	[EntitySet("ResourceTimephasedDataSet")]
    [DataServiceKey("ResourceId", "TimeByDay")]
    #endregion
    public class ResourceTimephasedData : System.ComponentModel.INotifyPropertyChanged {
        
        #region Primitive Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.Guid _ResourceId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private global::System.DateTime _TimeByDay;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private decimal _BaseCapacity;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private decimal _Capacity;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _ResourceName;
        
        /// <summary>
		/// Create a new ResourceTimephasedData object.
		/// </summary>
		/// <param name="resourceId">Initial value of the ResourceId property.</param>
		/// <param name="timeByDay">Initial value of the TimeByDay property.</param>
		/// <param name="baseCapacity">Initial value of the BaseCapacity property.</param>
		/// <param name="capacity">Initial value of the Capacity property.</param>
		[GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static ResourceTimephasedData CreateResourceTimephasedData(System.Guid resourceId, System.DateTime timeByDay, decimal baseCapacity, decimal capacity) {
            ResourceTimephasedData resourceTimephasedData = new ResourceTimephasedData();
            resourceTimephasedData.ResourceId = resourceId;
            resourceTimephasedData.TimeByDay = timeByDay;
            resourceTimephasedData.BaseCapacity = baseCapacity;
            resourceTimephasedData.Capacity = capacity;
            return resourceTimephasedData;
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
        /// There are no comments for Property BaseCapacity in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public decimal BaseCapacity {
            get {
                return this._BaseCapacity;
            }
            set {
                this._BaseCapacity = value;
                this.OnPropertyChanged("BaseCapacity");
            }
        }
        
        /// <summary>
        /// There are no comments for Property Capacity in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public decimal Capacity {
            get {
                return this._Capacity;
            }
            set {
                this._Capacity = value;
                this.OnPropertyChanged("Capacity");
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
        #region Navigation Properties
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private Garvilix.Server.PSC.SvcReporting.Resource _Resource;
        
        /// <summary>
        /// There are no comments for Resource in the schema.
        /// </summary>
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public Garvilix.Server.PSC.SvcReporting.Resource Resource {
            get {
                return this._Resource;
            }
            set {
                this._Resource = value;
                this.OnPropertyChanged("Resource");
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
