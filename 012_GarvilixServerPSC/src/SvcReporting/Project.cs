using System;
using System.Threading.Tasks;
using GarvilixPortfolioModel=Garvilix.Server.PSC.SvcReporting;


namespace Garvilix.Server.PSC.SvcReporting {
    /// <summary>
    /// This is the entity type for the "Projects" set, and the DataServiceKey attribute names
    /// ProjectId as its key. Renaming that property means changing the attribute string as well.
    /// Every setter stores the value first and then raises PropertyChanged with the property's own
    /// name. No setter compares the new value with the old one, so assigning the same value twice
    /// raises two notifications. The string each setter passes must match the property name
    /// exactly. If a rename leaves the string behind, bound views listen for a name that is never
    /// raised. Until set, the properties that are not Nullable hold their defaults: false for the
    /// three flags, zero for ProjectType, and DateTime.MinValue for ProjectCreatedDate and
    /// ProjectModifiedDate.
    /// </summary>
    [global::System.Data.Services.Common.EntitySetAttribute("Projects")]
    [global::System.Data.Services.Common.DataServiceKeyAttribute("ProjectId")]
    public class Project : global::System.ComponentModel.INotifyPropertyChanged {

        /// <summary>
        /// Create a new Project object.
        /// </summary>
        /// <param name="projectId">Initial value of the ProjectId property.</param>
        /// <param name="projectCalculationsAreStale">Initial value of the ProjectCalculationsAreStale property.</param>
        /// <param name="projectCreatedDate">Initial value of the ProjectCreatedDate property.</param>
        /// <param name="projectEarnedValueIsStale">Initial value of the ProjectEarnedValueIsStale property.</param>
        /// <param name="projectEnterpriseFeatures">Initial value of the ProjectEnterpriseFeatures property.</param>
        /// <param name="projectModifiedDate">Initial value of the ProjectModifiedDate property.</param>
        /// <param name="projectOwnerId">Initial value of the ProjectOwnerId property.</param>
        /// <param name="projectType">Initial value of the ProjectType property.</param>
        public static Project CreateProject(global::System.Guid projectId, bool projectCalculationsAreStale, global::System.DateTime projectCreatedDate, bool projectEarnedValueIsStale, bool projectEnterpriseFeatures, global::System.DateTime projectModifiedDate, global::System.Guid projectOwnerId, int projectType) {
            // The parameters are exactly the eight properties whose types are not nullable, so an
            // object built here has every required value in place. Strings and Nullable properties
            // stay null, and the eight navigation collections stay empty. No argument is checked;
            // any Guid, date or int is stored as given. The method does not attach the new object
            // to a DataServiceContext.
            Project project = new Project();
            // Each line goes through the public setter and so calls OnPropertyChanged. No handler
            // can be subscribed yet because the object has not left this method, so every
            // notification is dropped. No setter reads another property, so the order of these
            // assignments does not change the result.
            project.ProjectId = projectId;
            project.ProjectCalculationsAreStale = projectCalculationsAreStale;
            project.ProjectCreatedDate = projectCreatedDate;
            project.ProjectEarnedValueIsStale = projectEarnedValueIsStale;
            project.ProjectEnterpriseFeatures = projectEnterpriseFeatures;
            project.ProjectModifiedDate = projectModifiedDate;
            project.ProjectOwnerId = projectOwnerId;
            project.ProjectType = projectType;
            return project;
        }

        private global::System.Guid _ProjectId;
        
        /// <summary>
        /// There are no comments for Property ProjectId in the schema.
        /// </summary>
        public global::System.Guid ProjectId {
            get {
                return this._ProjectId;
            }
            // The field is written before OnPropertyChanged runs, so a handler that reads
            // ProjectId sees the new value. Every setter below keeps this same order. The setter
            // accepts a new key at any time. Code that keeps dictionaries or lookups keyed by
            // ProjectId has only this notification as its signal to re-key.
            set {
                this._ProjectId = value;
                this.OnPropertyChanged("ProjectId");
            }
        }
        
        private string _EnterpriseProjectTypeDescription;
        
        /// <summary>
        /// There are no comments for Property EnterpriseProjectTypeDescription in the schema.
        /// </summary>
        public string EnterpriseProjectTypeDescription {
            get {
                return this._EnterpriseProjectTypeDescription;
            }
            set {
                this._EnterpriseProjectTypeDescription = value;
                this.OnPropertyChanged("EnterpriseProjectTypeDescription");
            }
        }
        
        /// <summary>
        /// A null Guid compared with any Guid using == gives false, not an exception. A lookup
        /// against this value therefore simply misses when it is unset.
        /// </summary>
        private global::System.Nullable<global::System.Guid> _EnterpriseProjectTypeId;
        
        /// <summary>
        /// There are no comments for Property EnterpriseProjectTypeId in the schema.
        /// </summary>
        public global::System.Nullable<global::System.Guid> EnterpriseProjectTypeId {
            get {
                return this._EnterpriseProjectTypeId;
            }
            set {
                this._EnterpriseProjectTypeId = value;
                this.OnPropertyChanged("EnterpriseProjectTypeId");
            }
        }
        
        /// <summary>
        /// A Nullable&lt;bool&gt; has three states. Comparing with == true treats null as false,
        /// while .Value throws InvalidOperationException when the value is null.
        /// </summary>
        private global::System.Nullable<bool> _EnterpriseProjectTypeIsDefault;
        
        /// <summary>
        /// There are no comments for Property EnterpriseProjectTypeIsDefault in the schema.
        /// </summary>
        public global::System.Nullable<bool> EnterpriseProjectTypeIsDefault {
            get {
                return this._EnterpriseProjectTypeIsDefault;
            }
            set {
                this._EnterpriseProjectTypeIsDefault = value;
                this.OnPropertyChanged("EnterpriseProjectTypeIsDefault");
            }
        }
        
        private string _EnterpriseProjectTypeName;
        
        /// <summary>
        /// There are no comments for Property EnterpriseProjectTypeName in the schema.
        /// </summary>
        public string EnterpriseProjectTypeName {
            get {
                return this._EnterpriseProjectTypeName;
            }
            set {
                this._EnterpriseProjectTypeName = value;
                this.OnPropertyChanged("EnterpriseProjectTypeName");
            }
        }
        
        /// <summary>
        /// Unlike ProjectCreatedDate this date can be null. GetValueOrDefault() turns null into
        /// DateTime.MinValue, which sorts before every real date. A null should be handled on
        /// purpose, not left to sort first.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _OptimizerCommitDate;
        
        /// <summary>
        /// There are no comments for Property OptimizerCommitDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> OptimizerCommitDate {
            get {
                return this._OptimizerCommitDate;
            }
            set {
                this._OptimizerCommitDate = value;
                this.OnPropertyChanged("OptimizerCommitDate");
            }
        }
        
        private global::System.Nullable<global::System.Guid> _OptimizerDecisionAliasLookupTableId;
        
        /// <summary>
        /// There are no comments for Property OptimizerDecisionAliasLookupTableId in the schema.
        /// </summary>
        public global::System.Nullable<global::System.Guid> OptimizerDecisionAliasLookupTableId {
            get {
                return this._OptimizerDecisionAliasLookupTableId;
            }
            set {
                this._OptimizerDecisionAliasLookupTableId = value;
                this.OnPropertyChanged("OptimizerDecisionAliasLookupTableId");
            }
        }
        
        private global::System.Nullable<global::System.Guid> _OptimizerDecisionAliasLookupTableValueId;
        
        /// <summary>
        /// There are no comments for Property OptimizerDecisionAliasLookupTableValueId in the schema.
        /// </summary>
        public global::System.Nullable<global::System.Guid> OptimizerDecisionAliasLookupTableValueId {
            get {
                return this._OptimizerDecisionAliasLookupTableValueId;
            }
            set {
                this._OptimizerDecisionAliasLookupTableValueId = value;
                this.OnPropertyChanged("OptimizerDecisionAliasLookupTableValueId");
            }
        }
        
        /// <summary>
        /// A byte holds 0 to 255. Assigning from an int needs an explicit cast, which wraps
        /// silently in an unchecked context: (byte)300 is 300 - 256 = 44. PlannerDecisionID follows
        /// the same rule.
        /// </summary>
        private global::System.Nullable<byte> _OptimizerDecisionID;
        
        /// <summary>
        /// There are no comments for Property OptimizerDecisionID in the schema.
        /// </summary>
        public global::System.Nullable<byte> OptimizerDecisionID {
            get {
                return this._OptimizerDecisionID;
            }
            set {
                this._OptimizerDecisionID = value;
                this.OnPropertyChanged("OptimizerDecisionID");
            }
        }
        
        private string _OptimizerDecisionName;
        
        /// <summary>
        /// There are no comments for Property OptimizerDecisionName in the schema.
        /// </summary>
        public string OptimizerDecisionName {
            get {
                return this._OptimizerDecisionName;
            }
            set {
                this._OptimizerDecisionName = value;
                this.OnPropertyChanged("OptimizerDecisionName");
            }
        }
        
        private string _OptimizerSolutionName;
        
        /// <summary>
        /// There are no comments for Property OptimizerSolutionName in the schema.
        /// </summary>
        public string OptimizerSolutionName {
            get {
                return this._OptimizerSolutionName;
            }
            set {
                this._OptimizerSolutionName = value;
                this.OnPropertyChanged("OptimizerSolutionName");
            }
        }
        
        /// <summary>
        /// The setter accepts any Guid, including this project's own ProjectId. Code that walks
        /// from a project to its parents cannot rely on this class to prevent a loop.
        /// </summary>
        private global::System.Nullable<global::System.Guid> _ParentProjectId;
        
        /// <summary>
        /// There are no comments for Property ParentProjectId in the schema.
        /// </summary>
        public global::System.Nullable<global::System.Guid> ParentProjectId {
            get {
                return this._ParentProjectId;
            }
            set {
                this._ParentProjectId = value;
                this.OnPropertyChanged("ParentProjectId");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _PlannerCommitDate;
        
        /// <summary>
        /// There are no comments for Property PlannerCommitDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> PlannerCommitDate {
            get {
                return this._PlannerCommitDate;
            }
            set {
                this._PlannerCommitDate = value;
                this.OnPropertyChanged("PlannerCommitDate");
            }
        }
        
        private global::System.Nullable<global::System.Guid> _PlannerDecisionAliasLookupTableId;
        
        /// <summary>
        /// There are no comments for Property PlannerDecisionAliasLookupTableId in the schema.
        /// </summary>
        public global::System.Nullable<global::System.Guid> PlannerDecisionAliasLookupTableId {
            get {
                return this._PlannerDecisionAliasLookupTableId;
            }
            set {
                this._PlannerDecisionAliasLookupTableId = value;
                this.OnPropertyChanged("PlannerDecisionAliasLookupTableId");
            }
        }
        
        private global::System.Nullable<global::System.Guid> _PlannerDecisionAliasLookupTableValueId;
        
        /// <summary>
        /// There are no comments for Property PlannerDecisionAliasLookupTableValueId in the schema.
        /// </summary>
        public global::System.Nullable<global::System.Guid> PlannerDecisionAliasLookupTableValueId {
            get {
                return this._PlannerDecisionAliasLookupTableValueId;
            }
            set {
                this._PlannerDecisionAliasLookupTableValueId = value;
                this.OnPropertyChanged("PlannerDecisionAliasLookupTableValueId");
            }
        }
        
        /// <summary>
        /// Stored independently of PlannerDecisionName; the two are not kept in step by this class.
        /// </summary>
        private global::System.Nullable<byte> _PlannerDecisionID;
        
        /// <summary>
        /// There are no comments for Property PlannerDecisionID in the schema.
        /// </summary>
        public global::System.Nullable<byte> PlannerDecisionID {
            get {
                return this._PlannerDecisionID;
            }
            set {
                this._PlannerDecisionID = value;
                this.OnPropertyChanged("PlannerDecisionID");
            }
        }
        
        private string _PlannerDecisionName;
        
        /// <summary>
        /// There are no comments for Property PlannerDecisionName in the schema.
        /// </summary>
        public string PlannerDecisionName {
            get {
                return this._PlannerDecisionName;
            }
            set {
                this._PlannerDecisionName = value;
                this.OnPropertyChanged("PlannerDecisionName");
            }
        }
        
        /// <summary>
        /// PlannerStartDate and PlannerEndDate are set independently. Neither setter checks that
        /// the start date comes before the end date.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _PlannerEndDate;
        
        /// <summary>
        /// There are no comments for Property PlannerEndDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> PlannerEndDate {
            get {
                return this._PlannerEndDate;
            }
            set {
                this._PlannerEndDate = value;
                this.OnPropertyChanged("PlannerEndDate");
            }
        }
        
        private string _PlannerSolutionName;
        
        /// <summary>
        /// There are no comments for Property PlannerSolutionName in the schema.
        /// </summary>
        public string PlannerSolutionName {
            get {
                return this._PlannerSolutionName;
            }
            set {
                this._PlannerSolutionName = value;
                this.OnPropertyChanged("PlannerSolutionName");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _PlannerStartDate;
        
        /// <summary>
        /// There are no comments for Property PlannerStartDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> PlannerStartDate {
            get {
                return this._PlannerStartDate;
            }
            set {
                this._PlannerStartDate = value;
                this.OnPropertyChanged("PlannerStartDate");
            }
        }
        
        /// <summary>
        /// Cost and work values are nullable decimals, and null is not the same as zero. Lifted
        /// arithmetic propagates null: 1200m + null gives null. GetValueOrDefault() on each operand
        /// gives 1200m + 0m = 1200m. This class stores ProjectActualCost separately from
        /// ProjectActualRegularCost and ProjectActualOvertimeCost and never adds the parts up.
        /// Changing one of them leaves the others as they were.
        /// </summary>
        private global::System.Nullable<decimal> _ProjectActualCost;
        
        /// <summary>
        /// There are no comments for Property ProjectActualCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectActualCost {
            get {
                return this._ProjectActualCost;
            }
            set {
                this._ProjectActualCost = value;
                this.OnPropertyChanged("ProjectActualCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectActualDuration;
        
        /// <summary>
        /// There are no comments for Property ProjectActualDuration in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectActualDuration {
            get {
                return this._ProjectActualDuration;
            }
            set {
                this._ProjectActualDuration = value;
                this.OnPropertyChanged("ProjectActualDuration");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectActualFinishDate;
        
        /// <summary>
        /// There are no comments for Property ProjectActualFinishDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectActualFinishDate {
            get {
                return this._ProjectActualFinishDate;
            }
            set {
                this._ProjectActualFinishDate = value;
                this.OnPropertyChanged("ProjectActualFinishDate");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectActualOvertimeCost;
        
        /// <summary>
        /// There are no comments for Property ProjectActualOvertimeCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectActualOvertimeCost {
            get {
                return this._ProjectActualOvertimeCost;
            }
            set {
                this._ProjectActualOvertimeCost = value;
                this.OnPropertyChanged("ProjectActualOvertimeCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectActualOvertimeWork;
        
        /// <summary>
        /// There are no comments for Property ProjectActualOvertimeWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectActualOvertimeWork {
            get {
                return this._ProjectActualOvertimeWork;
            }
            set {
                this._ProjectActualOvertimeWork = value;
                this.OnPropertyChanged("ProjectActualOvertimeWork");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectActualRegularCost;
        
        /// <summary>
        /// There are no comments for Property ProjectActualRegularCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectActualRegularCost {
            get {
                return this._ProjectActualRegularCost;
            }
            set {
                this._ProjectActualRegularCost = value;
                this.OnPropertyChanged("ProjectActualRegularCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectActualRegularWork;
        
        /// <summary>
        /// There are no comments for Property ProjectActualRegularWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectActualRegularWork {
            get {
                return this._ProjectActualRegularWork;
            }
            set {
                this._ProjectActualRegularWork = value;
                this.OnPropertyChanged("ProjectActualRegularWork");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectActualStartDate;
        
        /// <summary>
        /// There are no comments for Property ProjectActualStartDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectActualStartDate {
            get {
                return this._ProjectActualStartDate;
            }
            set {
                this._ProjectActualStartDate = value;
                this.OnPropertyChanged("ProjectActualStartDate");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectActualWork;
        
        /// <summary>
        /// There are no comments for Property ProjectActualWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectActualWork {
            get {
                return this._ProjectActualWork;
            }
            set {
                this._ProjectActualWork = value;
                this.OnPropertyChanged("ProjectActualWork");
            }
        }
        
        /// <summary>
        /// ProjectACWP, ProjectBCWP, ProjectBCWS and the values next to them are stored exactly as
        /// received. Nothing in this class recomputes ProjectCV, ProjectCVP, ProjectCPI, ProjectSV,
        /// ProjectSVP, ProjectSPI, ProjectTCPI, ProjectEAC or ProjectVAC from them. Setting one
        /// leaves every other value unchanged.
        /// </summary>
        private global::System.Nullable<decimal> _ProjectACWP;
        
        /// <summary>
        /// There are no comments for Property ProjectACWP in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectACWP {
            get {
                return this._ProjectACWP;
            }
            set {
                this._ProjectACWP = value;
                this.OnPropertyChanged("ProjectACWP");
            }
        }
        
        private string _ProjectAuthorName;
        
        /// <summary>
        /// There are no comments for Property ProjectAuthorName in the schema.
        /// </summary>
        public string ProjectAuthorName {
            get {
                return this._ProjectAuthorName;
            }
            set {
                this._ProjectAuthorName = value;
                this.OnPropertyChanged("ProjectAuthorName");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectBCWP;
        
        /// <summary>
        /// There are no comments for Property ProjectBCWP in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectBCWP {
            get {
                return this._ProjectBCWP;
            }
            set {
                this._ProjectBCWP = value;
                this.OnPropertyChanged("ProjectBCWP");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectBCWS;
        
        /// <summary>
        /// There are no comments for Property ProjectBCWS in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectBCWS {
            get {
                return this._ProjectBCWS;
            }
            set {
                this._ProjectBCWS = value;
                this.OnPropertyChanged("ProjectBCWS");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectBudgetCost;
        
        /// <summary>
        /// There are no comments for Property ProjectBudgetCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectBudgetCost {
            get {
                return this._ProjectBudgetCost;
            }
            set {
                this._ProjectBudgetCost = value;
                this.OnPropertyChanged("ProjectBudgetCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectBudgetWork;
        
        /// <summary>
        /// There are no comments for Property ProjectBudgetWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectBudgetWork {
            get {
                return this._ProjectBudgetWork;
            }
            set {
                this._ProjectBudgetWork = value;
                this.OnPropertyChanged("ProjectBudgetWork");
            }
        }
        
        /// <summary>
        /// This is a plain flag and is set only by assignment. Changing cost, work or date
        /// properties on this object does not flip it. The same holds for
        /// ProjectEarnedValueIsStale.
        /// </summary>
        private bool _ProjectCalculationsAreStale;
        
        /// <summary>
        /// There are no comments for Property ProjectCalculationsAreStale in the schema.
        /// </summary>
        public bool ProjectCalculationsAreStale {
            get {
                return this._ProjectCalculationsAreStale;
            }
            set {
                this._ProjectCalculationsAreStale = value;
                this.OnPropertyChanged("ProjectCalculationsAreStale");
            }
        }
        
        /// <summary>
        /// ProjectCalendarDuration is an int, while the other durations are decimals. Going from
        /// int to decimal is implicit. Going from decimal to int needs a cast that truncates:
        /// (int)2.9m is 2.
        /// </summary>
        private global::System.Nullable<int> _ProjectCalendarDuration;
        
        /// <summary>
        /// There are no comments for Property ProjectCalendarDuration in the schema.
        /// </summary>
        public global::System.Nullable<int> ProjectCalendarDuration {
            get {
                return this._ProjectCalendarDuration;
            }
            set {
                this._ProjectCalendarDuration = value;
                this.OnPropertyChanged("ProjectCalendarDuration");
            }
        }
        
        private string _ProjectCategoryName;
        
        /// <summary>
        /// There are no comments for Property ProjectCategoryName in the schema.
        /// </summary>
        public string ProjectCategoryName {
            get {
                return this._ProjectCategoryName;
            }
            set {
                this._ProjectCategoryName = value;
                this.OnPropertyChanged("ProjectCategoryName");
            }
        }
        
        private string _ProjectCompanyName;
        
        /// <summary>
        /// There are no comments for Property ProjectCompanyName in the schema.
        /// </summary>
        public string ProjectCompanyName {
            get {
                return this._ProjectCompanyName;
            }
            set {
                this._ProjectCompanyName = value;
                this.OnPropertyChanged("ProjectCompanyName");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectCost;
        
        /// <summary>
        /// There are no comments for Property ProjectCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectCost {
            get {
                return this._ProjectCost;
            }
            set {
                this._ProjectCost = value;
                this.OnPropertyChanged("ProjectCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectCostVariance;
        
        /// <summary>
        /// There are no comments for Property ProjectCostVariance in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectCostVariance {
            get {
                return this._ProjectCostVariance;
            }
            set {
                this._ProjectCostVariance = value;
                this.OnPropertyChanged("ProjectCostVariance");
            }
        }
        
        /// <summary>
        /// Code that derives a ratio from these decimals should know two rules. Decimal division by
        /// zero throws DivideByZeroException, unlike double, which returns infinity: 500m / 0m
        /// throws. A null operand makes the lifted result null.
        /// </summary>
        private global::System.Nullable<decimal> _ProjectCPI;
        
        /// <summary>
        /// There are no comments for Property ProjectCPI in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectCPI {
            get {
                return this._ProjectCPI;
            }
            set {
                this._ProjectCPI = value;
                this.OnPropertyChanged("ProjectCPI");
            }
        }
        
        /// <summary>
        /// This date is required, so it is never null. Left unset, it holds DateTime.MinValue,
        /// which sorts before every real date. The setter stores the DateTimeKind it is given and
        /// does not convert between local time and UTC.
        /// </summary>
        private global::System.DateTime _ProjectCreatedDate;
        
        /// <summary>
        /// There are no comments for Property ProjectCreatedDate in the schema.
        /// </summary>
        public global::System.DateTime ProjectCreatedDate {
            get {
                return this._ProjectCreatedDate;
            }
            set {
                this._ProjectCreatedDate = value;
                this.OnPropertyChanged("ProjectCreatedDate");
            }
        }
        
        /// <summary>
        /// The currency is kept as free text. No code or format is checked on assignment.
        /// </summary>
        private string _ProjectCurrency;
        
        /// <summary>
        /// There are no comments for Property ProjectCurrency in the schema.
        /// </summary>
        public string ProjectCurrency {
            get {
                return this._ProjectCurrency;
            }
            set {
                this._ProjectCurrency = value;
                this.OnPropertyChanged("ProjectCurrency");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectCV;
        
        /// <summary>
        /// There are no comments for Property ProjectCV in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectCV {
            get {
                return this._ProjectCV;
            }
            set {
                this._ProjectCV = value;
                this.OnPropertyChanged("ProjectCV");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectCVP;
        
        /// <summary>
        /// There are no comments for Property ProjectCVP in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectCVP {
            get {
                return this._ProjectCVP;
            }
            set {
                this._ProjectCVP = value;
                this.OnPropertyChanged("ProjectCVP");
            }
        }
        
        private string _ProjectDescription;
        
        /// <summary>
        /// There are no comments for Property ProjectDescription in the schema.
        /// </summary>
        public string ProjectDescription {
            get {
                return this._ProjectDescription;
            }
            set {
                this._ProjectDescription = value;
                this.OnPropertyChanged("ProjectDescription");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectDuration;
        
        /// <summary>
        /// There are no comments for Property ProjectDuration in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectDuration {
            get {
                return this._ProjectDuration;
            }
            set {
                this._ProjectDuration = value;
                this.OnPropertyChanged("ProjectDuration");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectDurationVariance;
        
        /// <summary>
        /// There are no comments for Property ProjectDurationVariance in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectDurationVariance {
            get {
                return this._ProjectDurationVariance;
            }
            set {
                this._ProjectDurationVariance = value;
                this.OnPropertyChanged("ProjectDurationVariance");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectEAC;
        
        /// <summary>
        /// There are no comments for Property ProjectEAC in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectEAC {
            get {
                return this._ProjectEAC;
            }
            set {
                this._ProjectEAC = value;
                this.OnPropertyChanged("ProjectEAC");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectEarlyFinish;
        
        /// <summary>
        /// There are no comments for Property ProjectEarlyFinish in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectEarlyFinish {
            get {
                return this._ProjectEarlyFinish;
            }
            set {
                this._ProjectEarlyFinish = value;
                this.OnPropertyChanged("ProjectEarlyFinish");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectEarlyStart;
        
        /// <summary>
        /// There are no comments for Property ProjectEarlyStart in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectEarlyStart {
            get {
                return this._ProjectEarlyStart;
            }
            set {
                this._ProjectEarlyStart = value;
                this.OnPropertyChanged("ProjectEarlyStart");
            }
        }
        
        private bool _ProjectEarnedValueIsStale;
        
        /// <summary>
        /// There are no comments for Property ProjectEarnedValueIsStale in the schema.
        /// </summary>
        public bool ProjectEarnedValueIsStale {
            get {
                return this._ProjectEarnedValueIsStale;
            }
            set {
                this._ProjectEarnedValueIsStale = value;
                this.OnPropertyChanged("ProjectEarnedValueIsStale");
            }
        }
        
        private bool _ProjectEnterpriseFeatures;
        
        /// <summary>
        /// There are no comments for Property ProjectEnterpriseFeatures in the schema.
        /// </summary>
        public bool ProjectEnterpriseFeatures {
            get {
                return this._ProjectEnterpriseFeatures;
            }
            set {
                this._ProjectEnterpriseFeatures = value;
                this.OnPropertyChanged("ProjectEnterpriseFeatures");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectFinishDate;
        
        /// <summary>
        /// There are no comments for Property ProjectFinishDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectFinishDate {
            get {
                return this._ProjectFinishDate;
            }
            set {
                this._ProjectFinishDate = value;
                this.OnPropertyChanged("ProjectFinishDate");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectFinishVariance;
        
        /// <summary>
        /// There are no comments for Property ProjectFinishVariance in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectFinishVariance {
            get {
                return this._ProjectFinishVariance;
            }
            set {
                this._ProjectFinishVariance = value;
                this.OnPropertyChanged("ProjectFinishVariance");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectFixedCost;
        
        /// <summary>
        /// There are no comments for Property ProjectFixedCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectFixedCost {
            get {
                return this._ProjectFixedCost;
            }
            set {
                this._ProjectFixedCost = value;
                this.OnPropertyChanged("ProjectFixedCost");
            }
        }
        
        private string _ProjectKeywords;
        
        /// <summary>
        /// There are no comments for Property ProjectKeywords in the schema.
        /// </summary>
        public string ProjectKeywords {
            get {
                return this._ProjectKeywords;
            }
            set {
                this._ProjectKeywords = value;
                this.OnPropertyChanged("ProjectKeywords");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectLateFinish;
        
        /// <summary>
        /// There are no comments for Property ProjectLateFinish in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectLateFinish {
            get {
                return this._ProjectLateFinish;
            }
            set {
                this._ProjectLateFinish = value;
                this.OnPropertyChanged("ProjectLateFinish");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectLateStart;
        
        /// <summary>
        /// There are no comments for Property ProjectLateStart in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectLateStart {
            get {
                return this._ProjectLateStart;
            }
            set {
                this._ProjectLateStart = value;
                this.OnPropertyChanged("ProjectLateStart");
            }
        }
        
        private string _ProjectManagerName;
        
        /// <summary>
        /// There are no comments for Property ProjectManagerName in the schema.
        /// </summary>
        public string ProjectManagerName {
            get {
                return this._ProjectManagerName;
            }
            set {
                this._ProjectManagerName = value;
                this.OnPropertyChanged("ProjectManagerName");
            }
        }
        
        /// <summary>
        /// No setter updates ProjectModifiedDate. Changing any other property leaves this value as
        /// it was.
        /// </summary>
        private global::System.DateTime _ProjectModifiedDate;
        
        /// <summary>
        /// There are no comments for Property ProjectModifiedDate in the schema.
        /// </summary>
        public global::System.DateTime ProjectModifiedDate {
            get {
                return this._ProjectModifiedDate;
            }
            set {
                this._ProjectModifiedDate = value;
                this.OnPropertyChanged("ProjectModifiedDate");
            }
        }
        
        private string _ProjectName;
        
        /// <summary>
        /// There are no comments for Property ProjectName in the schema.
        /// </summary>
        public string ProjectName {
            get {
                return this._ProjectName;
            }
            set {
                this._ProjectName = value;
                this.OnPropertyChanged("ProjectName");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectOvertimeCost;
        
        /// <summary>
        /// There are no comments for Property ProjectOvertimeCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectOvertimeCost {
            get {
                return this._ProjectOvertimeCost;
            }
            set {
                this._ProjectOvertimeCost = value;
                this.OnPropertyChanged("ProjectOvertimeCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectOvertimeWork;
        
        /// <summary>
        /// There are no comments for Property ProjectOvertimeWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectOvertimeWork {
            get {
                return this._ProjectOvertimeWork;
            }
            set {
                this._ProjectOvertimeWork = value;
                this.OnPropertyChanged("ProjectOvertimeWork");
            }
        }
        
        /// <summary>
        /// ProjectOwnerId and ProjectOwnerName are separate properties. Changing one does not
        /// update the other.
        /// </summary>
        private global::System.Guid _ProjectOwnerId;
        
        /// <summary>
        /// There are no comments for Property ProjectOwnerId in the schema.
        /// </summary>
        public global::System.Guid ProjectOwnerId {
            get {
                return this._ProjectOwnerId;
            }
            set {
                this._ProjectOwnerId = value;
                this.OnPropertyChanged("ProjectOwnerId");
            }
        }
        
        private string _ProjectOwnerName;
        
        /// <summary>
        /// There are no comments for Property ProjectOwnerName in the schema.
        /// </summary>
        public string ProjectOwnerName {
            get {
                return this._ProjectOwnerName;
            }
            set {
                this._ProjectOwnerName = value;
                this.OnPropertyChanged("ProjectOwnerName");
            }
        }
        
        /// <summary>
        /// The setter does not clamp. Any short from -32768 to 32767 is stored, so 150 or -5 passes
        /// through unchanged. ProjectPercentWorkCompleted follows the same rule.
        /// </summary>
        private global::System.Nullable<short> _ProjectPercentCompleted;
        
        /// <summary>
        /// There are no comments for Property ProjectPercentCompleted in the schema.
        /// </summary>
        public global::System.Nullable<short> ProjectPercentCompleted {
            get {
                return this._ProjectPercentCompleted;
            }
            set {
                this._ProjectPercentCompleted = value;
                this.OnPropertyChanged("ProjectPercentCompleted");
            }
        }
        
        private global::System.Nullable<short> _ProjectPercentWorkCompleted;
        
        /// <summary>
        /// There are no comments for Property ProjectPercentWorkCompleted in the schema.
        /// </summary>
        public global::System.Nullable<short> ProjectPercentWorkCompleted {
            get {
                return this._ProjectPercentWorkCompleted;
            }
            set {
                this._ProjectPercentWorkCompleted = value;
                this.OnPropertyChanged("ProjectPercentWorkCompleted");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRegularCost;
        
        /// <summary>
        /// There are no comments for Property ProjectRegularCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRegularCost {
            get {
                return this._ProjectRegularCost;
            }
            set {
                this._ProjectRegularCost = value;
                this.OnPropertyChanged("ProjectRegularCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRegularWork;
        
        /// <summary>
        /// There are no comments for Property ProjectRegularWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRegularWork {
            get {
                return this._ProjectRegularWork;
            }
            set {
                this._ProjectRegularWork = value;
                this.OnPropertyChanged("ProjectRegularWork");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRemainingCost;
        
        /// <summary>
        /// There are no comments for Property ProjectRemainingCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRemainingCost {
            get {
                return this._ProjectRemainingCost;
            }
            set {
                this._ProjectRemainingCost = value;
                this.OnPropertyChanged("ProjectRemainingCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRemainingDuration;
        
        /// <summary>
        /// There are no comments for Property ProjectRemainingDuration in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRemainingDuration {
            get {
                return this._ProjectRemainingDuration;
            }
            set {
                this._ProjectRemainingDuration = value;
                this.OnPropertyChanged("ProjectRemainingDuration");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRemainingOvertimeCost;
        
        /// <summary>
        /// There are no comments for Property ProjectRemainingOvertimeCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRemainingOvertimeCost {
            get {
                return this._ProjectRemainingOvertimeCost;
            }
            set {
                this._ProjectRemainingOvertimeCost = value;
                this.OnPropertyChanged("ProjectRemainingOvertimeCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRemainingOvertimeWork;
        
        /// <summary>
        /// There are no comments for Property ProjectRemainingOvertimeWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRemainingOvertimeWork {
            get {
                return this._ProjectRemainingOvertimeWork;
            }
            set {
                this._ProjectRemainingOvertimeWork = value;
                this.OnPropertyChanged("ProjectRemainingOvertimeWork");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRemainingRegularCost;
        
        /// <summary>
        /// There are no comments for Property ProjectRemainingRegularCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRemainingRegularCost {
            get {
                return this._ProjectRemainingRegularCost;
            }
            set {
                this._ProjectRemainingRegularCost = value;
                this.OnPropertyChanged("ProjectRemainingRegularCost");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRemainingRegularWork;
        
        /// <summary>
        /// There are no comments for Property ProjectRemainingRegularWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRemainingRegularWork {
            get {
                return this._ProjectRemainingRegularWork;
            }
            set {
                this._ProjectRemainingRegularWork = value;
                this.OnPropertyChanged("ProjectRemainingRegularWork");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectRemainingWork;
        
        /// <summary>
        /// There are no comments for Property ProjectRemainingWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectRemainingWork {
            get {
                return this._ProjectRemainingWork;
            }
            set {
                this._ProjectRemainingWork = value;
                this.OnPropertyChanged("ProjectRemainingWork");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectResourcePlanWork;
        
        /// <summary>
        /// There are no comments for Property ProjectResourcePlanWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectResourcePlanWork {
            get {
                return this._ProjectResourcePlanWork;
            }
            set {
                this._ProjectResourcePlanWork = value;
                this.OnPropertyChanged("ProjectResourcePlanWork");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectSPI;
        
        /// <summary>
        /// There are no comments for Property ProjectSPI in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectSPI {
            get {
                return this._ProjectSPI;
            }
            set {
                this._ProjectSPI = value;
                this.OnPropertyChanged("ProjectSPI");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectStartDate;
        
        /// <summary>
        /// There are no comments for Property ProjectStartDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectStartDate {
            get {
                return this._ProjectStartDate;
            }
            set {
                this._ProjectStartDate = value;
                this.OnPropertyChanged("ProjectStartDate");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectStartVariance;
        
        /// <summary>
        /// There are no comments for Property ProjectStartVariance in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectStartVariance {
            get {
                return this._ProjectStartVariance;
            }
            set {
                this._ProjectStartVariance = value;
                this.OnPropertyChanged("ProjectStartVariance");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ProjectStatusDate;
        
        /// <summary>
        /// There are no comments for Property ProjectStatusDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ProjectStatusDate {
            get {
                return this._ProjectStatusDate;
            }
            set {
                this._ProjectStatusDate = value;
                this.OnPropertyChanged("ProjectStatusDate");
            }
        }
        
        private string _ProjectSubject;
        
        /// <summary>
        /// There are no comments for Property ProjectSubject in the schema.
        /// </summary>
        public string ProjectSubject {
            get {
                return this._ProjectSubject;
            }
            set {
                this._ProjectSubject = value;
                this.OnPropertyChanged("ProjectSubject");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectSV;
        
        /// <summary>
        /// There are no comments for Property ProjectSV in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectSV {
            get {
                return this._ProjectSV;
            }
            set {
                this._ProjectSV = value;
                this.OnPropertyChanged("ProjectSV");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectSVP;
        
        /// <summary>
        /// There are no comments for Property ProjectSVP in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectSVP {
            get {
                return this._ProjectSVP;
            }
            set {
                this._ProjectSVP = value;
                this.OnPropertyChanged("ProjectSVP");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectTCPI;
        
        /// <summary>
        /// There are no comments for Property ProjectTCPI in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectTCPI {
            get {
                return this._ProjectTCPI;
            }
            set {
                this._ProjectTCPI = value;
                this.OnPropertyChanged("ProjectTCPI");
            }
        }
        
        private string _ProjectTitle;
        
        /// <summary>
        /// There are no comments for Property ProjectTitle in the schema.
        /// </summary>
        public string ProjectTitle {
            get {
                return this._ProjectTitle;
            }
            set {
                this._ProjectTitle = value;
                this.OnPropertyChanged("ProjectTitle");
            }
        }
        
        /// <summary>
        /// This value is required and is stored as a plain int. No set of allowed values is checked
        /// here.
        /// </summary>
        private int _ProjectType;
        
        /// <summary>
        /// There are no comments for Property ProjectType in the schema.
        /// </summary>
        public int ProjectType {
            get {
                return this._ProjectType;
            }
            set {
                this._ProjectType = value;
                this.OnPropertyChanged("ProjectType");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectVAC;
        
        /// <summary>
        /// There are no comments for Property ProjectVAC in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectVAC {
            get {
                return this._ProjectVAC;
            }
            set {
                this._ProjectVAC = value;
                this.OnPropertyChanged("ProjectVAC");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectWork;
        
        /// <summary>
        /// There are no comments for Property ProjectWork in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectWork {
            get {
                return this._ProjectWork;
            }
            set {
                this._ProjectWork = value;
                this.OnPropertyChanged("ProjectWork");
            }
        }
        
        /// <summary>
        /// The URL is kept as plain text and is never parsed. Constructing a System.Uri from it
        /// throws UriFormatException when the text is not a valid absolute URI.
        /// </summary>
        private string _ProjectWorkspaceInternalUrl;
        
        /// <summary>
        /// There are no comments for Property ProjectWorkspaceInternalUrl in the schema.
        /// </summary>
        public string ProjectWorkspaceInternalUrl {
            get {
                return this._ProjectWorkspaceInternalUrl;
            }
            set {
                this._ProjectWorkspaceInternalUrl = value;
                this.OnPropertyChanged("ProjectWorkspaceInternalUrl");
            }
        }
        
        private global::System.Nullable<decimal> _ProjectWorkVariance;
        
        /// <summary>
        /// There are no comments for Property ProjectWorkVariance in the schema.
        /// </summary>
        public global::System.Nullable<decimal> ProjectWorkVariance {
            get {
                return this._ProjectWorkVariance;
            }
            set {
                this._ProjectWorkVariance = value;
                this.OnPropertyChanged("ProjectWorkVariance");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _ResourcePlanUtilizationDate;
        
        /// <summary>
        /// There are no comments for Property ResourcePlanUtilizationDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> ResourcePlanUtilizationDate {
            get {
                return this._ResourcePlanUtilizationDate;
            }
            set {
                this._ResourcePlanUtilizationDate = value;
                this.OnPropertyChanged("ResourcePlanUtilizationDate");
            }
        }
        
        /// <summary>
        /// This is a nullable short with no enum behind it. Values are stored and compared as plain
        /// numbers.
        /// </summary>
        private global::System.Nullable<short> _ResourcePlanUtilizationType;

        /// <summary>
        /// There are no comments for Property ResourcePlanUtilizationType in the schema.
        /// </summary>
        public global::System.Nullable<short> ResourcePlanUtilizationType {
            get {
                return this._ResourcePlanUtilizationType;
            }
            set {
                this._ResourcePlanUtilizationType = value;
                this.OnPropertyChanged("ResourcePlanUtilizationType");
            }
        }
        
        private string _State;
        
        /// <summary>
        /// There are no comments for Property State in the schema.
        /// </summary>
        public string State {
            get {
                return this._State;
            }
            set {
                this._State = value;
                this.OnPropertyChanged("State");
            }
        }
        
        private string _PortfolioType;
        
        /// <summary>
        /// There are no comments for Property PortfolioType in the schema.
        /// </summary>
        public string PortfolioType {
            get {
                return this._PortfolioType;
            }
            set {
                this._PortfolioType = value;
                this.OnPropertyChanged("PortfolioType");
            }
        }
        
        /// <summary>
        /// Three states, as with the other Nullable&lt;bool&gt; properties: null is neither true
        /// nor false.
        /// </summary>
        private global::System.Nullable<bool> _MaintenanceContractCustomer;
        
        /// <summary>
        /// There are no comments for Property MaintenanceContractCustomer in the schema.
        /// </summary>
        public global::System.Nullable<bool> MaintenanceContractCustomer {
            get {
                return this._MaintenanceContractCustomer;
            }
            set {
                this._MaintenanceContractCustomer = value;
                this.OnPropertyChanged("MaintenanceContractCustomer");
            }
        }
        
        private string _ProjectDepartments;
        
        /// <summary>
        /// There are no comments for Property ProjectDepartments in the schema.
        /// </summary>
        public string ProjectDepartments {
            get {
                return this._ProjectDepartments;
            }
            set {
                this._ProjectDepartments = value;
                this.OnPropertyChanged("ProjectDepartments");
            }
        }
        
        private string _SampleBusinessNeed;
        
        /// <summary>
        /// There are no comments for Property SampleBusinessNeed in the schema.
        /// </summary>
        public string SampleBusinessNeed {
            get {
                return this._SampleBusinessNeed;
            }
            set {
                this._SampleBusinessNeed = value;
                this.OnPropertyChanged("SampleBusinessNeed");
            }
        }
        
        private string _SamplePrimaryObjectives;
        
        /// <summary>
        /// There are no comments for Property SamplePrimaryObjectives in the schema.
        /// </summary>
        public string SamplePrimaryObjectives {
            get {
                return this._SamplePrimaryObjectives;
            }
            set {
                this._SamplePrimaryObjectives = value;
                this.OnPropertyChanged("SamplePrimaryObjectives");
            }
        }
        
        private string _SampleAreasImpacted;
        
        /// <summary>
        /// There are no comments for Property SampleAreasImpacted in the schema.
        /// </summary>
        public string SampleAreasImpacted {
            get {
                return this._SampleAreasImpacted;
            }
            set {
                this._SampleAreasImpacted = value;
                this.OnPropertyChanged("SampleAreasImpacted");
            }
        }
        
        private global::System.Nullable<decimal> _SampleProposalCost;

        /// <summary>
        /// There are no comments for Property SampleProposalCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> SampleProposalCost {
            get {
                return this._SampleProposalCost;
            }
            set {
                this._SampleProposalCost = value;
                this.OnPropertyChanged("SampleProposalCost");
            }
        }
        
        private global::System.Nullable<bool> _SampleComplianceProposal;
        
        /// <summary>
        /// There are no comments for Property SampleComplianceProposal in the schema.
        /// </summary>
        public global::System.Nullable<bool> SampleComplianceProposal {
            get {
                return this._SampleComplianceProposal;
            }
            set {
                this._SampleComplianceProposal = value;
                this.OnPropertyChanged("SampleComplianceProposal");
            }
        }
        
        private string _SampleAssumptions;

        /// <summary>
        /// There are no comments for Property SampleAssumptions in the schema.
        /// </summary>
        public string SampleAssumptions {
            get {
                return this._SampleAssumptions;
            }
            set {
                this._SampleAssumptions = value;
                this.OnPropertyChanged("SampleAssumptions");
            }
        }
        
        private string _SampleGoals;
        
        /// <summary>
        /// There are no comments for Property SampleGoals in the schema.
        /// </summary>
        public string SampleGoals {
            get {
                return this._SampleGoals;
            }
            set {
                this._SampleGoals = value;
                this.OnPropertyChanged("SampleGoals");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _SamplePostImplementationReviewDate;

        /// <summary>
        /// There are no comments for Property SamplePostImplementationReviewDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> SamplePostImplementationReviewDate {
            get {
                return this._SamplePostImplementationReviewDate;
            }
            set {
                this._SamplePostImplementationReviewDate = value;
                this.OnPropertyChanged("SamplePostImplementationReviewDate");
            }
        }
        
        private string _SamplePostImplementationReviewNotes;
        
        /// <summary>
        /// There are no comments for Property SamplePostImplementationReviewNotes in the schema.
        /// </summary>
        public string SamplePostImplementationReviewNotes {
            get {
                return this._SamplePostImplementationReviewNotes;
            }
            set {
                this._SamplePostImplementationReviewNotes = value;
                this.OnPropertyChanged("SamplePostImplementationReviewNotes");
            }
        }
        
        /// <summary>
        /// The proposed and approved start and finish dates are four independent values. No order
        /// between them is enforced on assignment.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _SampleProposedStartDate;
        
        /// <summary>
        /// There are no comments for Property SampleProposedStartDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> SampleProposedStartDate {
            get {
                return this._SampleProposedStartDate;
            }
            set {
                this._SampleProposedStartDate = value;
                this.OnPropertyChanged("SampleProposedStartDate");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _SampleProposedFinishDate;
        
        /// <summary>
        /// There are no comments for Property SampleProposedFinishDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> SampleProposedFinishDate {
            get {
                return this._SampleProposedFinishDate;
            }
            set {
                this._SampleProposedFinishDate = value;
                this.OnPropertyChanged("SampleProposedFinishDate");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _SampleApprovedStartDate;
        
        /// <summary>
        /// There are no comments for Property SampleApprovedStartDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> SampleApprovedStartDate {
            get {
                return this._SampleApprovedStartDate;
            }
            set {
                this._SampleApprovedStartDate = value;
                this.OnPropertyChanged("SampleApprovedStartDate");
            }
        }
        
        private global::System.Nullable<global::System.DateTime> _SampleApprovedFinishDate;
        
        /// <summary>
        /// There are no comments for Property SampleApprovedFinishDate in the schema.
        /// </summary>
        public global::System.Nullable<global::System.DateTime> SampleApprovedFinishDate {
            get {
                return this._SampleApprovedFinishDate;
            }
            set {
                this._SampleApprovedFinishDate = value;
                this.OnPropertyChanged("SampleApprovedFinishDate");
            }
        }
        
        private global::System.Nullable<decimal> _InternalCost;
        
        /// <summary>
        /// There are no comments for Property InternalCost in the schema.
        /// </summary>
        public global::System.Nullable<decimal> InternalCost {
            get {
                return this._InternalCost;
            }
            set {
                this._InternalCost = value;
                this.OnPropertyChanged("InternalCost");
            }
        }
        
        private string _ExecutiveSummary;
        
        /// <summary>
        /// There are no comments for Property ExecutiveSummary in the schema.
        /// </summary>
        public string ExecutiveSummary {
            get {
                return this._ExecutiveSummary;
            }
            set {
                this._ExecutiveSummary = value;
                this.OnPropertyChanged("ExecutiveSummary");
            }
        }
        
        private string _Area;
        
        /// <summary>
        /// There are no comments for Property Area in the schema.
        /// </summary>
        public string Area {
            get {
                return this._Area;
            }
            set {
                this._Area = value;
                this.OnPropertyChanged("Area");
            }
        }
        
        private string _Program;
        
        /// <summary>
        /// There are no comments for Property Program in the schema.
        /// </summary>
        public string Program {
            get {
                return this._Program;
            }
            set {
                this._Program = value;
                this.OnPropertyChanged("Program");
            }
        }
        
        private global::System.Nullable<decimal> _NPV;
        
        /// <summary>
        /// There are no comments for Property NPV in the schema.
        /// </summary>
        public global::System.Nullable<decimal> NPV {
            get {
                return this._NPV;
            }
            set {
                this._NPV = value;
                this.OnPropertyChanged("NPV");
            }
        }
        
        private string _OtherNotes;
        
        /// <summary>
        /// There are no comments for Property OtherNotes in the schema.
        /// </summary>
        public string OtherNotes {
            get {
                return this._OtherNotes;
            }
            set {
                this._OtherNotes = value;
                this.OnPropertyChanged("OtherNotes");
            }
        }
        
        /// <summary>
        /// The five key activities, and the five key accomplishments after them, are separate
        /// properties rather than a list. Code that handles all of them must name each one, and an
        /// unassigned slot is null.
        /// </summary>
        private string _KeyActivity1;
        
        /// <summary>
        /// There are no comments for Property KeyActivity1 in the schema.
        /// </summary>
        public string KeyActivity1 {
            get {
                return this._KeyActivity1;
            }
            set {
                this._KeyActivity1 = value;
                this.OnPropertyChanged("KeyActivity1");
            }
        }
        
        private string _KeyActivity2;
        
        /// <summary>
        /// There are no comments for Property KeyActivity2 in the schema.
        /// </summary>
        public string KeyActivity2 {
            get {
                return this._KeyActivity2;
            }
            set {
                this._KeyActivity2 = value;
                this.OnPropertyChanged("KeyActivity2");
            }
        }
        
        private string _KeyActivity3;
        
        /// <summary>
        /// There are no comments for Property KeyActivity3 in the schema.
        /// </summary>
        public string KeyActivity3 {
            get {
                return this._KeyActivity3;
            }
            set {
                this._KeyActivity3 = value;
                this.OnPropertyChanged("KeyActivity3");
            }
        }
        
        private string _KeyActivity4;
        
        /// <summary>
        /// There are no comments for Property KeyActivity4 in the schema.
        /// </summary>
        public string KeyActivity4 {
            get {
                return this._KeyActivity4;
            }
            set {
                this._KeyActivity4 = value;
                this.OnPropertyChanged("KeyActivity4");
            }
        }
        
        private string _KeyActivity5;
        
        /// <summary>
        /// There are no comments for Property KeyActivity5 in the schema.
        /// </summary>
        public string KeyActivity5 {
            get {
                return this._KeyActivity5;
            }
            set {
                this._KeyActivity5 = value;
                this.OnPropertyChanged("KeyActivity5");
            }
        }
        
        private string _KeyAccomplishment1;
        
        /// <summary>
        /// There are no comments for Property KeyAccomplishment1 in the schema.
        /// </summary>
        public string KeyAccomplishment1 {
            get {
                return this._KeyAccomplishment1;
            }
            set {
                this._KeyAccomplishment1 = value;
                this.OnPropertyChanged("KeyAccomplishment1");
            }
        }
        
        private string _KeyAccomplishment2;
        
        /// <summary>
        /// There are no comments for Property KeyAccomplishment2 in the schema.
        /// </summary>
        public string KeyAccomplishment2 {
            get {
                return this._KeyAccomplishment2;
            }
            set {
                this._KeyAccomplishment2 = value;
                this.OnPropertyChanged("KeyAccomplishment2");
            }
        }
        
        private string _KeyAccomplishment3;
        
        /// <summary>
        /// There are no comments for Property KeyAccomplishment3 in the schema.
        /// </summary>
        public string KeyAccomplishment3 {
            get {
                return this._KeyAccomplishment3;
            }
            set {
                this._KeyAccomplishment3 = value;
                this.OnPropertyChanged("KeyAccomplishment3");
            }
        }
        
        private string _KeyAccomplishment4;
        
        /// <summary>
        /// There are no comments for Property KeyAccomplishment4 in the schema.
        /// </summary>
        public string KeyAccomplishment4 {
            get {
                return this._KeyAccomplishment4;
            }
            set {
                this._KeyAccomplishment4 = value;
                this.OnPropertyChanged("KeyAccomplishment4");
            }
        }
        
        private string _KeyAccomplishment5;
        
        /// <summary>
        /// There are no comments for Property KeyAccomplishment5 in the schema.
        /// </summary>
        public string KeyAccomplishment5 {
            get {
                return this._KeyAccomplishment5;
            }
            set {
                this._KeyAccomplishment5 = value;
                this.OnPropertyChanged("KeyAccomplishment5");
            }
        }
        
        private string _KPIName;
        
        /// <summary>
        /// There are no comments for Property KPIName in the schema.
        /// </summary>
        public string KPIName {
            get {
                return this._KPIName;
            }
            set {
                this._KPIName = value;
                this.OnPropertyChanged("KPIName");
            }
        }
        
        private string _OverallStatus;
        
        /// <summary>
        /// There are no comments for Property OverallStatus in the schema.
        /// </summary>
        public string OverallStatus {
            get {
                return this._OverallStatus;
            }
            set {
                this._OverallStatus = value;
                this.OnPropertyChanged("OverallStatus");
            }
        }
        
        private string _Scope;
        
        /// <summary>
        /// There are no comments for Property Scope in the schema.
        /// </summary>
        public string Scope {
            get {
                return this._Scope;
            }
            set {
                this._Scope = value;
                this.OnPropertyChanged("Scope");
            }
        }
        
        private string _Resources;
        
        /// <summary>
        /// There are no comments for Property Resources in the schema.
        /// </summary>
        public string Resources {
            get {
                return this._Resources;
            }
            set {
                this._Resources = value;
                this.OnPropertyChanged("Resources");
            }
        }
        
        private string _PSStatus;
        
        /// <summary>
        /// There are no comments for Property PSStatus in the schema.
        /// </summary>
        public string PSStatus {
            get {
                return this._PSStatus;
            }
            set {
                this._PSStatus = value;
                this.OnPropertyChanged("PSStatus");
            }
        }
        
        private string _PSCategory;
        
        /// <summary>
        /// There are no comments for Property PSCategory in the schema.
        /// </summary>
        public string PSCategory {
            get {
                return this._PSCategory;
            }
            set {
                this._PSCategory = value;
                this.OnPropertyChanged("PSCategory");
            }
        }
        
        private string _ImportantTopics;
        
        /// <summary>
        /// There are no comments for Property ImportantTopics in the schema.
        /// </summary>
        public string ImportantTopics {
            get {
                return this._ImportantTopics;
            }
            set {
                this._ImportantTopics = value;
                this.OnPropertyChanged("ImportantTopics");
            }
        }
        
        private string _BusinessPM;
        
        /// <summary>
        /// There are no comments for Property BusinessPM in the schema.
        /// </summary>
        public string BusinessPM {
            get {
                return this._BusinessPM;
            }
            set {
                this._BusinessPM = value;
                this.OnPropertyChanged("BusinessPM");
            }
        }
        
        private string _Justification;
        
        /// <summary>
        /// There are no comments for Property Justification in the schema.
        /// </summary>
        public string Justification {
            get {
                return this._Justification;
            }
            set {
                this._Justification = value;
                this.OnPropertyChanged("Justification");
            }
        }
        
        /// <summary>
        /// ScheduleVariance is text, while ProjectSV and ProjectDurationVariance are decimals. No
        /// conversion links them, so comparing them numerically needs parsing first.
        /// </summary>
        private string _ScheduleVariance;
        
        /// <summary>
        /// There are no comments for Property ScheduleVariance in the schema.
        /// </summary>
        public string ScheduleVariance {
            get {
                return this._ScheduleVariance;
            }
            set {
                this._ScheduleVariance = value;
                this.OnPropertyChanged("ScheduleVariance");
            }
        }
        
        /// <summary>
        /// The name keeps this exact casing, and the notification string spells it the same way. A
        /// binding must use PSCOstVariance as written. The value is text and is separate from the
        /// decimal ProjectCostVariance.
        /// </summary>
        private string _PSCOstVariance;
        
        /// <summary>
        /// There are no comments for Property PSCOstVariance in the schema.
        /// </summary>
        public string PSCOstVariance {
            get {
                return this._PSCOstVariance;
            }
            set {
                this._PSCOstVariance = value;
                this.OnPropertyChanged("PSCOstVariance");
            }
        }
        
        /// <summary>
        /// Every navigation collection starts empty: passing null as the items argument gives an
        /// empty collection, and each Project gets its own instance. TrackingMode.None means the
        /// collection does not register added or removed items with any DataServiceContext, so a
        /// Project can be built without a context. Items put in here are not sent anywhere by this
        /// collection.
        /// </summary>
        private global::System.Data.Services.Client.DataServiceCollection<AssignmentBaseline> _AssignmentBaselines = new global::System.Data.Services.Client.DataServiceCollection<AssignmentBaseline>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property AssignmentBaselines in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<AssignmentBaseline> AssignmentBaselines {
            get {
                return this._AssignmentBaselines;
            }
            // The setter replaces the whole collection reference and accepts null, after which the
            // getter returns null. Code that enumerates this property after such an assignment
            // must check for null. Adding or removing items raises CollectionChanged on the
            // collection itself, not PropertyChanged on the project; only replacing the collection
            // raises the notification below. Handlers attached to the old collection stay attached
            // to that old instance, not to the new one.
            set {
                this._AssignmentBaselines = value;
                this.OnPropertyChanged("AssignmentBaselines");
            }
        }
        
        private global::System.Data.Services.Client.DataServiceCollection<Assignment> _Assignments = new global::System.Data.Services.Client.DataServiceCollection<Assignment>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property Assignments in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<Assignment> Assignments {
            get {
                return this._Assignments;
            }
            set {
                this._Assignments = value;
                this.OnPropertyChanged("Assignments");
            }
        }
        
        private global::System.Data.Services.Client.DataServiceCollection<Deliverable> _Deliverables = new global::System.Data.Services.Client.DataServiceCollection<Deliverable>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property Deliverables in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<Deliverable> Deliverables {
            get {
                return this._Deliverables;
            }
            set {
                this._Deliverables = value;
                this.OnPropertyChanged("Deliverables");
            }
        }
        
        /// <summary>
        /// Dependencies holds Deliverable items, the same element type as Deliverables, but it is a
        /// separate collection instance. Adding an item to one does not add it to the other.
        /// </summary>
        private global::System.Data.Services.Client.DataServiceCollection<Deliverable> _Dependencies = new global::System.Data.Services.Client.DataServiceCollection<Deliverable>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property Dependencies in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<Deliverable> Dependencies {
            get {
                return this._Dependencies;
            }
            set {
                this._Dependencies = value;
                this.OnPropertyChanged("Dependencies");
            }
        }
        
        private global::System.Data.Services.Client.DataServiceCollection<Issue> _Issues = new global::System.Data.Services.Client.DataServiceCollection<Issue>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property Issues in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<Issue> Issues {
            get {
                return this._Issues;
            }
            set {
                this._Issues = value;
                this.OnPropertyChanged("Issues");
            }
        }
        
        private global::System.Data.Services.Client.DataServiceCollection<Risk> _Risks = new global::System.Data.Services.Client.DataServiceCollection<Risk>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property Risks in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<Risk> Risks {
            get {
                return this._Risks;
            }
            set {
                this._Risks = value;
                this.OnPropertyChanged("Risks");
            }
        }
        
        /// <summary>
        /// StagesInfo holds ProjectWorkflowStageData items and follows the same rules as the other
        /// collections: it starts empty, is untracked, and is replaced as a whole by its setter.
        /// </summary>
        private global::System.Data.Services.Client.DataServiceCollection<ProjectWorkflowStageData> _StagesInfo = new global::System.Data.Services.Client.DataServiceCollection<ProjectWorkflowStageData>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property StagesInfo in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<ProjectWorkflowStageData> StagesInfo {
            get {
                return this._StagesInfo;
            }
            set {
                this._StagesInfo = value;
                this.OnPropertyChanged("StagesInfo");
            }
        }
        
        /// <summary>
        /// Here the name Task binds first to a type named Task declared in this namespace. The
        /// System.Threading.Tasks import is only consulted when no such type exists here. Removing
        /// or renaming that namespace type would silently make this a collection of
        /// System.Threading.Tasks.Task.
        /// </summary>
        private global::System.Data.Services.Client.DataServiceCollection<Task> _Tasks = new global::System.Data.Services.Client.DataServiceCollection<Task>(null, global::System.Data.Services.Client.TrackingMode.None);
        
        /// <summary>
        /// There are no comments for Property Tasks in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceCollection<Task> Tasks {
            get {
                return this._Tasks;
            }
            set {
                this._Tasks = value;
                this.OnPropertyChanged("Tasks");
            }
        }
        
        /// <summary>
        /// This event is raised when the value of the property is changed
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public event global::System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
        
        /// <summary>
        /// This method is called when a property is changed
        /// </summary>
        /// <param name="property">name of the property</param>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            // With no subscribers the event field is null and nothing is raised, which is why the
            // assignments in CreateProject reach no one. Handlers run synchronously on the thread
            // that called the setter, in the order they subscribed, before the setter returns. The
            // backing field has already changed by then, so an exception thrown by a handler
            // leaves the object holding the new value while the caller sees the setter fail. The
            // method is virtual: an override that does not call this base version stops every
            // notification from every property. When this Project sits in a DataServiceCollection
            // that has change tracking on, that collection listens to this event to mark the
            // entity as modified. Because no setter compares old and new values, assigning an
            // unchanged value can still mark it.
            if ((this.PropertyChanged != null)) {
                // A new PropertyChangedEventArgs is built on every call. The name is passed on as
                // given and is never checked against the real property names.
                this.PropertyChanged(this, new global::System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
    }


}
