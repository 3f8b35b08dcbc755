#pragma warning disable 1591

namespace Garvilix.Server.PSC.SvcReporting {
    /// <summary>
    /// There are no comments for ReportingData in the schema.
    /// </summary>
    public partial class ReportingData : global::System.Data.Services.Client.DataServiceContext {
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private abstract partial class GeneratedEdmModel {
            /// <summary>
            /// Opens the document with the edmx root at version 1.0 and a DataServices element
            /// declaring DataServiceVersion 1.0 and MaxDataServiceVersion 3.0. Then comes the first
            /// Schema, whose namespace ReportingData prefixes every type and association name used
            /// later, such as ReportingData.Project. Most of this part is the Project type, keyed
            /// by the single Guid ProjectId. In CSDL a Property without a Nullable attribute is
            /// nullable, so only eight here are declared non-nullable: ProjectId,
            /// ProjectCalculationsAreStale, ProjectCreatedDate, ProjectEarnedValueIsStale,
            /// ProjectEnterpriseFeatures, ProjectModifiedDate, ProjectOwnerId and ProjectType. The
            /// part stops inside KeyActivity4 at Type="Ed.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart0 = "<edmx:Edmx Version=\"1.0\" xmlns:edmx=\"http://schemas.microsoft.com/ado/2007/06/edmx\"><edmx:Da"+
                "taServices m:DataServiceVersion=\"1.0\" m:MaxDataServiceVersion=\"3.0\" xmlns:m=\"http://" +
                "schemas.microsoft.com/ado/2007/08/dataservices/metadata\"><Schema Namespace=\"Report" +
                "ingData\" xmlns=\"http://schemas.microsoft.com/ado/2007/05/edm\"><EntityType Name=\"P" +
                "roject\"><Key><PropertyRef Name=\"ProjectId\" /></Key><Property Name=\"ProjectId\" Type=" +
                "\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"EnterpriseProjectTypeDescription\" Type" +
                "=\"Edm.String\" /><Property Name=\"EnterpriseProjectTypeId\" Type=\"Edm.Guid\" /><Propert" +
                "y Name=\"EnterpriseProjectTypeIsDefault\" Type=\"Edm.Boolean\" /><Property Name=\"Enterpr" +
                "iseProjectTypeName\" Type=\"Edm.String\" /><Property Name=\"OptimizerCommitDate\" Type=" +
                "\"Edm.DateTime\" /><Property Name=\"OptimizerDecisionAliasLookupTableId\" Type=\"Edm.Gui" +
                "d\" /><Property Name=\"OptimizerDecisionAliasLookupTableValueId\" Type=\"Edm.Guid\" /><Pr" +
                "operty Name=\"OptimizerDecisionID\" Type=\"Edm.Byte\" /><Property Name=\"OptimizerDecision" +
                "Name\" Type=\"Edm.String\" /><Property Name=\"OptimizerSolutionName\" Type=\"Edm.String" +
                "\" /><Property Name=\"ParentProjectId\" Type=\"Edm.Guid\" /><Property Name=\"PlannerCommi" +
                "tDate\" Type=\"Edm.DateTime\" /><Property Name=\"PlannerDecisionAliasLookupTableId\" Type" +
                "=\"Edm.Guid\" /><Property Name=\"PlannerDecisionAliasLookupTableValueId\" Type=\"Edm.Guid" +
                "\" /><Property Name=\"PlannerDecisionID\" Type=\"Edm.Byte\" /><Property Name=\"PlannerDeci" +
                "sionName\" Type=\"Edm.String\" /><Property Name=\"PlannerEndDate\" Type=\"Edm.DateTime\"" +
                " /><Property Name=\"PlannerSolutionName\" Type=\"Edm.String\" /><Property Name=\"PlannerS" +
                "tartDate\" Type=\"Edm.DateTime\" /><Property Name=\"ProjectActualCost\" Type=\"Edm.Decima" +
                "l\" /><Property Name=\"ProjectActualDuration\" Type=\"Edm.Decimal\" /><Property Name=\"Pr" +
                "ojectActualFinishDate\" Type=\"Edm.DateTime\" /><Property Name=\"ProjectActualOvertimeCo" +
                "st\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectActualOvertimeWork\" Type=\"Edm.Decima" +
                "l\" /><Property Name=\"ProjectActualRegularCost\" Type=\"Edm.Decimal\" /><Property Name=" +
                "\"ProjectActualRegularWork\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectActualStartDa" +
                "te\" Type=\"Edm.DateTime\" /><Property Name=\"ProjectActualWork\" Type=\"Edm.Decimal\" /><" +
                "Property Name=\"ProjectACWP\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectAuthorName\" " +
                "Type=\"Edm.String\" /><Property Name=\"ProjectBCWP\" Type=\"Edm.Decimal\" /><Property Name" +
                "=\"ProjectBCWS\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectBudgetCost\" Type=\"Edm.De" +
                "cimal\" /><Property Name=\"ProjectBudgetWork\" Type=\"Edm.Decimal\" /><Property Name=\"Pro" +
                "jectCalculationsAreStale\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"Projec" +
                "tCalendarDuration\" Type=\"Edm.Int32\" /><Property Name=\"ProjectCategoryName\" Type=\"Edm" +
                ".String\" /><Property Name=\"ProjectCompanyName\" Type=\"Edm.String\" /><Property Name=\"P" +
                "rojectCost\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectCostVariance\" Type=\"Edm.Decim" +
                "al\" /><Property Name=\"ProjectCPI\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectCreated" +
                "Date\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"ProjectCurrency\" Type=\"" +
                "Edm.String\" /><Property Name=\"ProjectCV\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectC" +
                "VP\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectDescription\" Type=\"Edm.String\" /><Pr" +
                "operty Name=\"ProjectDuration\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectDurationVar" +
                "iance\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectEAC\" Type=\"Edm.Decimal\" /><Propert" +
                "y Name=\"ProjectEarlyFinish\" Type=\"Edm.DateTime\" /><Property Name=\"ProjectEarlyStart\" " +
                "Type=\"Edm.DateTime\" /><Property Name=\"ProjectEarnedValueIsStale\" Type=\"Edm.Boolean\" No" +
                "llable=\"false\" /><Property Name=\"ProjectEnterpriseFeatures\" Type=\"Edm.Boolean\" Nullabl" +
                "e=\"false\" /><Property Name=\"ProjectFinishDate\" Type=\"Edm.DateTime\" /><Property Name=\"" +
                "ProjectFinishVariance\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectFixedCost\" Type=\"E" +
                "dm.Decimal\" /><Property Name=\"ProjectKeywords\" Type=\"Edm.String\" /><Property Name=\"Pr" +
                "ojectLateFinish\" Type=\"Edm.DateTime\" /><Property Name=\"ProjectLateStart\" Type=\"Edm.Da" +
                "teTime\" /><Property Name=\"ProjectManagerName\" Type=\"Edm.String\" /><Property Name=\"Pro" +
                "jectModifiedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"ProjectName\"" +
                " Type=\"Edm.String\" /><Property Name=\"ProjectOvertimeCost\" Type=\"Edm.Decimal\" /><Proper" +
                "ty Name=\"ProjectOvertimeWork\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectOwnerId\" Ty" +
                "pe=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"ProjectOwnerName\" Type=\"Edm.String\" " +
                "/><Property Name=\"ProjectPercentCompleted\" Type=\"Edm.Int16\" /><Property Name=\"ProjectP" +
                "ercentWorkCompleted\" Type=\"Edm.Int16\" /><Property Name=\"ProjectRegularCost\" Type=\"Edm." +
                "Decimal\" /><Property Name=\"ProjectRegularWork\" Type=\"Edm.Decimal\" /><Property Name=\"Pr" +
                "ojectRemainingCost\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectRemainingDuration\" Type" +
                "=\"Edm.Decimal\" /><Property Name=\"ProjectRemainingOvertimeCost\" Type=\"Edm.Decimal\" /><P" +
                "roperty Name=\"ProjectRemainingOvertimeWork\" Type=\"Edm.Decimal\" /><Property Name=\"Projec" +
                "tRemainingRegularCost\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectRemainingRegularWork\"" +
                " Type=\"Edm.Decimal\" /><Property Name=\"ProjectRemainingWork\" Type=\"Edm.Decimal\" /><Prop" +
                "erty Name=\"ProjectResourcePlanWork\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectSPI\" T" +
                "ype=\"Edm.Decimal\" /><Property Name=\"ProjectStartDate\" Type=\"Edm.DateTime\" /><Property " +
                "Name=\"ProjectStartVariance\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectStatusDate\" T" +
                "ype=\"Edm.DateTime\" /><Property Name=\"ProjectSubject\" Type=\"Edm.String\" /><Property Nam" +
                "e=\"ProjectSV\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectSVP\" Type=\"Edm.Decimal\" /><" +
                "Property Name=\"ProjectTCPI\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectTitle\" Type=" +
                "\"Edm.String\" /><Property Name=\"ProjectType\" Type=\"Edm.Int32\" Nullable=\"false\" /><Pro" +
                "perty Name=\"ProjectVAC\" Type=\"Edm.Decimal\" /><Property Name=\"ProjectWork\" Type=\"Edm.D" +
                "ecimal\" /><Property Name=\"ProjectWorkspaceInternalUrl\" Type=\"Edm.String\" /><Property N" +
                "ame=\"ProjectWorkVariance\" Type=\"Edm.Decimal\" /><Property Name=\"ResourcePlanUtilization" +
                "Date\" Type=\"Edm.DateTime\" /><Property Name=\"ResourcePlanUtilizationType\" Type=\"Edm.In" +
                "t16\" /><Property Name=\"State\" Type=\"Edm.String\" /><Property Name=\"PortfolioType\" Ty" +
                "pe=\"Edm.String\" /><Property Name=\"MaintenanceContractCustomer\" Type=\"Edm.Boolean\" /><" +
                "Property Name=\"ProjectDepartments\" Type=\"Edm.String\" /><Property Name=\"SampleBusinessN" +
                "eed\" Type=\"Edm.String\" /><Property Name=\"SamplePrimaryObjectives\" Type=\"Edm.String\" /" +
                "><Property Name=\"SampleAreasImpacted\" Type=\"Edm.String\" /><Property Name=\"SampleProposa" +
                "lCost\" Type=\"Edm.Decimal\" /><Property Name=\"SampleComplianceProposal\" Type=\"Edm.Boole" +
                "an\" /><Property Name=\"SampleAssumptions\" Type=\"Edm.String\" /><Property Name=\"SampleGo" +
                "als\" Type=\"Edm.String\" /><Property Name=\"SamplePostImplementationReviewDate\" Type=\"Edm" +
                ".DateTime\" /><Property Name=\"SamplePostImplementationReviewNotes\" Type=\"Edm.String\" /><" +
                "Property Name=\"SampleProposedStartDate\" Type=\"Edm.DateTime\" /><Property Name=\"SamplePro" +
                "posedFinishDate\" Type=\"Edm.DateTime\" /><Property Name=\"SampleApprovedStartDate\" Type=\"" +
                "Edm.DateTime\" /><Property Name=\"SampleApprovedFinishDate\" Type=\"Edm.DateTime\" /><Prope" +
                "rty Name=\"InternalCost\" Type=\"Edm.Decimal\" /><Property Name=\"ExecutiveSummary\" Type=" +
                "\"Edm.String\" /><Property Name=\"Area\" Type=\"Edm.String\" /><Property Name=\"Program\" T" +
                "ype=\"Edm.String\" /><Property Name=\"NPV\" Type=\"Edm.Decimal\" /><Property Name=\"OtherNot" +
                "es\" Type=\"Edm.String\" /><Property Name=\"KeyActivity1\" Type=\"Edm.String\" /><Property N" +
                "ame=\"KeyActivity2\" Type=\"Edm.String\" /><Property Name=\"KeyActivity3\" Type=\"Edm.String" +
                "\" /><Property Name=\"KeyActivity4\" Type=\"Ed";
            /// <summary>
            /// Begins with m.String, which completes the cut Type="Ed of ModelPart0 into
            /// Type="Edm.String". It then finishes Project with its remaining string properties and
            /// eight navigation properties. Each navigation property names an association by
            /// Relationship and its own end by FromRole, and those role names must equal the End
            /// roles of the associations declared from ModelPart10 on. ProjectBaseline follows,
            /// keyed by ProjectId plus BaselineNumber, and then AssignmentBaseline, keyed by
            /// ProjectId, AssignmentId and BaselineNumber, with every cost and work figure a
            /// non-nullable Decimal. AssignmentBaselineTimephasedData starts with a four-part key,
            /// and the part ends inside a Relationship value.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart1 = "m.String\" /><Property Name=\"KeyActivity5\" Type=\"Edm.String\" /><Property Name=\"KeyAccomplish" +
                "ment1\" Type=\"Edm.String\" /><Property Name=\"KeyAccomplishment2\" Type=\"Edm.String\" /><" +
                "Property Name=\"KeyAccomplishment3\" Type=\"Edm.String\" /><Property Name=\"KeyAccomplishme" +
                "nt4\" Type=\"Edm.String\" /><Property Name=\"KeyAccomplishment5\" Type=\"Edm.String\" /><Prop" +
                "erty Name=\"KPIName\" Type=\"Edm.String\" /><Property Name=\"OverallStatus\" Type=\"Edm.Strin" +
                "g\" /><Property Name=\"Scope\" Type=\"Edm.String\" /><Property Name=\"Resources\" Type=\"Edm.S" +
                "tring\" /><Property Name=\"PSStatus\" Type=\"Edm.String\" /><Property Name=\"PSCategory\" Ty" +
                "pe=\"Edm.String\" /><Property Name=\"ImportantTopics\" Type=\"Edm.String\" /><Property Name=" +
                "\"BusinessPM\" Type=\"Edm.String\" /><Property Name=\"Justification\" Type=\"Edm.String\" /><" +
                "Property Name=\"ScheduleVariance\" Type=\"Edm.String\" /><Property Name=\"PSCOstVariance\" " +
                "Type=\"Edm.String\" /><NavigationProperty Name=\"AssignmentBaselines\" Relationship=\"Report" +
                "ingData.Project_AssignmentBaselines_AssignmentBaseline_Project\" ToRole=\"AssignmentBaseli" +
                "ne_Project\" FromRole=\"Project_AssignmentBaselines\" /><NavigationProperty Name=\"Assignme" +
                "nts\" Relationship=\"ReportingData.Project_Assignments_Assignment_Project\" ToRole=\"Assign" +
                "ment_Project\" FromRole=\"Project_Assignments\" /><NavigationProperty Name=\"Deliverables\"" +
                " Relationship=\"ReportingData.Project_Deliverables_Deliverable_Project\" ToRole=\"Delivera" +
                "ble_Project\" FromRole=\"Project_Deliverables\" /><NavigationProperty Name=\"Dependencies\"" +
                " Relationship=\"ReportingData.Project_Dependencies_Deliverable_DependentProjects\" ToRole=" +
                "\"Deliverable_DependentProjects\" FromRole=\"Project_Dependencies\" /><NavigationProperty " +
                "Name=\"Issues\" Relationship=\"ReportingData.Project_Issues_Issue_Project\" ToRole=\"Issue_P" +
                "roject\" FromRole=\"Project_Issues\" /><NavigationProperty Name=\"Risks\" Relationship=\"Rep" +
                "ortingData.Project_Risks_Risk_Project\" ToRole=\"Risk_Project\" FromRole=\"Project_Risks\" /" +
                "><NavigationProperty Name=\"StagesInfo\" Relationship=\"ReportingData.Project_StagesInfo_Pr" +
                "ojectWorkflowStageData_Project\" ToRole=\"ProjectWorkflowStageData_Project\" FromRole=\"Pro" +
                "ject_StagesInfo\" /><NavigationProperty Name=\"Tasks\" Relationship=\"ReportingData.Project" +
                "_Tasks_Task_Project\" ToRole=\"Task_Project\" FromRole=\"Project_Tasks\" /></EntityType><Enti" +
                "tyType Name=\"ProjectBaseline\"><Key><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"B" +
                "aselineNumber\" /></Key><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><P" +
                "roperty Name=\"BaselineNumber\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"Proj" +
                "ectBaselineBudgetCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ProjectBas" +
                "elineBudgetWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ProjectBaselineC" +
                "ost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ProjectBaselineDeliverableFi" +
                "nishDate\" Type=\"Edm.DateTime\" /><Property Name=\"ProjectBaselineDeliverableStartDate\" Ty" +
                "pe=\"Edm.DateTime\" /><Property Name=\"ProjectBaselineDuration\" Type=\"Edm.Decimal\" Nullab" +
                "le=\"false\" /><Property Name=\"ProjectBaselineDurationString\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"ProjectBaselineFinishDate\" Type=\"Edm.DateTime\" /><Property Name=\"ProjectBaseli" +
                "neFinishDateString\" Type=\"Edm.String\" /><Property Name=\"ProjectBaselineFixedCost\" Type" +
                "=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ProjectBaselineStartDate\" Type=\"Edm.D" +
                "ateTime\" /><Property Name=\"ProjectBaselineStartDateString\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"ProjectBaselineWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"Pr" +
                "ojectName\" Type=\"Edm.String\" /><Property Name=\"TaskId\" Type=\"Edm.Guid\" Nullable=\"fals" +
                "e\" /><NavigationProperty Name=\"Project\" Relationship=\"ReportingData.ProjectBaseline_Proj" +
                "ect\" ToRole=\"Project\" FromRole=\"ProjectBaseline\" /></EntityType><EntityType Name=\"Assi" +
                "gnmentBaseline\"><Key><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"AssignmentId\" />" +
                "<PropertyRef Name=\"BaselineNumber\" /></Key><Property Name=\"ProjectId\" Type=\"Edm.Guid\" N" +
                "ullable=\"false\" /><Property Name=\"AssignmentId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Pr" +
                "operty Name=\"BaselineNumber\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"Assig" +
                "nmentBaselineBudgetCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"Assignme" +
                "ntBaselineBudgetMaterialWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"As" +
                "signmentBaselineBudgetWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"Assi" +
                "gnmentBaselineCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentBas" +
                "elineFinishDate\" Type=\"Edm.DateTime\" /><Property Name=\"AssignmentBaselineMaterialWork\" " +
                "Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentBaselineStartDate\" Type" +
                "=\"Edm.DateTime\" /><Property Name=\"AssignmentBaselineWork\" Type=\"Edm.Decimal\" Nullable=" +
                "\"false\" /><Property Name=\"AssignmentType\" Type=\"Edm.Int32\" Nullable=\"false\" /><Proper" +
                "ty Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"TaskId\" Type=\"Edm.Guid\" Nul" +
                "lable=\"false\" /><Property Name=\"TaskName\" Type=\"Edm.String\" /><NavigationProperty Name" +
                "=\"Assignment\" Relationship=\"ReportingData.AssignmentBaseline_Assignment_Assignment_Baseli" +
                "ne\" ToRole=\"Assignment_Baseline\" FromRole=\"AssignmentBaseline_Assignment\" /><Navigation" +
                "Property Name=\"AssignmentBaselineTimephasedDataSet\" Relationship=\"ReportingData.Assignme" +
                "ntBaseline_AssignmentBaselineTimephasedDataSet_AssignmentBaselineTimephasedData_Baseline\" " +
                "ToRole=\"AssignmentBaselineTimephasedData_Baseline\" FromRole=\"AssignmentBaseline_Assignmen" +
                "tBaselineTimephasedDataSet\" /><NavigationProperty Name=\"Project\" Relationship=\"Reportin" +
                "gData.Project_AssignmentBaselines_AssignmentBaseline_Project\" ToRole=\"Project_AssignmentB" +
                "aselines\" FromRole=\"AssignmentBaseline_Project\" /><NavigationProperty Name=\"Task\" Relati" +
                "onship=\"ReportingData.AssignmentBaseline_Task_Task_AssignmentsBaselines\" ToRole=\"Task_Ass" +
                "ignmentsBaselines\" FromRole=\"AssignmentBaseline_Task\" /></EntityType><EntityType Name=\"A" +
                "ssignmentBaselineTimephasedData\"><Key><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"" +
                "AssignmentId\" /><PropertyRef Name=\"TimeByDay\" /><PropertyRef Name=\"BaselineNumber\" /></K" +
                "ey><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"Assign" +
                "mentId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TimeByDay\" Type=\"Edm.DateTim" +
                "e\" Nullable=\"false\" /><Property Name=\"BaselineNumber\" Type=\"Edm.Int32\" Nullable=\"false" +
                "\" /><Property Name=\"AssignmentBaselineBudgetCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /" +
                "><Property Name=\"AssignmentBaselineBudgetMaterialWork\" Type=\"Edm.Decimal\" Nullable=\"false" +
                "\" /><Property Name=\"AssignmentBaselineBudgetWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /" +
                "><Property Name=\"AssignmentBaselineCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property" +
                " Name=\"AssignmentBaselineMaterialWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property N" +
                "ame=\"AssignmentBaselineWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"Pro" +
                "jectName\" Type=\"Edm.String\" /><Property Name=\"ResourceId\" Type=\"Edm.Guid\" Nullable=\"fa" +
                "lse\" /><Property Name=\"TaskId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"Task" +
                "Name\" Type=\"Edm.String\" /><NavigationProperty Name=\"Assignment\" Relationship=\"Reporting" +
                "Data.AssignmentBaselineTimephasedData_Assignment\" ToRole=\"Assignment\" FromRole=\"Assignmen" +
                "tBaselineTimephasedData\" /><NavigationProperty Name=\"Baseline\" Relationship=\"ReportingDa" +
                "ta.AssignmentBaseline_AssignmentBaselineTimephasedDataSet_AssignmentBaselineTimephasedData_" +
                "Baseline\" ToRole=\"AssignmentBaseline_AssignmentBaselineTimephasedDataSet\" FromRole=\"Assig" +
                "nmentBaselineTimephasedData_Baseline\" /><NavigationProperty Name=\"Project\" Relationship=" +
                "\"ReportingData.As";
            /// <summary>
            /// Completes AssignmentBaselineTimephasedData, whose key of ProjectId, AssignmentId,
            /// TimeByDay and BaselineNumber means two rows differing only in BaselineNumber are
            /// distinct entities. AssignmentTimephasedData drops BaselineNumber from that key,
            /// giving one entity per assignment and day. Deliverable and Issue are each keyed by
            /// ProjectId plus their own Guid, so identifying an issue in this model needs both
            /// values. IssueTaskAssociation has four key properties, including the Int32
            /// RelationshipType, so the same issue and task can be linked more than once under
            /// different relationship types. The part ends in the middle of the Task navigation
            /// property's Relationship value.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart2 = "signmentBaselineTimephasedData_Project\" ToRole=\"Project\" FromRole=\"AssignmentBaselineTimephased" +
                "Data\" /><NavigationProperty Name=\"Tasks\" Relationship=\"ReportingData.AssignmentBaselineT" +
                "imephasedData_Tasks_Task_AssignmentsBaselineTimephasedData\" ToRole=\"Task_AssignmentsBasel" +
                "ineTimephasedData\" FromRole=\"AssignmentBaselineTimephasedData_Tasks\" /></EntityType><Enti" +
                "tyType Name=\"AssignmentTimephasedData\"><Key><PropertyRef Name=\"ProjectId\" /><PropertyRef" +
                " Name=\"AssignmentId\" /><PropertyRef Name=\"TimeByDay\" /></Key><Property Name=\"ProjectId\"" +
                " Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AssignmentId\" Type=\"Edm.Guid\" Nulla" +
                "ble=\"false\" /><Property Name=\"TimeByDay\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Prope" +
                "rty Name=\"AssignmentActualCost\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentActualOve" +
                "rtimeCost\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentActualOvertimeWork\" Type=\"Edm." +
                "Decimal\" /><Property Name=\"AssignmentActualRegularCost\" Type=\"Edm.Decimal\" Nullable=\"fa" +
                "lse\" /><Property Name=\"AssignmentActualRegularWork\" Type=\"Edm.Decimal\" Nullable=\"false" +
                "\" /><Property Name=\"AssignmentActualWork\" Type=\"Edm.Decimal\" /><Property Name=\"Assignme" +
                "ntBudgetCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentBudgetMat" +
                "erialWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentBudgetWork\"" +
                " Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentCombinedWork\" Type=\"E" +
                "dm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentCost\" Type=\"Edm.Decimal\" /><P" +
                "roperty Name=\"AssignmentMaterialActualWork\" Type=\"Edm.Decimal\" /><Property Name=\"Assign" +
                "mentMaterialWork\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentOvertimeCost\" Type=\"Ed" +
                "m.Decimal\" /><Property Name=\"AssignmentOvertimeWork\" Type=\"Edm.Decimal\" /><Property Nam" +
                "e=\"AssignmentRegularCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"Assign" +
                "mentRegularWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemain" +
                "ingCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemainingOverti" +
                "meCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemainingOvertim" +
                "eWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemainingRegular" +
                "Cost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemainingRegularWo" +
                "rk\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemainingWork\" Type" +
                "=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentResourcePlanWork\" Type=\"Edm" +
                ".Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentWork\" Type=\"Edm.Decimal\" /><Pro" +
                "perty Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"ResourceId\" Type=\"Edm.Gui" +
                "d\" Nullable=\"false\" /><Property Name=\"TaskId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Prop" +
                "erty Name=\"TaskIsActive\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"TaskNam" +
                "e\" Type=\"Edm.String\" /><NavigationProperty Name=\"Assignment\" Relationship=\"ReportingDat" +
                "a.AssignmentTimephasedData_Assignment_Assignment_TimephasedData\" ToRole=\"Assignment_Timep" +
                "hasedData\" FromRole=\"AssignmentTimephasedData_Assignment\" /><NavigationProperty Name=\"Pr" +
                "oject\" Relationship=\"ReportingData.AssignmentTimephasedData_Project\" ToRole=\"Project\" F" +
                "romRole=\"AssignmentTimephasedData\" /><NavigationProperty Name=\"Task\" Relationship=\"Repo" +
                "rtingData.AssignmentTimephasedData_Task\" ToRole=\"Task\" FromRole=\"AssignmentTimephasedData" +
                "\" /></EntityType><EntityType Name=\"Deliverable\"><Key><PropertyRef Name=\"ProjectId\" /><Pr" +
                "opertyRef Name=\"DeliverableId\" /></Key><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullab" +
                "le=\"false\" /><Property Name=\"DeliverableId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Proper" +
                "ty Name=\"CreateByResource\" Type=\"Edm.String\" /><Property Name=\"CreatedDate\" Type=\"Edm." +
                "DateTime\" /><Property Name=\"Description\" Type=\"Edm.String\" /><Property Name=\"FinishDat" +
                "e\" Type=\"Edm.DateTime\" /><Property Name=\"IsFolder\" Type=\"Edm.Boolean\" Nullable=\"false" +
                "\" /><Property Name=\"ItemRelativeUrlPath\" Type=\"Edm.String\" /><Property Name=\"ModifiedB" +
                "yResource\" Type=\"Edm.String\" /><Property Name=\"ModifiedDate\" Type=\"Edm.DateTime\" /><P" +
                "roperty Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"StartDate\" Type=\"Edm.Da" +
                "teTime\" /><Property Name=\"Title\" Type=\"Edm.String\" /><NavigationProperty Name=\"Depende" +
                "ntProjects\" Relationship=\"ReportingData.Project_Dependencies_Deliverable_DependentProject" +
                "s\" ToRole=\"Project_Dependencies\" FromRole=\"Deliverable_DependentProjects\" /><Navigation" +
                "Property Name=\"DependentTasks\" Relationship=\"ReportingData.Deliverable_DependentTasks\" T" +
                "oRole=\"DependentTasks\" FromRole=\"Deliverable\" /><NavigationProperty Name=\"ParentProject" +
                "s\" Relationship=\"ReportingData.Deliverable_ParentProjects\" ToRole=\"ParentProjects\" FromR" +
                "ole=\"Deliverable\" /><NavigationProperty Name=\"ParentTasks\" Relationship=\"ReportingData.D" +
                "eliverable_ParentTasks\" ToRole=\"ParentTasks\" FromRole=\"Deliverable\" /><NavigationPropert" +
                "y Name=\"Project\" Relationship=\"ReportingData.Project_Deliverables_Deliverable_Project\" T" +
                "oRole=\"Project_Deliverables\" FromRole=\"Deliverable_Project\" /></EntityType><EntityType N" +
                "ame=\"Issue\"><Key><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"IssueId\" /></Key><Pr" +
                "operty Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"IssueId\" Ty" +
                "pe=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AssignedToResource\" Type=\"Edm.String" +
                "\" /><Property Name=\"Category\" Type=\"Edm.String\" /><Property Name=\"CreateByResource\" T" +
                "ype=\"Edm.String\" /><Property Name=\"CreatedDate\" Type=\"Edm.DateTime\" /><Property Name=\"" +
                "Discussion\" Type=\"Edm.String\" /><Property Name=\"DueDate\" Type=\"Edm.DateTime\" /><Proper" +
                "ty Name=\"IsFolder\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"ItemRelativeU" +
                "rlPath\" Type=\"Edm.String\" /><Property Name=\"ModifiedByResource\" Type=\"Edm.String\" /><P" +
                "roperty Name=\"ModifiedDate\" Type=\"Edm.DateTime\" /><Property Name=\"NumberOfAttachments\"" +
                " Type=\"Edm.Int32\" /><Property Name=\"Owner\" Type=\"Edm.String\" /><Property Name=\"Priorit" +
                "y\" Type=\"Edm.String\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name" +
                "=\"Resolution\" Type=\"Edm.String\" /><Property Name=\"Status\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"Title\" Type=\"Edm.String\" /><NavigationProperty Name=\"Project\" Relationship=\"R" +
                "eportingData.Project_Issues_Issue_Project\" ToRole=\"Project_Issues\" FromRole=\"Issue_Proje" +
                "ct\" /><NavigationProperty Name=\"RelatedRisks\" Relationship=\"ReportingData.Issue_Related" +
                "Risks_Risk_RelatedIssues\" ToRole=\"Risk_RelatedIssues\" FromRole=\"Issue_RelatedRisks\" /><" +
                "NavigationProperty Name=\"Tasks\" Relationship=\"ReportingData.Issue_Tasks_Task_Issues\" ToR" +
                "ole=\"Task_Issues\" FromRole=\"Issue_Tasks\" /><NavigationProperty Name=\"SubIssues\" Relation" +
                "ship=\"ReportingData.Issue_SubIssues\" ToRole=\"SubIssues\" FromRole=\"Issue\" /></EntityType>" +
                "<EntityType Name=\"IssueTaskAssociation\"><Key><PropertyRef Name=\"ProjectId\" /><PropertyRe" +
                "f Name=\"IssueId\" /><PropertyRef Name=\"TaskId\" /><PropertyRef Name=\"RelationshipType\" /><" +
                "/Key><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"IssueI" +
                "d\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TaskId\" Type=\"Edm.Guid\" Nullable" +
                "=\"false\" /><Property Name=\"RelationshipType\" Type=\"Edm.Int32\" Nullable=\"false\" /><Prop" +
                "erty Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"RelatedProjectId\" Type=\"Edm" +
                ".Guid\" Nullable=\"false\" /><Property Name=\"RelatedProjectName\" Type=\"Edm.String\" /><Prop" +
                "erty Name=\"TaskName\" Type=\"Edm.String\" /><Property Name=\"Title\" Type=\"Edm.String\" /><N" +
                "avigationProperty Name=\"Issue\" Relationship=\"ReportingData.IssueTaskAssociation_Issue\" T" +
                "oRole=\"Issue\" FromRole=\"IssueTaskAssociation\" /><NavigationProperty Name=\"Task\" Relation" +
                "ship=\"Repor";
            /// <summary>
            /// Finishes IssueTaskAssociation, then declares RiskTaskAssociation with the same
            /// four-part key shape and navigation properties to Risk, Task, Project and
            /// RelatedProject. ProjectWorkflowStageData is keyed by ProjectId and StageId.
            /// ResourceTimephasedData is keyed by ResourceId and TimeByDay, giving at most one
            /// capacity row per resource per day. Risk declares Cost, CostExposure, Exposure,
            /// Impact and Probability as Edm.Double, which maps to double rather than the decimal
            /// used for most costs elsewhere, so C# arithmetic mixing them with Decimal fields
            /// needs an explicit cast. TaskBaseline follows, and TaskBaselineTimephasedData begins,
            /// cut inside the PropertyRef for TaskId.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart3 = "tingData.IssueTaskAssociation_Task\" ToRole=\"Task\" FromRole=\"IssueTaskAssociation\" /><Navigatio" +
                "nProperty Name=\"Project\" Relationship=\"ReportingData.IssueTaskAssociation_Project\" ToRol" +
                "e=\"Project\" FromRole=\"IssueTaskAssociation\" /><NavigationProperty Name=\"RelatedProject\"" +
                " Relationship=\"ReportingData.IssueTaskAssociation_RelatedProject\" ToRole=\"RelatedProject\"" +
                " FromRole=\"IssueTaskAssociation\" /></EntityType><EntityType Name=\"RiskTaskAssociation\"><" +
                "Key><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"RiskId\" /><PropertyRef Name=\"TaskI" +
                "d\" /><PropertyRef Name=\"RelationshipType\" /></Key><Property Name=\"ProjectId\" Type=\"Edm.G" +
                "uid\" Nullable=\"false\" /><Property Name=\"RiskId\" Type=\"Edm.Guid\" Nullable=\"false\" /><P" +
                "roperty Name=\"TaskId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"RelationshipTy" +
                "pe\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" " +
                "/><Property Name=\"RelatedProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"" +
                "RelatedProjectName\" Type=\"Edm.String\" /><Property Name=\"TaskName\" Type=\"Edm.String\" /><" +
                "Property Name=\"Title\" Type=\"Edm.String\" /><NavigationProperty Name=\"Risk\" Relationship=" +
                "\"ReportingData.RiskTaskAssociation_Risk\" ToRole=\"Risk\" FromRole=\"RiskTaskAssociation\" /" +
                "><NavigationProperty Name=\"Task\" Relationship=\"ReportingData.RiskTaskAssociation_Task\" To" +
                "Role=\"Task\" FromRole=\"RiskTaskAssociation\" /><NavigationProperty Name=\"Project\" Relation" +
                "ship=\"ReportingData.RiskTaskAssociation_Project\" ToRole=\"Project\" FromRole=\"RiskTaskAsso" +
                "ciation\" /><NavigationProperty Name=\"RelatedProject\" Relationship=\"ReportingData.RiskTas" +
                "kAssociation_RelatedProject\" ToRole=\"RelatedProject\" FromRole=\"RiskTaskAssociation\" /></E" +
                "ntityType><EntityType Name=\"ProjectWorkflowStageData\"><Key><PropertyRef Name=\"ProjectId\" />" +
                "<PropertyRef Name=\"StageId\" /></Key><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=" +
                "\"false\" /><Property Name=\"StageId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"" +
                "LastModifiedDate\" Type=\"Edm.DateTime\" /><Property Name=\"LCID\" Type=\"Edm.Int32\" Nullable" +
                "=\"false\" /><Property Name=\"PhaseDescription\" Type=\"Edm.String\" /><Property Name=\"PhaseN" +
                "ame\" Type=\"Edm.String\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /><Property Nam" +
                "e=\"StageCompletionDate\" Type=\"Edm.DateTime\" /><Property Name=\"StageDescription\" Type=\"E" +
                "dm.String\" /><Property Name=\"StageEntryDate\" Type=\"Edm.DateTime\" /><Property Name=\"Stage" +
                "Information\" Type=\"Edm.String\" /><Property Name=\"StageName\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"StageOrder\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"StageStateDesc" +
                "ription\" Type=\"Edm.String\" /><Property Name=\"StageStatus\" Type=\"Edm.Int32\" Nullable=\"fal" +
                "se\" /><NavigationProperty Name=\"Project\" Relationship=\"ReportingData.Project_StagesInfo_P" +
                "rojectWorkflowStageData_Project\" ToRole=\"Project_StagesInfo\" FromRole=\"ProjectWorkflowStag" +
                "eData_Project\" /></EntityType><EntityType Name=\"ResourceTimephasedData\"><Key><PropertyRef " +
                "Name=\"ResourceId\" /><PropertyRef Name=\"TimeByDay\" /></Key><Property Name=\"ResourceId\" Typ" +
                "e=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TimeByDay\" Type=\"Edm.DateTime\" Nullable=" +
                "\"false\" /><Property Name=\"BaseCapacity\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property" +
                " Name=\"Capacity\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ResourceName\" Typ" +
                "e=\"Edm.String\" /><NavigationProperty Name=\"Resource\" Relationship=\"ReportingData.Resource" +
                "TimephasedData_Resource_Resource_TimephasedInfoDataSet\" ToRole=\"Resource_TimephasedInfoDataS" +
                "et\" FromRole=\"ResourceTimephasedData_Resource\" /></EntityType><EntityType Name=\"Risk\"><Ke" +
                "y><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"RiskId\" /></Key><Property Name=\"Proje" +
                "ctId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"RiskId\" Type=\"Edm.Guid\" Nullab" +
                "le=\"false\" /><Property Name=\"AssignedToResource\" Type=\"Edm.String\" /><Property Name=\"Ca" +
                "tegory\" Type=\"Edm.String\" /><Property Name=\"ContingencyPlan\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"Cost\" Type=\"Edm.Double\" /><Property Name=\"CostExposure\" Type=\"Edm.Double\" /><P" +
                "roperty Name=\"CreateByResource\" Type=\"Edm.String\" /><Property Name=\"CreatedDate\" Type=\"E" +
                "dm.DateTime\" /><Property Name=\"Description\" Type=\"Edm.String\" /><Property Name=\"DueDate\"" +
                " Type=\"Edm.DateTime\" /><Property Name=\"Exposure\" Type=\"Edm.Double\" /><Property Name=\"Imp" +
                "act\" Type=\"Edm.Double\" /><Property Name=\"IsFolder\" Type=\"Edm.Boolean\" Nullable=\"false\" " +
                "/><Property Name=\"ItemRelativeUrlPath\" Type=\"Edm.String\" /><Property Name=\"MitigationP" +
                "lan\" Type=\"Edm.String\" /><Property Name=\"ModifiedByResource\" Type=\"Edm.String\" /><Prope" +
                "rty Name=\"ModifiedDate\" Type=\"Edm.DateTime\" /><Property Name=\"NumberOfAttachments\" Type" +
                "=\"Edm.Int32\" /><Property Name=\"Owner\" Type=\"Edm.String\" /><Property Name=\"Probability\"" +
                " Type=\"Edm.Double\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"" +
                "Status\" Type=\"Edm.String\" /><Property Name=\"Title\" Type=\"Edm.String\" /><Property Name=" +
                "\"TriggerDescription\" Type=\"Edm.String\" /><Property Name=\"TriggerTask\" Type=\"Edm.String" +
                "\" /><NavigationProperty Name=\"Project\" Relationship=\"ReportingData.Project_Risks_Risk_Pro" +
                "ject\" ToRole=\"Project_Risks\" FromRole=\"Risk_Project\" /><NavigationProperty Name=\"Relate" +
                "dIssues\" Relationship=\"ReportingData.Issue_RelatedRisks_Risk_RelatedIssues\" ToRole=\"Issue" +
                "_RelatedRisks\" FromRole=\"Risk_RelatedIssues\" /><NavigationProperty Name=\"SubRisks\" Relati" +
                "onship=\"ReportingData.Risk_SubRisks\" ToRole=\"SubRisks\" FromRole=\"Risk\" /><NavigationPro" +
                "perty Name=\"Tasks\" Relationship=\"ReportingData.Risk_Tasks_Task_Risks\" ToRole=\"Task_Risks" +
                "\" FromRole=\"Risk_Tasks\" /></EntityType><EntityType Name=\"TaskBaseline\"><Key><PropertyRef" +
                " Name=\"ProjectId\" /><PropertyRef Name=\"TaskId\" /><PropertyRef Name=\"BaselineNumber\" /></" +
                "Key><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TaskI" +
                "d\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"BaselineNumber\" Type=\"Edm.Int32\" " +
                "Nullable=\"false\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"Task" +
                "BaselineBudgetCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskBaselineBud" +
                "getWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskBaselineCost\" Type=\"" +
                "Edm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskBaselineDeliverableFinishDate\" Type=\"" +
                "Edm.DateTime\" /><Property Name=\"TaskBaselineDeliverableStartDate\" Type=\"Edm.DateTime\" /><" +
                "Property Name=\"TaskBaselineDuration\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name" +
                "=\"TaskBaselineDurationString\" Type=\"Edm.String\" /><Property Name=\"TaskBaselineFinishDate" +
                "\" Type=\"Edm.DateTime\" /><Property Name=\"TaskBaselineFinishDateString\" Type=\"Edm.String\"" +
                " /><Property Name=\"TaskBaselineFixedCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Propert" +
                "y Name=\"TaskBaselineStartDate\" Type=\"Edm.DateTime\" /><Property Name=\"TaskBaselineStartDa" +
                "teString\" Type=\"Edm.String\" /><Property Name=\"TaskBaselineWork\" Type=\"Edm.Decimal\" Null" +
                "able=\"false\" /><Property Name=\"TaskName\" Type=\"Edm.String\" /><NavigationProperty Name=" +
                "\"Project\" Relationship=\"ReportingData.TaskBaseline_Project\" ToRole=\"Project\" FromRole=" +
                "\"TaskBaseline\" /><NavigationProperty Name=\"Task\" Relationship=\"ReportingData.TaskBaselin" +
                "e_Task_Task_Baselines\" ToRole=\"Task_Baselines\" FromRole=\"TaskBaseline_Task\" /><Navigatio" +
                "nProperty Name=\"TaskBaselineTimephasedDataSet\" Relationship=\"ReportingData.TaskBaseline_T" +
                "askBaselineTimephasedDataSet_TaskBaselineTimephasedData_TaskBaselines\" ToRole=\"TaskBaselin" +
                "eTimephasedData_TaskBaselines\" FromRole=\"TaskBaseline_TaskBaselineTimephasedDataSet\" /></E" +
                "ntityType><EntityType Name=\"TaskBaselineTimephasedData\"><Key><PropertyRef Name=\"ProjectId" +
                "\" /><PropertyRef Name=\"Tas";
            /// <summary>
            /// Opens with kId, closing the TaskId PropertyRef of TaskBaselineTimephasedData, whose
            /// four-part key mirrors the assignment baseline timephased type with TaskId in place
            /// of AssignmentId. TaskTimephasedData is keyed by ProjectId, TaskId and TimeByDay.
            /// Time is keyed by TimeByDay alone and stores day, week, month and quarter as
            /// non-nullable Edm.Byte, whose range of 0 to 255 covers values such as day of month 31
            /// or week of year 53. TimesheetLine has a single Guid key. TimesheetLineActualData
            /// adds AdjustmentIndex to its key, so rows for one line and day are told apart by that
            /// index. The part ends inside a property name.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart4 = "kId\" /><PropertyRef Name=\"TimeByDay\" /><PropertyRef Name=\"BaselineNumber\" /></Key><Property Nam" +
                "e=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TaskId\" Type=\"Edm.Gu" +
                "id\" Nullable=\"false\" /><Property Name=\"TimeByDay\" Type=\"Edm.DateTime\" Nullable=\"false" +
                "\" /><Property Name=\"BaselineNumber\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=" +
                "\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"TaskBaselineBudgetCost\" Type=\"Edm.De" +
                "cimal\" Nullable=\"false\" /><Property Name=\"TaskBaselineBudgetWork\" Type=\"Edm.Decimal\" Nu" +
                "llable=\"false\" /><Property Name=\"TaskBaselineCost\" Type=\"Edm.Decimal\" Nullable=\"false" +
                "\" /><Property Name=\"TaskBaselineFixedCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Prope" +
                "rty Name=\"TaskBaselineWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskN" +
                "ame\" Type=\"Edm.String\" /><NavigationProperty Name=\"Project\" Relationship=\"ReportingData" +
                ".TaskBaselineTimephasedData_Project\" ToRole=\"Project\" FromRole=\"TaskBaselineTimephasedDa" +
                "ta\" /><NavigationProperty Name=\"Task\" Relationship=\"ReportingData.TaskBaselineTimephasedD" +
                "ata_Task_Task_BaselinesTimephasedDataSet\" ToRole=\"Task_BaselinesTimephasedDataSet\" FromRol" +
                "e=\"TaskBaselineTimephasedData_Task\" /><NavigationProperty Name=\"TaskBaselines\" Relationsh" +
                "ip=\"ReportingData.TaskBaseline_TaskBaselineTimephasedDataSet_TaskBaselineTimephasedData_Tas" +
                "kBaselines\" ToRole=\"TaskBaseline_TaskBaselineTimephasedDataSet\" FromRole=\"TaskBaselineTim" +
                "ephasedData_TaskBaselines\" /></EntityType><EntityType Name=\"TaskTimephasedData\"><Key><Prop" +
                "ertyRef Name=\"ProjectId\" /><PropertyRef Name=\"TaskId\" /><PropertyRef Name=\"TimeByDay\" /></" +
                "Key><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TaskId" +
                "\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TimeByDay\" Type=\"Edm.DateTime\" Nul" +
                "lable=\"false\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"TaskAc" +
                "tualCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskActualWork\" Type=\"E" +
                "dm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskBudgetCost\" Type=\"Edm.Decimal\" Nullab" +
                "le=\"false\" /><Property Name=\"TaskBudgetWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Pr" +
                "operty Name=\"TaskCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskIsActi" +
                "ve\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"TaskName\" Type=\"Edm.String\" " +
                "/><Property Name=\"TaskOvertimeWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=" +
                "\"TaskResourcePlanWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"TaskWork\"" +
                " Type=\"Edm.Decimal\" /><NavigationProperty Name=\"Project\" Relationship=\"ReportingData.Task" +
                "TimephasedData_Project\" ToRole=\"Project\" FromRole=\"TaskTimephasedData\" /><NavigationProp" +
                "erty Name=\"Task\" Relationship=\"ReportingData.TaskTimephasedData_Task_Task_TimephasedInfo\"" +
                " ToRole=\"Task_TimephasedInfo\" FromRole=\"TaskTimephasedData_Task\" /></EntityType><EntityTyp" +
                "e Name=\"Time\"><Key><PropertyRef Name=\"TimeByDay\" /></Key><Property Name=\"TimeByDay\" Type" +
                "=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"FiscalPeriodName\" Type=\"Edm.String\"" +
                " /><Property Name=\"FiscalQuarter\" Type=\"Edm.Int32\" /><Property Name=\"TimeDayOfTheMonth\"" +
                " Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"TimeDayOfTheWeek\" Type=\"Edm.Byte\" N" +
                "ullable=\"false\" /><Property Name=\"TimeMonthOfTheYear\" Type=\"Edm.Byte\" Nullable=\"false\" /" +
                "><Property Name=\"TimeQuarter\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"TimeWe" +
                "ekOfTheYear\" Type=\"Edm.Byte\" Nullable=\"false\" /></EntityType><EntityType Name=\"Timeshee" +
                "tLine\"><Key><PropertyRef Name=\"TimesheetLineId\" /></Key><Property Name=\"TimesheetLineId" +
                "\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"ActualOvertimeWorkBillable\" Type=" +
                "\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ActualOvertimeWorkNonBillable\" Type=\"E" +
                "dm.Decimal\" Nullable=\"false\" /><Property Name=\"ActualWorkBillable\" Type=\"Edm.Decimal\" Nu" +
                "llable=\"false\" /><Property Name=\"ActualWorkNonBillable\" Type=\"Edm.Decimal\" Nullable=\"fals" +
                "e\" /><Property Name=\"AssignmentId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"C" +
                "reatedDate\" Type=\"Edm.DateTime\" /><Property Name=\"LastSavedWork\" Type=\"Edm.Decimal\" /><" +
                "Property Name=\"LCID\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"ModifiedDate\" " +
                "Type=\"Edm.DateTime\" /><Property Name=\"PeriodEndDate\" Type=\"Edm.DateTime\" Nullable=\"fals" +
                "e\" /><Property Name=\"PeriodStartDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property N" +
                "ame=\"PlannedWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ProjectId\" Type" +
                "=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"TaskHierarchy\" Type=\"Edm.String\" /><Property Name=\"TaskId\" Type=\"Edm.Guid\" Nu" +
                "llable=\"false\" /><Property Name=\"TaskName\" Type=\"Edm.String\" /><Property Name=\"Timeshee" +
                "tApproverResourceId\" Type=\"Edm.Guid\" /><Property Name=\"TimesheetApproverResourceName\" Ty" +
                "pe=\"Edm.String\" /><Property Name=\"TimesheetClassDescription\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"TimesheetClassId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TimesheetC" +
                "lassName\" Type=\"Edm.String\" /><Property Name=\"TimesheetClassType\" Type=\"Edm.Byte\" Nullab" +
                "le=\"false\" /><Property Name=\"TimesheetId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property " +
                "Name=\"TimesheetLineComment\" Type=\"Edm.String\" /><Property Name=\"TimesheetLineStatus\" Typ" +
                "e=\"Edm.String\" /><Property Name=\"TimesheetLineStatusId\" Type=\"Edm.Byte\" /><Property Name=" +
                "\"TimesheetName\" Type=\"Edm.String\" /><Property Name=\"TimesheetOwner\" Type=\"Edm.String\"" +
                " /><Property Name=\"TimesheetOwnerId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"" +
                "TimesheetPeriodId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TimesheetPeriodNam" +
                "e\" Type=\"Edm.String\" /><Property Name=\"TimesheetPeriodStatus\" Type=\"Edm.String\" /><Prop" +
                "erty Name=\"TimesheetPeriodStatusId\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"" +
                "TimesheetStatus\" Type=\"Edm.String\" /><Property Name=\"TimesheetStatusId\" Type=\"Edm.Byte\"" +
                " Nullable=\"false\" /><NavigationProperty Name=\"Actuals\" Relationship=\"ReportingData.Timesh" +
                "eetLine_Actuals_TimesheetLineActualData_TimesheetLine\" ToRole=\"TimesheetLineActualData_Tim" +
                "esheetLine\" FromRole=\"TimesheetLine_Actuals\" /><NavigationProperty Name=\"ApproverResource" +
                "\" Relationship=\"ReportingData.TimesheetLine_ApproverResource\" ToRole=\"ApproverResource\" " +
                "FromRole=\"TimesheetLine\" /><NavigationProperty Name=\"Timesheet\" Relationship=\"ReportingDa" +
                "ta.TimesheetLine_Timesheet_Timesheet_Lines\" ToRole=\"Timesheet_Lines\" FromRole=\"TimesheetL" +
                "ine_Timesheet\" /><NavigationProperty Name=\"TimesheetClass\" Relationship=\"ReportingData.Ti" +
                "mesheetLine_TimesheetClass\" ToRole=\"TimesheetClass\" FromRole=\"TimesheetLine\" /></EntityTy" +
                "pe><EntityType Name=\"TimesheetLineActualData\"><Key><PropertyRef Name=\"TimesheetLineId\" />" +
                "<PropertyRef Name=\"AdjustmentIndex\" /><PropertyRef Name=\"TimeByDay\" /></Key><Property Name" +
                "=\"TimesheetLineId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AdjustmentIndex" +
                "\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"TimeByDay\" Type=\"Edm.DateTime\" " +
                "Nullable=\"false\" /><Property Name=\"ActualOvertimeWorkBillable\" Type=\"Edm.Decimal\" Nullab" +
                "le=\"false\" /><Property Name=\"ActualOvertimeWorkNonBillable\" Type=\"Edm.Decimal\" Nullable=" +
                "\"false\" /><Property Name=\"ActualWorkBillable\" Type=\"Edm.Decimal\" Nullable=\"false\" /><P" +
                "roperty Name=\"ActualWorkNonBillable\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name" +
                "=\"Comment\" Type=\"Edm.String\" /><Property Name=\"CreatedDate\" Type=\"Edm.DateTime\" Nullab" +
                "le=\"false\" /><Property Name=\"LastChangedResourceName\" Type=\"Edm.String\" /><Property Name" +
                "=\"PlannedWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ResourceName\" Typ" +
                "e=\"Edm.String\" /><Property Name=\"TimeByDay_Day";
            /// <summary>
            /// Starts with OfMonth, finishing the name TimeByDay_DayOfMonth begun in ModelPart4,
            /// and closes TimesheetLineActualData with its navigation properties. Assignment
            /// follows, keyed by ProjectId and AssignmentId, with cost, work, date and earned value
            /// fields and then many extra String, Boolean, Decimal and DateTime properties whose
            /// names end in _T or _R. Many of these match a Task property in ModelPart7 or a
            /// Resource property in ModelPart6 without the suffix, for example Health_T and Health,
            /// or KST_R and KST. Two names, Kostenträger_T and Aktivität_T, contain non-ASCII
            /// letters, so saving this file in an encoding that cannot hold them would alter those
            /// names. The part stops mid-word in Relationship.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart5 = "OfMonth\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"TimeByDay_DayOfWeek\" Type=\"Edm" +
                ".Byte\" Nullable=\"false\" /><NavigationProperty Name=\"LastChangedByResource\" Relationship" +
                "=\"ReportingData.TimesheetLineActualData_LastChangedByResource\" ToRole=\"LastChangedByReso" +
                "urce\" FromRole=\"TimesheetLineActualData\" /><NavigationProperty Name=\"Time\" Relationship" +
                "=\"ReportingData.TimesheetLineActualData_Time\" ToRole=\"Time\" FromRole=\"TimesheetLineActu" +
                "alData\" /><NavigationProperty Name=\"TimesheetLine\" Relationship=\"ReportingData.Timesheet" +
                "Line_Actuals_TimesheetLineActualData_TimesheetLine\" ToRole=\"TimesheetLine_Actuals\" FromRo" +
                "le=\"TimesheetLineActualData_TimesheetLine\" /></EntityType><EntityType Name=\"Assignment\"><" +
                "Key><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"AssignmentId\" /></Key><Property Na" +
                "me=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AssignmentId\" Type=\"" +
                "Edm.Guid\" Nullable=\"false\" /><Property Name=\"AssignmentActualCost\" Type=\"Edm.Decimal\" />" +
                "<Property Name=\"AssignmentActualFinishDate\" Type=\"Edm.DateTime\" /><Property Name=\"Assignme" +
                "ntActualOvertimeCost\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentActualOvertimeWork\" " +
                "Type=\"Edm.Decimal\" /><Property Name=\"AssignmentActualRegularCost\" Type=\"Edm.Decimal\" Nul" +
                "lable=\"false\" /><Property Name=\"AssignmentActualRegularWork\" Type=\"Edm.Decimal\" Nullable" +
                "=\"false\" /><Property Name=\"AssignmentActualStartDate\" Type=\"Edm.DateTime\" /><Property Nam" +
                "e=\"AssignmentActualWork\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentACWP\" Type=\"Edm" +
                ".Decimal\" /><Property Name=\"AssignmentBCWP\" Type=\"Edm.Decimal\" /><Property Name=\"Assignm" +
                "entBCWS\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentBookingDescription\" Type=\"Edm.Stri" +
                "ng\" /><Property Name=\"AssignmentBookingId\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property" +
                " Name=\"AssignmentBookingName\" Type=\"Edm.String\" /><Property Name=\"AssignmentBudgetCost\" " +
                "Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentBudgetMaterialWork\" Type=" +
                "\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentBudgetWork\" Type=\"Edm.Decima" +
                "l\" Nullable=\"false\" /><Property Name=\"AssignmentCost\" Type=\"Edm.Decimal\" /><Property Na" +
                "me=\"AssignmentCostVariance\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentCreatedDate\"" +
                " Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"AssignmentCreatedRevisionCounter" +
                "\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"AssignmentCV\" Type=\"Edm.Decimal" +
                "\" /><Property Name=\"AssignmentDelay\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentFini" +
                "shDate\" Type=\"Edm.DateTime\" /><Property Name=\"AssignmentFinishVariance\" Type=\"Edm.Decima" +
                "l\" /><Property Name=\"AssignmentIsOverallocated\" Type=\"Edm.Boolean\" Nullable=\"false\" /><" +
                "Property Name=\"AssignmentIsPublished\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Na" +
                "me=\"AssignmentMaterialActualWork\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentMateria" +
                "lWork\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentModifiedDate\" Type=\"Edm.DateTime\"" +
                " Nullable=\"false\" /><Property Name=\"AssignmentModifiedRevisionCounter\" Type=\"Edm.Int32\" " +
                "Nullable=\"false\" /><Property Name=\"AssignmentOvertimeCost\" Type=\"Edm.Decimal\" /><Propert" +
                "y Name=\"AssignmentOvertimeWork\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentPeakUnits" +
                "\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentPercentWorkCompleted\" Type=\"Edm.Int16\" " +
                "/><Property Name=\"AssignmentRegularCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property" +
                " Name=\"AssignmentRegularWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"Assi" +
                "gnmentRemainingCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRem" +
                "ainingOvertimeCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRema" +
                "iningOvertimeWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemai" +
                "ningRegularCost\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemaini" +
                "ngRegularWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentRemaining" +
                "Work\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentResourcePlanWork\"" +
                " Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"AssignmentResourceType\" Type=\"Ed" +
                "m.Int16\" /><Property Name=\"AssignmentStartDate\" Type=\"Edm.DateTime\" /><Property Name=\"A" +
                "ssignmentStartVariance\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentSV\" Type=\"Edm.De" +
                "cimal\" /><Property Name=\"AssignmentType\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property " +
                "Name=\"AssignmentVAC\" Type=\"Edm.Decimal\" /><Property Name=\"AssignmentWork\" Type=\"Edm.Dec" +
                "imal\" /><Property Name=\"AssignmentWorkVariance\" Type=\"Edm.Decimal\" /><Property Name=\"IsP" +
                "ublic\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"ProjectName\" Type=\"Edm.Str" +
                "ing\" /><Property Name=\"ResourceId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"R" +
                "esourceName\" Type=\"Edm.String\" /><Property Name=\"TaskId\" Type=\"Edm.Guid\" Nullable=\"fal" +
                "se\" /><Property Name=\"TaskIsActive\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name" +
                "=\"TaskName\" Type=\"Edm.String\" /><Property Name=\"TimesheetClassId\" Type=\"Edm.Guid\" /><Pr" +
                "operty Name=\"TypeDescription\" Type=\"Edm.String\" /><Property Name=\"TypeName\" Type=\"Edm.S" +
                "tring\" /><Property Name=\"Health_T\" Type=\"Edm.String\" /><Property Name=\"CostType_R\" Type" +
                "=\"Edm.String\" /><Property Name=\"RBS_R\" Type=\"Edm.String\" /><Property Name=\"FaktStatus_T" +
                "\" Type=\"Edm.String\" /><Property Name=\"FaktId_T\" Type=\"Edm.String\" /><Property Name=\"Lo" +
                "cation_T\" Type=\"Edm.String\" /><Property Name=\"MaintenanceContract_T\" Type=\"Edm.Boolean" +
                "\" /><Property Name=\"Address_T\" Type=\"Edm.String\" /><Property Name=\"Kostenträger_T\" Typ" +
                "e=\"Edm.String\" /><Property Name=\"DueWorkLight_T\" Type=\"Edm.String\" /><Property Name=\"PS" +
                "P_T\" Type=\"Edm.String\" /><Property Name=\"Invoiced_T\" Type=\"Edm.Boolean\" /><Property Nam" +
                "e=\"FaktType_T\" Type=\"Edm.String\" /><Property Name=\"TaskDeadline_T\" Type=\"Edm.DateTime\"" +
                " /><Property Name=\"BidId_T\" Type=\"Edm.Decimal\" /><Property Name=\"TaskUId_T\" Type=\"Edm.D" +
                "ecimal\" /><Property Name=\"MilestoneId_T\" Type=\"Edm.Decimal\" /><Property Name=\"Bug_T\" Ty" +
                "pe=\"Edm.Boolean\" /><Property Name=\"Topic_T\" Type=\"Edm.String\" /><Property Name=\"Resour" +
                "ceDepartments_R\" Type=\"Edm.String\" /><Property Name=\"FlagStatus_T\" Type=\"Edm.Boolean\" /" +
                "><Property Name=\"Skill_R\" Type=\"Edm.String\" /><Property Name=\"PO_T\" Type=\"Edm.String\" " +
                "/><Property Name=\"Abnahmen_T\" Type=\"Edm.String\" /><Property Name=\"WorkV_T\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"Class_T\" Type=\"Edm.String\" /><Property Name=\"HasWorkVariance_T" +
                "\" Type=\"Edm.Boolean\" /><Property Name=\"KST_R\" Type=\"Edm.String\" /><Property Name=\"Sche" +
                "duleStatus_T\" Type=\"Edm.String\" /><Property Name=\"Lock_T\" Type=\"Edm.Boolean\" /><Propert" +
                "y Name=\"DanasTopic_T\" Type=\"Edm.String\" /><Property Name=\"TaskBaselineWork_T\" Type=\"Ed" +
                "m.Decimal\" /><Property Name=\"TaskBaselineWork2_T\" Type=\"Edm.Decimal\" /><Property Name=\"P" +
                "rocStatus_T\" Type=\"Edm.String\" /><Property Name=\"Release_T\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"IssueStatus_T\" Type=\"Edm.String\" /><Property Name=\"IssueNumber_T\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"IssueTitle_T\" Type=\"Edm.String\" /><Property Name=\"RTCSeverity_T" +
                "\" Type=\"Edm.String\" /><Property Name=\"RTCPriority_T\" Type=\"Edm.String\" /><Property Name=" +
                "\"RTCStory_T\" Type=\"Edm.String\" /><Property Name=\"EXTYPE_T\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"Aktivität_T\" Type=\"Edm.String\" /><Property Name=\"VAU_T\" Type=\"Edm.String\" /><" +
                "Property Name=\"DLNR_T\" Type=\"Edm.String\" /><Property Name=\"ShowMilestone_T\" Type=\"Edm.B" +
                "oolean\" /><NavigationProperty Name=\"Baseline\" Relationship=\"ReportingData.AssignmentBase" +
                "line_Assignment_Assignment_Baseline\" ToRole=\"AssignmentBaseline_Assignment\" FromRole=\"Ass" +
                "ignment_Baseline\" /><NavigationProperty Name=\"Project\" Relationshi";
            /// <summary>
            /// Completes the Assignment navigation properties to Project, Resource, Task and
            /// TimephasedData. Resource is keyed by ResourceId and ends with RBS, CostType,
            /// ResourceDepartments, Skill and KST, the unsuffixed forms of the _R fields on
            /// Assignment. Timesheet has a single Guid key and reaches its period through the
            /// Periods navigation property. TimesheetClass is keyed by TimesheetClassId plus
            /// DepartmentId, and TimesheetPeriod by PeriodId alone. Task begins with the key
            /// ProjectId plus TaskId, followed by the first of its many nullable schedule and cost
            /// properties. The part ends inside the name TaskDuration.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart6 = "p=\"ReportingData.Project_Assignments_Assignment_Project\" ToRole=\"Project_Assignments\" FromRol" +
                "e=\"Assignment_Project\" /><NavigationProperty Name=\"Resource\" Relationship=\"ReportingDat" +
                "a.Assignment_Resource_Resource_Assignments\" ToRole=\"Resource_Assignments\" FromRole=\"Assig" +
                "nment_Resource\" /><NavigationProperty Name=\"Task\" Relationship=\"ReportingData.Assignment_" +
                "Task_Task_Assignments\" ToRole=\"Task_Assignments\" FromRole=\"Assignment_Task\" /><Navigation" +
                "Property Name=\"TimephasedData\" Relationship=\"ReportingData.AssignmentTimephasedData_Assign" +
                "ment_Assignment_TimephasedData\" ToRole=\"AssignmentTimephasedData_Assignment\" FromRole=\"Ass" +
                "ignment_TimephasedData\" /></EntityType><EntityType Name=\"Resource\"><Key><PropertyRef Name" +
                "=\"ResourceId\" /></Key><Property Name=\"ResourceId\" Type=\"Edm.Guid\" Nullable=\"false\" /><P" +
                "roperty Name=\"ResourceBaseCalendar\" Type=\"Edm.String\" /><Property Name=\"ResourceBookingT" +
                "ype\" Type=\"Edm.Byte\" /><Property Name=\"ResourceCanLevel\" Type=\"Edm.Boolean\" Nullable=\"f" +
                "alse\" /><Property Name=\"ResourceCode\" Type=\"Edm.String\" /><Property Name=\"ResourceCostCe" +
                "nter\" Type=\"Edm.String\" /><Property Name=\"ResourceCostPerUse\" Type=\"Edm.Decimal\" Nullab" +
                "le=\"false\" /><Property Name=\"ResourceCreatedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" " +
                "/><Property Name=\"ResourceEarliestAvailableFrom\" Type=\"Edm.DateTime\" /><Property Name=\"Res" +
                "ourceEmailAddress\" Type=\"Edm.String\" /><Property Name=\"ResourceGroup\" Type=\"Edm.String\"" +
                " /><Property Name=\"ResourceHyperlink\" Type=\"Edm.String\" /><Property Name=\"ResourceHyperlin" +
                "kHref\" Type=\"Edm.String\" /><Property Name=\"ResourceInitials\" Type=\"Edm.String\" /><Prope" +
                "rty Name=\"ResourceIsActive\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"Resour" +
                "ceIsGeneric\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"ResourceIsTeam\" Type=" +
                "\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"ResourceLatestAvailableTo\" Type=\"Edm.D" +
                "ateTime\" /><Property Name=\"ResourceMaterialLabel\" Type=\"Edm.String\" /><Property Name=\"Re" +
                "sourceMaxUnits\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ResourceModifiedD" +
                "ate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"ResourceName\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"ResourceNTAccount\" Type=\"Edm.String\" /><Property Name=\"Resource" +
                "OvertimeRate\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ResourceStandardRate" +
                "\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Name=\"ResourceStatusId\" Type=\"Edm.Gu" +
                "id\" Nullable=\"false\" /><Property Name=\"ResourceStatusName\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"ResourceTimesheetManageId\" Type=\"Edm.Guid\" /><Property Name=\"ResourceType\" Typ" +
                "e=\"Edm.Int16\" Nullable=\"false\" /><Property Name=\"ResourceWorkgroup\" Type=\"Edm.Int16\" /><" +
                "Property Name=\"TypeDescription\" Type=\"Edm.String\" /><Property Name=\"TypeName\" Type=\"Edm." +
                "String\" /><Property Name=\"RBS\" Type=\"Edm.String\" /><Property Name=\"CostType\" Type=\"Edm" +
                ".String\" /><Property Name=\"ResourceDepartments\" Type=\"Edm.String\" /><Property Name=\"Ski" +
                "ll\" Type=\"Edm.String\" /><Property Name=\"KST\" Type=\"Edm.String\" /><NavigationProperty N" +
                "ame=\"Assignments\" Relationship=\"ReportingData.Assignment_Resource_Resource_Assignments\" To" +
                "Role=\"Assignment_Resource\" FromRole=\"Resource_Assignments\" /><NavigationProperty Name=\"Ti" +
                "mephasedInfoDataSet\" Relationship=\"ReportingData.ResourceTimephasedData_Resource_Resource_T" +
                "imephasedInfoDataSet\" ToRole=\"ResourceTimephasedData_Resource\" FromRole=\"Resource_Timephas" +
                "edInfoDataSet\" /></EntityType><EntityType Name=\"Timesheet\"><Key><PropertyRef Name=\"Timesh" +
                "eetId\" /></Key><Property Name=\"TimesheetId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property" +
                " Name=\"Comment\" Type=\"Edm.String\" /><Property Name=\"Description\" Type=\"Edm.String\" /><P" +
                "roperty Name=\"EndDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"ModifiedD" +
                "ate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"PeriodId\" Type=\"Edm.Guid\" N" +
                "ullable=\"false\" /><Property Name=\"PeriodName\" Type=\"Edm.String\" /><Property Name=\"Perio" +
                "dStatusId\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"StartDate\" Type=\"Edm.Date" +
                "Time\" Nullable=\"false\" /><Property Name=\"StatusDescription\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"TimesheetName\" Type=\"Edm.String\" /><Property Name=\"TimesheetOwner\" Type=\"Edm.S" +
                "tring\" /><Property Name=\"TimesheetOwnerId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property " +
                "Name=\"TimesheetStatusId\" Type=\"Edm.Byte\" Nullable=\"false\" /><NavigationProperty Name=\"L" +
                "ines\" Relationship=\"ReportingData.TimesheetLine_Timesheet_Timesheet_Lines\" ToRole=\"Timeshe" +
                "etLine_Timesheet\" FromRole=\"Timesheet_Lines\" /><NavigationProperty Name=\"Periods\" Relatio" +
                "nship=\"ReportingData.Timesheet_Periods\" ToRole=\"Periods\" FromRole=\"Timesheet\" /></Entity" +
                "Type><EntityType Name=\"TimesheetClass\"><Key><PropertyRef Name=\"TimesheetClassId\" /><Prope" +
                "rtyRef Name=\"DepartmentId\" /></Key><Property Name=\"TimesheetClassId\" Type=\"Edm.Guid\" Nul" +
                "lable=\"false\" /><Property Name=\"DepartmentId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Prop" +
                "erty Name=\"DepartmentName\" Type=\"Edm.String\" /><Property Name=\"Description\" Type=\"Edm." +
                "String\" /><Property Name=\"LCID\" Type=\"Edm.Int32\" /><Property Name=\"TimesheetClassName\"" +
                " Type=\"Edm.String\" /><Property Name=\"TimesheetClassType\" Type=\"Edm.Byte\" Nullable=\"fal" +
                "se\" /></EntityType><EntityType Name=\"TimesheetPeriod\"><Key><PropertyRef Name=\"PeriodId\" " +
                "/></Key><Property Name=\"PeriodId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"De" +
                "scription\" Type=\"Edm.String\" /><Property Name=\"EndDate\" Type=\"Edm.DateTime\" Nullable=\"" +
                "false\" /><Property Name=\"LCID\" Type=\"Edm.Int32\" /><Property Name=\"PeriodName\" Type=\"Ed" +
                "m.String\" /><Property Name=\"PeriodStatusId\" Type=\"Edm.Byte\" Nullable=\"false\" /><Propert" +
                "y Name=\"StartDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /></EntityType><EntityType Name" +
                "=\"Task\"><Key><PropertyRef Name=\"ProjectId\" /><PropertyRef Name=\"TaskId\" /></Key><Property" +
                " Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TaskId\" Type=\"Edm" +
                ".Guid\" Nullable=\"false\" /><Property Name=\"ParentTaskId\" Type=\"Edm.Guid\" /><Property Name" +
                "=\"ParentTaskName\" Type=\"Edm.String\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /" +
                "><Property Name=\"TaskActualCost\" Type=\"Edm.Decimal\" /><Property Name=\"TaskActualDuration" +
                "\" Type=\"Edm.Decimal\" /><Property Name=\"TaskActualFinishDate\" Type=\"Edm.DateTime\" /><Pr" +
                "operty Name=\"TaskActualFixedCost\" Type=\"Edm.Decimal\" /><Property Name=\"TaskActualOvertim" +
                "eCost\" Type=\"Edm.Decimal\" /><Property Name=\"TaskActualOvertimeWork\" Type=\"Edm.Decimal\" /" +
                "><Property Name=\"TaskActualRegularCost\" Type=\"Edm.Decimal\" /><Property Name=\"TaskActualRe" +
                "gularWork\" Type=\"Edm.Decimal\" /><Property Name=\"TaskActualStartDate\" Type=\"Edm.DateTime" +
                "\" /><Property Name=\"TaskActualWork\" Type=\"Edm.Decimal\" /><Property Name=\"TaskACWP\" Type" +
                "=\"Edm.Decimal\" /><Property Name=\"TaskBCWP\" Type=\"Edm.Decimal\" /><Property Name=\"TaskBCWS" +
                "\" Type=\"Edm.Decimal\" /><Property Name=\"TaskBudgetCost\" Type=\"Edm.Decimal\" Nullable=\"fal" +
                "se\" /><Property Name=\"TaskBudgetWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Property Nam" +
                "e=\"TaskClientUniqueId\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"TaskCost\" Typ" +
                "e=\"Edm.Decimal\" /><Property Name=\"TaskCostVariance\" Type=\"Edm.Decimal\" /><Property Name=" +
                "\"TaskCPI\" Type=\"Edm.Decimal\" /><Property Name=\"TaskCreatedDate\" Type=\"Edm.DateTime\" Nul" +
                "lable=\"false\" /><Property Name=\"TaskCreatedRevisionCounter\" Type=\"Edm.Int32\" Nullable=\"" +
                "false\" /><Property Name=\"TaskCV\" Type=\"Edm.Decimal\" /><Property Name=\"TaskCVP\" Type=\"Ed" +
                "m.Decimal\" /><Property Name=\"TaskDeadline\" Type=\"Edm.DateTime\" /><Property Name=\"TaskDeli" +
                "verableFinishDate\" Type=\"Edm.DateTime\" /><Property Name=\"TaskDeliverableStartDate\" Type=" +
                "\"Edm.DateTime\" /><Property Name=\"TaskDurati";
            /// <summary>
            /// Begins with on, completing TaskDuration, then lists the rest of Task: schedule
            /// flags, outline and WBS fields, and earned value measures. It also carries the custom
            /// fields that Assignment has with a _T suffix, here without it. The counterpart of
            /// TaskDeadline_T is named TaskDeadline1, separate from the TaskDeadline declared in
            /// ModelPart6, since property names within one entity type must differ. Task has nine
            /// navigation properties, reaching its assignments, baselines, timephased rows, issues,
            /// risks and project. BusinessDriver then starts with the key BusinessDriverId, and the
            /// part is cut inside the Type attribute of BusinessDriverCreatedDate.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart7 = "on\" Type=\"Edm.Decimal\" /><Property Name=\"TaskDurationIsEstimated\" Type=\"Edm.Boolean\" Nullable" +
                "=\"false\" /><Property Name=\"TaskDurationString\" Type=\"Edm.String\" /><Property Name=\"Task" +
                "DurationVariance\" Type=\"Edm.Decimal\" /><Property Name=\"TaskEAC\" Type=\"Edm.Decimal\" /><P" +
                "roperty Name=\"TaskEarlyFinish\" Type=\"Edm.DateTime\" /><Property Name=\"TaskEarlyStart\" Typ" +
                "e=\"Edm.DateTime\" /><Property Name=\"TaskFinishDate\" Type=\"Edm.DateTime\" /><Property Name=" +
                "\"TaskFinishDateString\" Type=\"Edm.String\" /><Property Name=\"TaskFinishVariance\" Type=\"Ed" +
                "m.Decimal\" /><Property Name=\"TaskFixedCost\" Type=\"Edm.Decimal\" /><Property Name=\"TaskFix" +
                "edCostAssignmentId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"TaskFreeSlack\" Ty" +
                "pe=\"Edm.Decimal\" /><Property Name=\"TaskHyperLinkAddress\" Type=\"Edm.String\" /><Property N" +
                "ame=\"TaskHyperLinkFriendlyName\" Type=\"Edm.String\" /><Property Name=\"TaskHyperLinkSubAddr" +
                "ess\" Type=\"Edm.String\" /><Property Name=\"TaskIgnoresResourceCalendar\" Type=\"Edm.Boolean" +
                "\" Nullable=\"false\" /><Property Name=\"TaskIndex\" Type=\"Edm.Int32\" /><Property Name=\"Task" +
                "IsActive\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"TaskIsCritical\" Type=\"E" +
                "dm.Boolean\" /><Property Name=\"TaskIsEffortDriven\" Type=\"Edm.Boolean\" Nullable=\"false\" /" +
                "><Property Name=\"TaskIsExternal\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"T" +
                "askIsManuallyScheduled\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"TaskIsMark" +
                "ed\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"TaskIsMilestone\" Type=\"Edm.Bo" +
                "olean\" /><Property Name=\"TaskIsOverallocated\" Type=\"Edm.Boolean\" /><Property Name=\"TaskIs" +
                "ProjectSummary\" Type=\"Edm.Boolean\" /><Property Name=\"TaskIsRecurring\" Type=\"Edm.Boolean\"" +
                " Nullable=\"false\" /><Property Name=\"TaskIsSummary\" Type=\"Edm.Boolean\" /><Property Name=" +
                "\"TaskLateFinish\" Type=\"Edm.DateTime\" /><Property Name=\"TaskLateStart\" Type=\"Edm.DateTi" +
                "me\" /><Property Name=\"TaskLevelingDelay\" Type=\"Edm.Decimal\" /><Property Name=\"TaskModifi" +
                "edDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"TaskModifiedRevisionCount" +
                "er\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"TaskName\" Type=\"Edm.String\" /" +
                "><Property Name=\"TaskOutlineLevel\" Type=\"Edm.Int16\" /><Property Name=\"TaskOutlineNumber\"" +
                " Type=\"Edm.String\" /><Property Name=\"TaskOvertimeCost\" Type=\"Edm.Decimal\" /><Property Na" +
                "me=\"TaskOvertimeWork\" Type=\"Edm.Decimal\" /><Property Name=\"TaskPercentCompleted\" Type=\"E" +
                "dm.Int16\" /><Property Name=\"TaskPercentWorkCompleted\" Type=\"Edm.Int16\" /><Property Name=\"" +
                "TaskPhysicalPercentCompleted\" Type=\"Edm.Int16\" /><Property Name=\"TaskPriority\" Type=\"Edm." +
                "Int16\" /><Property Name=\"TaskRegularCost\" Type=\"Edm.Decimal\" /><Property Name=\"TaskRegula" +
                "rWork\" Type=\"Edm.Decimal\" /><Property Name=\"TaskRemainingCost\" Type=\"Edm.Decimal\" /><Pro" +
                "perty Name=\"TaskRemainingDuration\" Type=\"Edm.Decimal\" /><Property Name=\"TaskRemainingOver" +
                "timeCost\" Type=\"Edm.Decimal\" /><Property Name=\"TaskRemainingOvertimeWork\" Type=\"Edm.Decim" +
                "al\" /><Property Name=\"TaskRemainingRegularCost\" Type=\"Edm.Decimal\" /><Property Name=\"Task" +
                "RemainingRegularWork\" Type=\"Edm.Decimal\" /><Property Name=\"TaskRemainingWork\" Type=\"Edm." +
                "Decimal\" /><Property Name=\"TaskResourcePlanWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><" +
                "Property Name=\"TaskSPI\" Type=\"Edm.Decimal\" /><Property Name=\"TaskStartDate\" Type=\"Edm.Da" +
                "teTime\" /><Property Name=\"TaskStartDateString\" Type=\"Edm.String\" /><Property Name=\"TaskS" +
                "tartVariance\" Type=\"Edm.Decimal\" /><Property Name=\"TaskSV\" Type=\"Edm.Decimal\" /><Proper" +
                "ty Name=\"TaskSVP\" Type=\"Edm.Decimal\" /><Property Name=\"TaskTCPI\" Type=\"Edm.Decimal\" /><" +
                "Property Name=\"TaskTotalSlack\" Type=\"Edm.Decimal\" /><Property Name=\"TaskVAC\" Type=\"Edm.D" +
                "ecimal\" /><Property Name=\"TaskWBS\" Type=\"Edm.String\" /><Property Name=\"TaskWork\" Type=" +
                "\"Edm.Decimal\" /><Property Name=\"TaskWorkVariance\" Type=\"Edm.Decimal\" /><Property Name=\"" +
                "Health\" Type=\"Edm.String\" /><Property Name=\"FaktStatus\" Type=\"Edm.String\" /><Property N" +
                "ame=\"FaktId\" Type=\"Edm.String\" /><Property Name=\"Location\" Type=\"Edm.String\" /><Proper" +
                "ty Name=\"MaintenanceContract\" Type=\"Edm.Boolean\" /><Property Name=\"Address\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"Kostenträger\" Type=\"Edm.String\" /><Property Name=\"DueWorkLight\"" +
                " Type=\"Edm.String\" /><Property Name=\"PSP\" Type=\"Edm.String\" /><Property Name=\"Invoiced" +
                "\" Type=\"Edm.Boolean\" /><Property Name=\"FaktType\" Type=\"Edm.String\" /><Property Name=\"Ta" +
                "skDeadline1\" Type=\"Edm.DateTime\" /><Property Name=\"BidId\" Type=\"Edm.Decimal\" /><Propert" +
                "y Name=\"TaskUId\" Type=\"Edm.Decimal\" /><Property Name=\"MilestoneId\" Type=\"Edm.Decimal\" />" +
                "<Property Name=\"Bug\" Type=\"Edm.Boolean\" /><Property Name=\"Topic\" Type=\"Edm.String\" /><P" +
                "roperty Name=\"FlagStatus\" Type=\"Edm.Boolean\" /><Property Name=\"PO\" Type=\"Edm.String\" /" +
                "><Property Name=\"Abnahmen\" Type=\"Edm.String\" /><Property Name=\"WorkV\" Type=\"Edm.String" +
                "\" /><Property Name=\"Class\" Type=\"Edm.String\" /><Property Name=\"HasWorkVariance\" Type=\"" +
                "Edm.Boolean\" /><Property Name=\"ScheduleStatus\" Type=\"Edm.String\" /><Property Name=\"Lock" +
                "\" Type=\"Edm.Boolean\" /><Property Name=\"DanasTopic\" Type=\"Edm.String\" /><Property Name" +
                "=\"TaskBaselineWork\" Type=\"Edm.Decimal\" /><Property Name=\"TaskBaselineWork2\" Type=\"Edm.D" +
                "ecimal\" /><Property Name=\"ProcStatus\" Type=\"Edm.String\" /><Property Name=\"Release\" Type" +
                "=\"Edm.String\" /><Property Name=\"IssueStatus\" Type=\"Edm.String\" /><Property Name=\"IssueN" +
                "umber\" Type=\"Edm.String\" /><Property Name=\"IssueTitle\" Type=\"Edm.String\" /><Property Na" +
                "me=\"RTCSeverity\" Type=\"Edm.String\" /><Property Name=\"RTCPriority\" Type=\"Edm.String\" /><" +
                "Property Name=\"RTCStory\" Type=\"Edm.String\" /><Property Name=\"EXTYPE\" Type=\"Edm.String\" /" +
                "><Property Name=\"Aktivität\" Type=\"Edm.String\" /><Property Name=\"VAU\" Type=\"Edm.String\"" +
                " /><Property Name=\"DLNR\" Type=\"Edm.String\" /><Property Name=\"ShowMilestone\" Type=\"Edm.Bo" +
                "olean\" /><NavigationProperty Name=\"Assignments\" Relationship=\"ReportingData.Assignment_Ta" +
                "sk_Task_Assignments\" ToRole=\"Assignment_Task\" FromRole=\"Task_Assignments\" /><NavigationP" +
                "roperty Name=\"AssignmentsBaselines\" Relationship=\"ReportingData.AssignmentBaseline_Task_Ta" +
                "sk_AssignmentsBaselines\" ToRole=\"AssignmentBaseline_Task\" FromRole=\"Task_AssignmentsBasel" +
                "ines\" /><NavigationProperty Name=\"AssignmentsBaselineTimephasedData\" Relationship=\"Report" +
                "ingData.AssignmentBaselineTimephasedData_Tasks_Task_AssignmentsBaselineTimephasedData\" ToRo" +
                "le=\"AssignmentBaselineTimephasedData_Tasks\" FromRole=\"Task_AssignmentsBaselineTimephasedDa" +
                "ta\" /><NavigationProperty Name=\"Baselines\" Relationship=\"ReportingData.TaskBaseline_Task" +
                "_Task_Baselines\" ToRole=\"TaskBaseline_Task\" FromRole=\"Task_Baselines\" /><NavigationProper" +
                "ty Name=\"BaselinesTimephasedDataSet\" Relationship=\"ReportingData.TaskBaselineTimephasedDa" +
                "ta_Task_Task_BaselinesTimephasedDataSet\" ToRole=\"TaskBaselineTimephasedData_Task\" FromRole" +
                "=\"Task_BaselinesTimephasedDataSet\" /><NavigationProperty Name=\"Issues\" Relationship=\"Rep" +
                "ortingData.Issue_Tasks_Task_Issues\" ToRole=\"Issue_Tasks\" FromRole=\"Task_Issues\" /><Naviga" +
                "tionProperty Name=\"Project\" Relationship=\"ReportingData.Project_Tasks_Task_Project\" ToRol" +
                "e=\"Project_Tasks\" FromRole=\"Task_Project\" /><NavigationProperty Name=\"Risks\" Relationshi" +
                "p=\"ReportingData.Risk_Tasks_Task_Risks\" ToRole=\"Risk_Tasks\" FromRole=\"Task_Risks\" /><Nav" +
                "igationProperty Name=\"TimephasedInfo\" Relationship=\"ReportingData.TaskTimephasedData_Task" +
                "_Task_TimephasedInfo\" ToRole=\"TaskTimephasedData_Task\" FromRole=\"Task_TimephasedInfo\" /><" +
                "/EntityType><EntityType Name=\"BusinessDriver\"><Key><PropertyRef Name=\"BusinessDriverId\" />" +
                "</Key><Property Name=\"BusinessDriverId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Nam" +
                "e=\"BusinessDriverCreatedDate\" T";
            /// <summary>
            /// Starts with ype, completing the Type of BusinessDriverCreatedDate. BusinessDriver
            /// holds five impact description strings, from None to Extreme, and navigation to its
            /// creator, modifier and departments. BusinessDriverDepartment pairs a driver with a
            /// department through a two-part key. PrioritizationDriver stores one Double
            /// BusinessDriverPriority per prioritization and driver. PrioritizationDriverRelation
            /// is keyed by PrioritizationId, BusinessDriver1Id and BusinessDriver2Id, so the pairs
            /// A against B and B against A are separate keys, each with its own RelationValue
            /// string. PortfolioAnalysis begins, and the part is cut right after Nullable="false"
            /// on HardConstraintCustomFieldId, before that element's closing /&gt;.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart8 = "ype=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"BusinessDriverDescription\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"BusinessDriverIsActive\" Type=\"Edm.Boolean\" Nullable=\"false\" />" +
                "<Property Name=\"BusinessDriverModifiedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Prop" +
                "erty Name=\"BusinessDriverName\" Type=\"Edm.String\" /><Property Name=\"CreatedByResourceId\"" +
                " Type=\"Edm.Guid\" /><Property Name=\"CreatedByResourceName\" Type=\"Edm.String\" /><Property " +
                "Name=\"ImpactDescriptionExtreme\" Type=\"Edm.String\" /><Property Name=\"ImpactDescriptionLow" +
                "\" Type=\"Edm.String\" /><Property Name=\"ImpactDescriptionModerate\" Type=\"Edm.String\" /><P" +
                "roperty Name=\"ImpactDescriptionNone\" Type=\"Edm.String\" /><Property Name=\"ImpactDescriptio" +
                "nStrong\" Type=\"Edm.String\" /><Property Name=\"ModifiedByResourceId\" Type=\"Edm.Guid\" /><Pr" +
                "operty Name=\"ModifiedByResourceName\" Type=\"Edm.String\" /><NavigationProperty Name=\"Create" +
                "dByResource\" Relationship=\"ReportingData.BusinessDriver_CreatedByResource\" ToRole=\"Created" +
                "ByResource\" FromRole=\"BusinessDriver\" /><NavigationProperty Name=\"Departments\" Relationsh" +
                "ip=\"ReportingData.BusinessDriver_Departments_BusinessDriverDepartment_BusinessDriver\" ToRo" +
                "le=\"BusinessDriverDepartment_BusinessDriver\" FromRole=\"BusinessDriver_Departments\" /><Nav" +
                "igationProperty Name=\"ModifiedByResource\" Relationship=\"ReportingData.BusinessDriver_Modif" +
                "iedByResource\" ToRole=\"ModifiedByResource\" FromRole=\"BusinessDriver\" /></EntityType><Enti" +
                "tyType Name=\"BusinessDriverDepartment\"><Key><PropertyRef Name=\"BusinessDriverId\" /><Prope" +
                "rtyRef Name=\"DepartmentId\" /></Key><Property Name=\"BusinessDriverId\" Type=\"Edm.Guid\" Null" +
                "able=\"false\" /><Property Name=\"DepartmentId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Proper" +
                "ty Name=\"BusinessDriverName\" Type=\"Edm.String\" /><Property Name=\"DepartmentName\" Type=\"" +
                "Edm.String\" /><NavigationProperty Name=\"BusinessDriver\" Relationship=\"ReportingData.Busin" +
                "essDriver_Departments_BusinessDriverDepartment_BusinessDriver\" ToRole=\"BusinessDriver_Depa" +
                "rtments\" FromRole=\"BusinessDriverDepartment_BusinessDriver\" /></EntityType><EntityType Nam" +
                "e=\"Prioritization\"><Key><PropertyRef Name=\"PrioritizationId\" /></Key><Property Name=\"Prio" +
                "ritizationId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"ConsistencyRatio\" Type" +
                "=\"Edm.Double\" /><Property Name=\"CreatedByResourceId\" Type=\"Edm.Guid\" /><Property Name=\"C" +
                "reatedByResourceName\" Type=\"Edm.String\" /><Property Name=\"DepartmentId\" Type=\"Edm.Guid\"" +
                " /><Property Name=\"DepartmentName\" Type=\"Edm.String\" /><Property Name=\"ModifiedByResource" +
                "Id\" Type=\"Edm.Guid\" /><Property Name=\"ModifiedByResourceName\" Type=\"Edm.String\" /><Prope" +
                "rty Name=\"PrioritizationCreatedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Na" +
                "me=\"PrioritizationDescription\" Type=\"Edm.String\" /><Property Name=\"PrioritizationIsManua" +
                "l\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name=\"PrioritizationModifiedDate\" Typ" +
                "e=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"PrioritizationName\" Type=\"Edm.Strin" +
                "g\" /><NavigationProperty Name=\"CreatedByResource\" Relationship=\"ReportingData.Prioritizat" +
                "ion_CreatedByResource\" ToRole=\"CreatedByResource\" FromRole=\"Prioritization\" /><Navigatio" +
                "nProperty Name=\"ModifiedByResource\" Relationship=\"ReportingData.Prioritization_ModifiedBy" +
                "Resource\" ToRole=\"ModifiedByResource\" FromRole=\"Prioritization\" /><NavigationProperty Na" +
                "me=\"PrioritizationDrivers\" Relationship=\"ReportingData.Prioritization_PrioritizationDrive" +
                "rs_PrioritizationDriver_Prioritization\" ToRole=\"PrioritizationDriver_Prioritization\" FromR" +
                "ole=\"Prioritization_PrioritizationDrivers\" /><NavigationProperty Name=\"PrioritizationDrive" +
                "rRelations\" Relationship=\"ReportingData.Prioritization_PrioritizationDriverRelations_Priori" +
                "tizationDriverRelation_Prioritization\" ToRole=\"PrioritizationDriverRelation_Prioritization" +
                "\" FromRole=\"Prioritization_PrioritizationDriverRelations\" /></EntityType><EntityType Name=" +
                "\"PrioritizationDriver\"><Key><PropertyRef Name=\"PrioritizationId\" /><PropertyRef Name=\"Bus" +
                "inessDriverId\" /></Key><Property Name=\"PrioritizationId\" Type=\"Edm.Guid\" Nullable=\"false" +
                "\" /><Property Name=\"BusinessDriverId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=" +
                "\"BusinessDriverName\" Type=\"Edm.String\" /><Property Name=\"BusinessDriverPriority\" Type=\"" +
                "Edm.Double\" Nullable=\"false\" /><Property Name=\"PrioritizationName\" Type=\"Edm.String\" /><" +
                "NavigationProperty Name=\"Prioritization\" Relationship=\"ReportingData.Prioritization_Priori" +
                "tizationDrivers_PrioritizationDriver_Prioritization\" ToRole=\"Prioritization_PrioritizationD" +
                "rivers\" FromRole=\"PrioritizationDriver_Prioritization\" /><NavigationProperty Name=\"Busine" +
                "ssDriver\" Relationship=\"ReportingData.PrioritizationDriver_BusinessDriver\" ToRole=\"Busine" +
                "ssDriver\" FromRole=\"PrioritizationDriver\" /></EntityType><EntityType Name=\"Prioritization" +
                "DriverRelation\"><Key><PropertyRef Name=\"PrioritizationId\" /><PropertyRef Name=\"BusinessDr" +
                "iver1Id\" /><PropertyRef Name=\"BusinessDriver2Id\" /></Key><Property Name=\"PrioritizationId" +
                "\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"BusinessDriver1Id\" Type=\"Edm.Guid\"" +
                " Nullable=\"false\" /><Property Name=\"BusinessDriver2Id\" Type=\"Edm.Guid\" Nullable=\"false" +
                "\" /><Property Name=\"BusinessDriver1Name\" Type=\"Edm.String\" /><Property Name=\"BusinessDri" +
                "ver2Name\" Type=\"Edm.String\" /><Property Name=\"PrioritizationName\" Type=\"Edm.String\" /><" +
                "Property Name=\"RelationValue\" Type=\"Edm.String\" /><NavigationProperty Name=\"Prioritizati" +
                "on\" Relationship=\"ReportingData.Prioritization_PrioritizationDriverRelations_Prioritizatio" +
                "nDriverRelation_Prioritization\" ToRole=\"Prioritization_PrioritizationDriverRelations\" From" +
                "Role=\"PrioritizationDriverRelation_Prioritization\" /><NavigationProperty Name=\"BusinessDri" +
                "ver1\" Relationship=\"ReportingData.PrioritizationDriverRelation_BusinessDriver1\" ToRole=\"Bu" +
                "sinessDriver1\" FromRole=\"PrioritizationDriverRelation\" /><NavigationProperty Name=\"Busines" +
                "sDriver2\" Relationship=\"ReportingData.PrioritizationDriverRelation_BusinessDriver2\" ToRole=" +
                "\"BusinessDriver2\" FromRole=\"PrioritizationDriverRelation\" /></EntityType><EntityType Name=" +
                "\"PortfolioAnalysis\"><Key><PropertyRef Name=\"AnalysisId\" /></Key><Property Name=\"AnalysisI" +
                "d\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AlternateProjectEndDateCustomFieldI" +
                "d\" Type=\"Edm.Guid\" /><Property Name=\"AlternateProjectEndDateCustomFieldName\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"AlternateProjectStartDateCustomFieldId\" Type=\"Edm.Guid\" /><Proper" +
                "ty Name=\"AlternateProjectStartDateCustomFieldName\" Type=\"Edm.String\" /><Property Name=\"An" +
                "alysisDescription\" Type=\"Edm.String\" /><Property Name=\"AnalysisName\" Type=\"Edm.String\" />" +
                "<Property Name=\"AnalysisType\" Type=\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"Bookin" +
                "gType\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"CreatedByResourceId\" Type=\"Ed" +
                "m.Guid\" /><Property Name=\"CreatedByResourceName\" Type=\"Edm.String\" /><Property Name=\"Cre" +
                "atedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"DepartmentId\" Type=\"Ed" +
                "m.Guid\" Nullable=\"false\" /><Property Name=\"DepartmentName\" Type=\"Edm.String\" /><Propert" +
                "y Name=\"FilterResourcesByDepartment\" Type=\"Edm.Boolean\" /><Property Name=\"FilterResources" +
                "ByRBS\" Type=\"Edm.Boolean\" /><Property Name=\"FilterResourcesByRBSValueId\" Type=\"Edm.Guid\"" +
                " /><Property Name=\"FilterResourcesByRBSValueText\" Type=\"Edm.String\" /><Property Name=\"For" +
                "cedInAliasLookupTableId\" Type=\"Edm.Guid\" /><Property Name=\"ForcedInAliasLookupTableName\" " +
                "Type=\"Edm.String\" /><Property Name=\"ForcedOutAliasLookupTableId\" Type=\"Edm.Guid\" /><Prop" +
                "erty Name=\"ForcedOutAliasLookupTableName\" Type=\"Edm.String\" /><Property Name=\"HardConstra" +
                "intCustomFieldId\" Type=\"Edm.Guid\" Nullable=\"false\"";
            /// <summary>
            /// Opens with the /&gt; that closes the HardConstraintCustomFieldId element left open
            /// in ModelPart8. It then finishes PortfolioAnalysis with planning horizon dates,
            /// prioritization and role field references, and navigation to its projects and its
            /// cost and resource constraint scenarios. PortfolioAnalysisProject is keyed by
            /// AnalysisId plus ProjectId, so a project occurs at most once per analysis.
            /// CostConstraintScenario is keyed by ScenarioId alone and carries AnalysisId as a
            /// plain non-nullable property. ResourceConstraintScenario likewise holds AnalysisId
            /// and CostConstraintScenarioId as ordinary properties. The part ends inside an
            /// association name.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart9 = " /><Property Name=\"HardConstraintCustomFieldName\" Type=\"Edm.String\" /><Property Name=\"Modified" +
                "ByResourceId\" Type=\"Edm.Guid\" /><Property Name=\"ModifiedByResourceName\" Type=\"Edm.Strin" +
                "g\" /><Property Name=\"ModifiedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name" +
                "=\"PlanningHorizonEndDate\" Type=\"Edm.DateTime\" /><Property Name=\"PlanningHorizonStartDate" +
                "\" Type=\"Edm.DateTime\" /><Property Name=\"PrioritizationId\" Type=\"Edm.Guid\" /><Property N" +
                "ame=\"PrioritizationName\" Type=\"Edm.String\" /><Property Name=\"PrioritizationType\" Type=" +
                "\"Edm.Int32\" Nullable=\"false\" /><Property Name=\"RoleCustomFieldId\" Type=\"Edm.Guid\" /><Pr" +
                "operty Name=\"RoleCustomFieldName\" Type=\"Edm.String\" /><Property Name=\"TimeScale\" Type=" +
                "\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"UseAlternateProjectDatesForResourcePlans\"" +
                " Type=\"Edm.Boolean\" /><NavigationProperty Name=\"CreatedByResource\" Relationship=\"Reporti" +
                "ngData.PortfolioAnalysis_CreatedByResource\" ToRole=\"CreatedByResource\" FromRole=\"Portfoli" +
                "oAnalysis\" /><NavigationProperty Name=\"ModifiedByResource\" Relationship=\"ReportingData.P" +
                "ortfolioAnalysis_ModifiedByResource\" ToRole=\"ModifiedByResource\" FromRole=\"PortfolioAnaly" +
                "sis\" /><NavigationProperty Name=\"Prioritization\" Relationship=\"ReportingData.PortfolioAn" +
                "alysis_Prioritization\" ToRole=\"Prioritization\" FromRole=\"PortfolioAnalysis\" /><Navigatio" +
                "nProperty Name=\"AnalysisProjects\" Relationship=\"ReportingData.PortfolioAnalysis_AnalysisPr" +
                "ojects_PortfolioAnalysisProject_Analysis\" ToRole=\"PortfolioAnalysisProject_Analysis\" From" +
                "Role=\"PortfolioAnalysis_AnalysisProjects\" /><NavigationProperty Name=\"CostConstraintScenar" +
                "ios\" Relationship=\"ReportingData.PortfolioAnalysis_CostConstraintScenarios_CostConstraintSc" +
                "enario_Analysis\" ToRole=\"CostConstraintScenario_Analysis\" FromRole=\"PortfolioAnalysis_Cos" +
                "tConstraintScenarios\" /><NavigationProperty Name=\"ResourceConstraintScenarios\" Relationshi" +
                "p=\"ReportingData.PortfolioAnalysis_ResourceConstraintScenarios_ResourceConstraintScenario_A" +
                "nalysis\" ToRole=\"ResourceConstraintScenario_Analysis\" FromRole=\"PortfolioAnalysis_Resource" +
                "ConstraintScenarios\" /></EntityType><EntityType Name=\"PortfolioAnalysisProject\"><Key><Prope" +
                "rtyRef Name=\"AnalysisId\" /><PropertyRef Name=\"ProjectId\" /></Key><Property Name=\"AnalysisI" +
                "d\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullabl" +
                "e=\"false\" /><Property Name=\"AbsolutePriority\" Type=\"Edm.Double\" Nullable=\"false\" /><Pro" +
                "perty Name=\"AnalysisName\" Type=\"Edm.String\" /><Property Name=\"Duration\" Type=\"Edm.Decima" +
                "l\" /><Property Name=\"FinishNoLaterThan\" Type=\"Edm.DateTime\" /><Property Name=\"Locked\" Ty" +
                "pe=\"Edm.Byte\" /><Property Name=\"OriginalEndDate\" Type=\"Edm.DateTime\" /><Property Name=\"O" +
                "riginalStartDate\" Type=\"Edm.DateTime\" /><Property Name=\"Priority\" Type=\"Edm.Double\" Null" +
                "able=\"false\" /><Property Name=\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"StartDate" +
                "\" Type=\"Edm.DateTime\" /><Property Name=\"StartNoEarlierThan\" Type=\"Edm.DateTime\" /><Navig" +
                "ationProperty Name=\"Analysis\" Relationship=\"ReportingData.PortfolioAnalysis_AnalysisProjec" +
                "ts_PortfolioAnalysisProject_Analysis\" ToRole=\"PortfolioAnalysis_AnalysisProjects\" FromRole" +
                "=\"PortfolioAnalysisProject_Analysis\" /><NavigationProperty Name=\"Project\" Relationship=\"R" +
                "eportingData.PortfolioAnalysisProject_Project\" ToRole=\"Project\" FromRole=\"PortfolioAnalys" +
                "isProject\" /></EntityType><EntityType Name=\"CostConstraintScenario\"><Key><PropertyRef Name" +
                "=\"ScenarioId\" /></Key><Property Name=\"ScenarioId\" Type=\"Edm.Guid\" Nullable=\"false\" /><P" +
                "roperty Name=\"AnalysisId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AnalysisNam" +
                "e\" Type=\"Edm.String\" /><Property Name=\"CreatedByResourceId\" Type=\"Edm.Guid\" /><Property" +
                " Name=\"CreatedByResourceName\" Type=\"Edm.String\" /><Property Name=\"CreatedDate\" Type=\"Edm" +
                ".DateTime\" Nullable=\"false\" /><Property Name=\"ModifiedByResourceId\" Type=\"Edm.Guid\" /><P" +
                "roperty Name=\"ModifiedByResourceName\" Type=\"Edm.String\" /><Property Name=\"ModifiedDate\" " +
                "Type=\"Edm.DateTime\" Nullable=\"false\" /><Property Name=\"ScenarioDescription\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"ScenarioName\" Type=\"Edm.String\" /><Property Name=\"SelectedProject" +
                "sCost\" Type=\"Edm.Decimal\" /><Property Name=\"SelectedProjectsPriority\" Type=\"Edm.Double\" /" +
                "><Property Name=\"UnselectedProjectsCost\" Type=\"Edm.Decimal\" /><Property Name=\"UnselectedPr" +
                "ojectsPriority\" Type=\"Edm.Double\" Nullable=\"false\" /><Property Name=\"UseDependencies\" Ty" +
                "pe=\"Edm.Boolean\" Nullable=\"false\" /><NavigationProperty Name=\"CreatedByResource\" Relatio" +
                "nship=\"ReportingData.CostConstraintScenario_CreatedByResource\" ToRole=\"CreatedByResource\"" +
                " FromRole=\"CostConstraintScenario\" /><NavigationProperty Name=\"ModifiedByResource\" Relati" +
                "onship=\"ReportingData.CostConstraintScenario_ModifiedByResource\" ToRole=\"ModifiedByResour" +
                "ce\" FromRole=\"CostConstraintScenario\" /><NavigationProperty Name=\"Analysis\" Relationship" +
                "=\"ReportingData.PortfolioAnalysis_CostConstraintScenarios_CostConstraintScenario_Analysis\"" +
                " ToRole=\"PortfolioAnalysis_CostConstraintScenarios\" FromRole=\"CostConstraintScenario_Analy" +
                "sis\" /><NavigationProperty Name=\"ResourceConstraintScenarios\" Relationship=\"ReportingData" +
                ".CostConstraintScenario_ResourceConstraintScenarios_ResourceConstraintScenario_CostConstrain" +
                "tScenario\" ToRole=\"ResourceConstraintScenario_CostConstraintScenario\" FromRole=\"CostConst" +
                "raintScenario_ResourceConstraintScenarios\" /><NavigationProperty Name=\"CostScenarioProject" +
                "s\" Relationship=\"ReportingData.CostConstraintScenario_CostScenarioProjects_CostScenarioProj" +
                "ect_CostConstraintScenario\" ToRole=\"CostScenarioProject_CostConstraintScenario\" FromRole=" +
                "\"CostConstraintScenario_CostScenarioProjects\" /></EntityType><EntityType Name=\"ResourceCon" +
                "straintScenario\"><Key><PropertyRef Name=\"ScenarioId\" /></Key><Property Name=\"ScenarioId\" T" +
                "ype=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AllocationThreshold\" Type=\"Edm.Decimal\"" +
                " Nullable=\"false\" /><Property Name=\"AnalysisId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Prop" +
                "erty Name=\"AnalysisName\" Type=\"Edm.String\" /><Property Name=\"ConstraintType\" Type=\"Edm." +
                "Byte\" Nullable=\"false\" /><Property Name=\"ConstraintValue\" Type=\"Edm.Decimal\" Nullable=\"" +
                "false\" /><Property Name=\"CostConstraintScenarioId\" Type=\"Edm.Guid\" Nullable=\"false\" /><P" +
                "roperty Name=\"CostConstraintScenarioName\" Type=\"Edm.String\" /><Property Name=\"CreatedByRe" +
                "sourceId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"CreatedByResourceName\" Type" +
                "=\"Edm.String\" /><Property Name=\"CreatedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Pr" +
                "operty Name=\"EnforceProjectDependencies\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property" +
                " Name=\"EnforceSchedulingConstraints\" Type=\"Edm.Boolean\" Nullable=\"false\" /><Property Name" +
                "=\"HiringType\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"ModifiedByResourceId\"" +
                " Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"ModifiedByResourceName\" Type=\"Edm.St" +
                "ring\" /><Property Name=\"ModifiedDate\" Type=\"Edm.DateTime\" Nullable=\"false\" /><Property N" +
                "ame=\"RateTable\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"ScenarioDescription\"" +
                " Type=\"Edm.String\" /><Property Name=\"ScenarioName\" Type=\"Edm.String\" /><NavigationProper" +
                "ty Name=\"CreatedByResource\" Relationship=\"ReportingData.ResourceConstraintScenario_Created" +
                "ByResource\" ToRole=\"CreatedByResource\" FromRole=\"ResourceConstraintScenario\" /><Navigatio" +
                "nProperty Name=\"ModifiedByResource\" Relationship=\"ReportingData.ResourceConstraintScenari" +
                "o_ModifiedByResource\" ToRole=\"ModifiedByResource\" FromRole=\"ResourceConstraintScenario\" " +
                "/><NavigationProperty Name=\"Analysis\" Relationship=\"ReportingData.PortfolioAnalysis_Resou" +
                "rceConstraintScenarios_ResourceConstraintScenario_An";
            /// <summary>
            /// Completes ResourceConstraintScenario's navigation properties, then declares
            /// CostScenarioProject and ResourceScenarioProject, both keyed by ScenarioId plus
            /// ProjectId, the latter adding resource cost, resource work and a non-nullable
            /// NewStartDate. After the last EntityType the Association elements begin, each with
            /// two End elements that give a type, a role and a multiplicity. For example,
            /// Project_Tasks_Task_Project gives Task the role Task_Project with * and Project the
            /// role Project_Tasks with 0..1. So a task points to at most one project, while a
            /// project has any number of tasks, and Project's Tasks property uses exactly these
            /// role names. The part stops inside a Role value.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart10 = "alysis\" ToRole=\"PortfolioAnalysis_ResourceConstraintScenarios\" FromRole=\"ResourceConstraintScenario_Analysis\" /><NavigationProperty Name=\"CostConstraintScenario\" Relati" +
                "onship=\"ReportingData.CostConstraintScenario_ResourceConstraintScenarios_ResourceConstraint" +
                "Scenario_CostConstraintScenario\" ToRole=\"CostConstraintScenario_ResourceConstraintScenario" +
                "s\" FromRole=\"ResourceConstraintScenario_CostConstraintScenario\" /><NavigationProperty Name" +
                "=\"ResourceScenarioProjects\" Relationship=\"ReportingData.ResourceConstraintScenario_Resourc" +
                "eScenarioProjects_ResourceScenarioProject_ResourceConstraintScenario\" ToRole=\"ResourceScena" +
                "rioProject_ResourceConstraintScenario\" FromRole=\"ResourceConstraintScenario_ResourceScenari" +
                "oProjects\" /></EntityType><EntityType Name=\"CostScenarioProject\"><Key><PropertyRef Name=\"S" +
                "cenarioId\" /><PropertyRef Name=\"ProjectId\" /></Key><Property Name=\"ScenarioId\" Type=\"Edm." +
                "Guid\" Nullable=\"false\" /><Property Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><" +
                "Property Name=\"AbsolutePriority\" Type=\"Edm.Double\" Nullable=\"false\" /><Property Name=\"Ana" +
                "lysisId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AnalysisName\" Type=\"Edm.Stri" +
                "ng\" /><Property Name=\"ForceAliasLookupTableId\" Type=\"Edm.Guid\" /><Property Name=\"ForceAli" +
                "asLookupTableName\" Type=\"Edm.String\" /><Property Name=\"ForceStatus\" Type=\"Edm.Byte\" Null" +
                "able=\"false\" /><Property Name=\"HardConstraintValue\" Type=\"Edm.Decimal\" Nullable=\"false\" " +
                "/><Property Name=\"Priority\" Type=\"Edm.Double\" Nullable=\"false\" /><Property Name=\"Project" +
                "Name\" Type=\"Edm.String\" /><Property Name=\"ScenarioName\" Type=\"Edm.String\" /><Property Nam" +
                "e=\"Status\" Type=\"Edm.Byte\" Nullable=\"false\" /><NavigationProperty Name=\"Project\" Relatio" +
                "nship=\"ReportingData.CostScenarioProject_Project\" ToRole=\"Project\" FromRole=\"CostScenario" +
                "Project\" /><NavigationProperty Name=\"Analysis\" Relationship=\"ReportingData.CostScenarioPro" +
                "ject_Analysis\" ToRole=\"Analysis\" FromRole=\"CostScenarioProject\" /><NavigationProperty Name" +
                "=\"CostConstraintScenario\" Relationship=\"ReportingData.CostConstraintScenario_CostScenarioP" +
                "rojects_CostScenarioProject_CostConstraintScenario\" ToRole=\"CostConstraintScenario_CostScen" +
                "arioProjects\" FromRole=\"CostScenarioProject_CostConstraintScenario\" /></EntityType><Entity" +
                "Type Name=\"ResourceScenarioProject\"><Key><PropertyRef Name=\"ScenarioId\" /><PropertyRef Nam" +
                "e=\"ProjectId\" /></Key><Property Name=\"ScenarioId\" Type=\"Edm.Guid\" Nullable=\"false\" /><P" +
                "roperty Name=\"ProjectId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"AbsolutePriori" +
                "ty\" Type=\"Edm.Double\" Nullable=\"false\" /><Property Name=\"AnalysisId\" Type=\"Edm.Guid\" Nul" +
                "lable=\"false\" /><Property Name=\"AnalysisName\" Type=\"Edm.String\" /><Property Name=\"CostCo" +
                "nstraintScenarioId\" Type=\"Edm.Guid\" Nullable=\"false\" /><Property Name=\"CostConstraintScen" +
                "arioName\" Type=\"Edm.String\" /><Property Name=\"ForceAliasLookupTableId\" Type=\"Edm.Guid\" /" +
                "><Property Name=\"ForceAliasLookupTableName\" Type=\"Edm.String\" /><Property Name=\"ForceStat" +
                "us\" Type=\"Edm.Byte\" Nullable=\"false\" /><Property Name=\"HardConstraintValue\" Type=\"Edm.D" +
                "ecimal\" Nullable=\"false\" /><Property Name=\"NewStartDate\" Type=\"Edm.DateTime\" Nullable=\"" +
                "false\" /><Property Name=\"Priority\" Type=\"Edm.Double\" Nullable=\"false\" /><Property Name=" +
                "\"ProjectName\" Type=\"Edm.String\" /><Property Name=\"ResourceCost\" Type=\"Edm.Decimal\" Nul" +
                "lable=\"false\" /><Property Name=\"ResourceWork\" Type=\"Edm.Decimal\" Nullable=\"false\" /><Pr" +
                "operty Name=\"ScenarioName\" Type=\"Edm.String\" /><Property Name=\"Status\" Type=\"Edm.Byte\" " +
                "Nullable=\"false\" /><NavigationProperty Name=\"Project\" Relationship=\"ReportingData.Resour" +
                "ceScenarioProject_Project\" ToRole=\"Project\" FromRole=\"ResourceScenarioProject\" /><Navigat" +
                "ionProperty Name=\"Analysis\" Relationship=\"ReportingData.ResourceScenarioProject_Analysis\" " +
                "ToRole=\"Analysis\" FromRole=\"ResourceScenarioProject\" /><NavigationProperty Name=\"CostCons" +
                "traintScenario\" Relationship=\"ReportingData.ResourceScenarioProject_CostConstraintScenario\" " +
                "ToRole=\"CostConstraintScenario\" FromRole=\"ResourceScenarioProject\" /><NavigationProperty Na" +
                "me=\"ResourceConstraintScenario\" Relationship=\"ReportingData.ResourceConstraintScenario_Reso" +
                "urceScenarioProjects_ResourceScenarioProject_ResourceConstraintScenario\" ToRole=\"ResourceCo" +
                "nstraintScenario_ResourceScenarioProjects\" FromRole=\"ResourceScenarioProject_ResourceConstr" +
                "aintScenario\" /></EntityType><Association Name=\"Project_AssignmentBaselines_AssignmentBaseli" +
                "ne_Project\"><End Type=\"ReportingData.AssignmentBaseline\" Role=\"AssignmentBaseline_Project" +
                "\" Multiplicity=\"*\" /><End Type=\"ReportingData.Project\" Role=\"Project_AssignmentBaselines" +
                "\" Multiplicity=\"0..1\" /></Association><Association Name=\"Project_Assignments_Assignment_P" +
                "roject\"><End Type=\"ReportingData.Assignment\" Role=\"Assignment_Project\" Multiplicity=\"*\" /" +
                "><End Type=\"ReportingData.Project\" Role=\"Project_Assignments\" Multiplicity=\"0..1\" /></Ass" +
                "ociation><Association Name=\"Project_Deliverables_Deliverable_Project\"><End Type=\"ReportingD" +
                "ata.Deliverable\" Role=\"Deliverable_Project\" Multiplicity=\"*\" /><End Type=\"ReportingData.P" +
                "roject\" Role=\"Project_Deliverables\" Multiplicity=\"0..1\" /></Association><Association Name" +
                "=\"Project_Dependencies_Deliverable_DependentProjects\"><End Type=\"ReportingData.Deliverable" +
                "\" Role=\"Deliverable_DependentProjects\" Multiplicity=\"*\" /><End Type=\"ReportingData.Proje" +
                "ct\" Role=\"Project_Dependencies\" Multiplicity=\"*\" /></Association><Association Name=\"Proje" +
                "ct_Issues_Issue_Project\"><End Type=\"ReportingData.Issue\" Role=\"Issue_Project\" Multiplicit" +
                "y=\"*\" /><End Type=\"ReportingData.Project\" Role=\"Project_Issues\" Multiplicity=\"0..1\" /><" +
                "/Association><Association Name=\"Project_Risks_Risk_Project\"><End Type=\"ReportingData.Risk\"" +
                " Role=\"Risk_Project\" Multiplicity=\"*\" /><End Type=\"ReportingData.Project\" Role=\"Project" +
                "_Risks\" Multiplicity=\"0..1\" /></Association><Association Name=\"Project_StagesInfo_Project" +
                "WorkflowStageData_Project\"><End Type=\"ReportingData.ProjectWorkflowStageData\" Role=\"Projec" +
                "tWorkflowStageData_Project\" Multiplicity=\"*\" /><End Type=\"ReportingData.Project\" Role=\"P" +
                "roject_StagesInfo\" Multiplicity=\"0..1\" /></Association><Association Name=\"Project_Tasks_Ta" +
                "sk_Project\"><End Type=\"ReportingData.Task\" Role=\"Task_Project\" Multiplicity=\"*\" /><End T" +
                "ype=\"ReportingData.Project\" Role=\"Project_Tasks\" Multiplicity=\"0..1\" /></Association><As" +
                "sociation Name=\"ProjectBaseline_Project\"><End Type=\"ReportingData.ProjectBaseline\" Role=\"" +
                "ProjectBaseline\" Multiplicity=\"*\" /><End Type=\"ReportingData.Project\" Role=\"Project\" Mul" +
                "tiplicity=\"0..1\" /></Association><Association Name=\"AssignmentBaseline_Assignment_Assignme" +
                "nt_Baseline\"><End Type=\"ReportingData.Assignment\" Role=\"Assignment_Baseline\" Multiplicity" +
                "=\"0..1\" /><End Type=\"ReportingData.AssignmentBaseline\" Role=\"AssignmentBaseline_Assignmen" +
                "t\" Multiplicity=\"*\" /></Association><Association Name=\"AssignmentBaseline_AssignmentBaseli" +
                "neTimephasedDataSet_AssignmentBaselineTimephasedData_Baseline\"><End Type=\"ReportingData.Ass" +
                "ignmentBaselineTimephasedData\" Role=\"AssignmentBaselineTimephasedData_Baseline\" Multiplicit" +
                "y=\"*\" /><End Type=\"ReportingData.AssignmentBaseline\" Role=\"AssignmentBaseline_Assignment" +
                "BaselineTimephasedDataSet\" Multiplicity=\"0..1\" /></Association><Association Name=\"Assignme" +
                "ntBaseline_Task_Task_AssignmentsBaselines\"><End Type=\"ReportingData.Task\" Role=\"Task_Assig" +
                "nmentsBaselines\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.AssignmentBaseline\" Role=" +
                "\"AssignmentBaseline_Task\" Multiplicity=\"*\" /></Association><Association Name=\"Assignment" +
                "BaselineTimephasedData_Assignment\"><End Type=\"ReportingData.AssignmentBaselineTimephasedDat" +
                "a\" Role=\"AssignmentBas";
            /// <summary>
            /// Continues the associations from the assignment baseline timephased links through the
            /// task timephased links. Several here have * on both ends, making many-to-many links:
            /// Deliverable_DependentTasks, Deliverable_ParentProjects, Deliverable_ParentTasks,
            /// Issue_RelatedRisks_Risk_RelatedIssues, Issue_Tasks_Task_Issues,
            /// Risk_Tasks_Task_Risks and the TaskBaseline to TaskBaselineTimephasedData
            /// association. Issue_SubIssues and Risk_SubRisks relate a type to itself and tell the
            /// two ends apart only by role name, Issue against SubIssues and Risk against SubRisks.
            /// The part stops at Multiplici inside the TimesheetLine_ApproverResource association.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart11 = "elineTimephasedData\" Multiplicity=\"*\" /><End Type=\"ReportingData.Assignment\" Role=\"Assignment" +
                "\" Multiplicity=\"0..1\" /></Association><Association Name=\"AssignmentBaselineTimephasedData" +
                "_Project\"><End Type=\"ReportingData.Project\" Role=\"Project\" Multiplicity=\"0..1\" /><End T" +
                "ype=\"ReportingData.AssignmentBaselineTimephasedData\" Role=\"AssignmentBaselineTimephasedData" +
                "\" Multiplicity=\"*\" /></Association><Association Name=\"AssignmentBaselineTimephasedData_Tas" +
                "ks_Task_AssignmentsBaselineTimephasedData\"><End Type=\"ReportingData.Task\" Role=\"Task_Assig" +
                "nmentsBaselineTimephasedData\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.AssignmentBas" +
                "elineTimephasedData\" Role=\"AssignmentBaselineTimephasedData_Tasks\" Multiplicity=\"*\" /></As" +
                "sociation><Association Name=\"AssignmentTimephasedData_Assignment_Assignment_TimephasedData\">" +
                "<End Type=\"ReportingData.Assignment\" Role=\"Assignment_TimephasedData\" Multiplicity=\"0..1\"" +
                " /><End Type=\"ReportingData.AssignmentTimephasedData\" Role=\"AssignmentTimephasedData_Assign" +
                "ment\" Multiplicity=\"*\" /></Association><Association Name=\"AssignmentTimephasedData_Projec" +
                "t\"><End Type=\"ReportingData.Project\" Role=\"Project\" Multiplicity=\"0..1\" /><End Type=\"Re" +
                "portingData.AssignmentTimephasedData\" Role=\"AssignmentTimephasedData\" Multiplicity=\"*\" /><" +
                "/Association><Association Name=\"AssignmentTimephasedData_Task\"><End Type=\"ReportingData.Tas" +
                "k\" Role=\"Task\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.AssignmentTimephasedData\" " +
                "Role=\"AssignmentTimephasedData\" Multiplicity=\"*\" /></Association><Association Name=\"Delive" +
                "rable_DependentTasks\"><End Type=\"ReportingData.Task\" Role=\"DependentTasks\" Multiplicity=\"" +
                "*\" /><End Type=\"ReportingData.Deliverable\" Role=\"Deliverable\" Multiplicity=\"*\" /></Associ" +
                "ation><Association Name=\"Deliverable_ParentProjects\"><End Type=\"ReportingData.Project\" Rol" +
                "e=\"ParentProjects\" Multiplicity=\"*\" /><End Type=\"ReportingData.Deliverable\" Role=\"Delive" +
                "rable\" Multiplicity=\"*\" /></Association><Association Name=\"Deliverable_ParentTasks\"><End T" +
                "ype=\"ReportingData.Task\" Role=\"ParentTasks\" Multiplicity=\"*\" /><End Type=\"ReportingData" +
                ".Deliverable\" Role=\"Deliverable\" Multiplicity=\"*\" /></Association><Association Name=\"Issu" +
                "e_RelatedRisks_Risk_RelatedIssues\"><End Type=\"ReportingData.Risk\" Role=\"Risk_RelatedIssues" +
                "\" Multiplicity=\"*\" /><End Type=\"ReportingData.Issue\" Role=\"Issue_RelatedRisks\" Multiplic" +
                "ity=\"*\" /></Association><Association Name=\"Issue_Tasks_Task_Issues\"><End Type=\"ReportingD" +
                "ata.Task\" Role=\"Task_Issues\" Multiplicity=\"*\" /><End Type=\"ReportingData.Issue\" Role=\"I" +
                "ssue_Tasks\" Multiplicity=\"*\" /></Association><Association Name=\"Issue_SubIssues\"><End Typ" +
                "e=\"ReportingData.Issue\" Role=\"SubIssues\" Multiplicity=\"*\" /><End Type=\"ReportingData.Iss" +
                "ue\" Role=\"Issue\" Multiplicity=\"*\" /></Association><Association Name=\"IssueTaskAssociatio" +
                "n_Issue\"><End Type=\"ReportingData.IssueTaskAssociation\" Role=\"IssueTaskAssociation\" Multi" +
                "plicity=\"*\" /><End Type=\"ReportingData.Issue\" Role=\"Issue\" Multiplicity=\"0..1\" /></Associ" +
                "ation><Association Name=\"IssueTaskAssociation_Task\"><End Type=\"ReportingData.Task\" Role=\"T" +
                "ask\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.IssueTaskAssociation\" Role=\"IssueTask" +
                "Association\" Multiplicity=\"*\" /></Association><Association Name=\"IssueTaskAssociation_Proj" +
                "ect\"><End Type=\"ReportingData.Project\" Role=\"Project\" Multiplicity=\"0..1\" /><End Type=" +
                "\"ReportingData.IssueTaskAssociation\" Role=\"IssueTaskAssociation\" Multiplicity=\"*\" /></As" +
                "sociation><Association Name=\"IssueTaskAssociation_RelatedProject\"><End Type=\"ReportingData" +
                ".Project\" Role=\"RelatedProject\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.IssueTask" +
                "Association\" Role=\"IssueTaskAssociation\" Multiplicity=\"*\" /></Association><Association Na" +
                "me=\"RiskTaskAssociation_Risk\"><End Type=\"ReportingData.RiskTaskAssociation\" Role=\"RiskTas" +
                "kAssociation\" Multiplicity=\"*\" /><End Type=\"ReportingData.Risk\" Role=\"Risk\" Multiplicity" +
                "=\"0..1\" /></Association><Association Name=\"RiskTaskAssociation_Task\"><End Type=\"Reporting" +
                "Data.Task\" Role=\"Task\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.RiskTaskAssociation" +
                "\" Role=\"RiskTaskAssociation\" Multiplicity=\"*\" /></Association><Association Name=\"RiskTask" +
                "Association_Project\"><End Type=\"ReportingData.RiskTaskAssociation\" Role=\"RiskTaskAssociat" +
                "ion\" Multiplicity=\"*\" /><End Type=\"ReportingData.Project\" Role=\"Project\" Multiplicity=" +
                "\"0..1\" /></Association><Association Name=\"RiskTaskAssociation_RelatedProject\"><End Type=" +
                "\"ReportingData.RiskTaskAssociation\" Role=\"RiskTaskAssociation\" Multiplicity=\"*\" /><End " +
                "Type=\"ReportingData.Project\" Role=\"RelatedProject\" Multiplicity=\"0..1\" /></Association>" +
                "<Association Name=\"ResourceTimephasedData_Resource_Resource_TimephasedInfoDataSet\"><End Type" +
                "=\"ReportingData.Resource\" Role=\"Resource_TimephasedInfoDataSet\" Multiplicity=\"0..1\" /><E" +
                "nd Type=\"ReportingData.ResourceTimephasedData\" Role=\"ResourceTimephasedData_Resource\" Mult" +
                "iplicity=\"*\" /></Association><Association Name=\"Risk_SubRisks\"><End Type=\"ReportingData.Ri" +
                "sk\" Role=\"SubRisks\" Multiplicity=\"*\" /><End Type=\"ReportingData.Risk\" Role=\"Risk\" Multip" +
                "licity=\"*\" /></Association><Association Name=\"Risk_Tasks_Task_Risks\"><End Type=\"ReportingDa" +
                "ta.Task\" Role=\"Task_Risks\" Multiplicity=\"*\" /><End Type=\"ReportingData.Risk\" Role=\"Risk_T" +
                "asks\" Multiplicity=\"*\" /></Association><Association Name=\"TaskBaseline_Project\"><End Type" +
                "=\"ReportingData.TaskBaseline\" Role=\"TaskBaseline\" Multiplicity=\"*\" /><End Type=\"Reportin" +
                "gData.Project\" Role=\"Project\" Multiplicity=\"0..1\" /></Association><Association Name=\"Task" +
                "Baseline_Task_Task_Baselines\"><End Type=\"ReportingData.Task\" Role=\"Task_Baselines\" Multipl" +
                "icity=\"0..1\" /><End Type=\"ReportingData.TaskBaseline\" Role=\"TaskBaseline_Task\" Multiplici" +
                "ty=\"*\" /></Association><Association Name=\"TaskBaseline_TaskBaselineTimephasedDataSet_TaskBa" +
                "selineTimephasedData_TaskBaselines\"><End Type=\"ReportingData.TaskBaselineTimephasedData\" Ro" +
                "le=\"TaskBaselineTimephasedData_TaskBaselines\" Multiplicity=\"*\" /><End Type=\"ReportingData" +
                ".TaskBaseline\" Role=\"TaskBaseline_TaskBaselineTimephasedDataSet\" Multiplicity=\"*\" /></Asso" +
                "ciation><Association Name=\"TaskBaselineTimephasedData_Project\"><End Type=\"ReportingData.Tas" +
                "kBaselineTimephasedData\" Role=\"TaskBaselineTimephasedData\" Multiplicity=\"*\" /><End Type=" +
                "\"ReportingData.Project\" Role=\"Project\" Multiplicity=\"0..1\" /></Association><Association " +
                "Name=\"TaskBaselineTimephasedData_Task_Task_BaselinesTimephasedDataSet\"><End Type=\"Reporting" +
                "Data.Task\" Role=\"Task_BaselinesTimephasedDataSet\" Multiplicity=\"0..1\" /><End Type=\"Report" +
                "ingData.TaskBaselineTimephasedData\" Role=\"TaskBaselineTimephasedData_Task\" Multiplicity=\"*" +
                "\" /></Association><Association Name=\"TaskTimephasedData_Project\"><End Type=\"ReportingData." +
                "TaskTimephasedData\" Role=\"TaskTimephasedData\" Multiplicity=\"*\" /><End Type=\"ReportingDat" +
                "a.Project\" Role=\"Project\" Multiplicity=\"0..1\" /></Association><Association Name=\"TaskTime" +
                "phasedData_Task_Task_TimephasedInfo\"><End Type=\"ReportingData.Task\" Role=\"Task_TimephasedI" +
                "nfo\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.TaskTimephasedData\" Role=\"TaskTimepha" +
                "sedData_Task\" Multiplicity=\"*\" /></Association><Association Name=\"TimesheetLine_Actuals_Ti" +
                "mesheetLineActualData_TimesheetLine\"><End Type=\"ReportingData.TimesheetLineActualData\" Rol" +
                "e=\"TimesheetLineActualData_TimesheetLine\" Multiplicity=\"*\" /><End Type=\"ReportingData.Tim" +
                "esheetLine\" Role=\"TimesheetLine_Actuals\" Multiplicity=\"0..1\" /></Association><Association" +
                " Name=\"TimesheetLine_ApproverResource\"><End Type=\"ReportingData.TimesheetLine\" Role=\"Times" +
                "heetLine\" Multiplicity=\"*\" /><End Type=\"ReportingData.Resource\" Role=\"ApproverResource\" M" +
                "ultiplici";
            /// <summary>
            /// Finishes TimesheetLine_ApproverResource with 0..1 on the Resource side, then adds
            /// the timesheet, timesheet class, actual data, assignment-to-resource and
            /// assignment-to-task associations. In Timesheet_Periods, TimesheetPeriod has 0..1 and
            /// Timesheet has *, so despite the plural name Periods, each timesheet relates to at
            /// most one period. The business driver, prioritization and portfolio analysis
            /// associations follow. In these, Resource appears as the 0..1 end under distinct role
            /// names such as CreatedByResource and ModifiedByResource. The part is cut inside the
            /// Type value of a CostConstraintScenario end.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart12 = "ty=\"0..1\" /></Association><Association Name=\"TimesheetLine_Timesheet_Timesheet_Lines\"><End Typ" +
                "e=\"ReportingData.Timesheet\" Role=\"Timesheet_Lines\" Multiplicity=\"0..1\" /><End Type=\"Rep" +
                "ortingData.TimesheetLine\" Role=\"TimesheetLine_Timesheet\" Multiplicity=\"*\" /></Association>" +
                "<Association Name=\"TimesheetLine_TimesheetClass\"><End Type=\"ReportingData.TimesheetLine\" Ro" +
                "le=\"TimesheetLine\" Multiplicity=\"*\" /><End Type=\"ReportingData.TimesheetClass\" Role=\"Time" +
                "sheetClass\" Multiplicity=\"0..1\" /></Association><Association Name=\"TimesheetLineActualData_" +
                "LastChangedByResource\"><End Type=\"ReportingData.TimesheetLineActualData\" Role=\"TimesheetLin" +
                "eActualData\" Multiplicity=\"*\" /><End Type=\"ReportingData.Resource\" Role=\"LastChangedByRes" +
                "ource\" Multiplicity=\"0..1\" /></Association><Association Name=\"TimesheetLineActualData_Time" +
                "\"><End Type=\"ReportingData.TimesheetLineActualData\" Role=\"TimesheetLineActualData\" Multipl" +
                "icity=\"*\" /><End Type=\"ReportingData.Time\" Role=\"Time\" Multiplicity=\"0..1\" /></Associati" +
                "on><Association Name=\"Assignment_Resource_Resource_Assignments\"><End Type=\"ReportingData.Re" +
                "source\" Role=\"Resource_Assignments\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.Assign" +
                "ment\" Role=\"Assignment_Resource\" Multiplicity=\"*\" /></Association><Association Name=\"Assi" +
                "gnment_Task_Task_Assignments\"><End Type=\"ReportingData.Task\" Role=\"Task_Assignments\" Multi" +
                "plicity=\"0..1\" /><End Type=\"ReportingData.Assignment\" Role=\"Assignment_Task\" Multiplicity" +
                "=\"*\" /></Association><Association Name=\"Timesheet_Periods\"><End Type=\"ReportingData.Timesh" +
                "eetPeriod\" Role=\"Periods\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.Timesheet\" Role" +
                "=\"Timesheet\" Multiplicity=\"*\" /></Association><Association Name=\"BusinessDriver_CreatedBy" +
                "Resource\"><End Type=\"ReportingData.Resource\" Role=\"CreatedByResource\" Multiplicity=\"0..1" +
                "\" /><End Type=\"ReportingData.BusinessDriver\" Role=\"BusinessDriver\" Multiplicity=\"*\" /></A" +
                "ssociation><Association Name=\"BusinessDriver_Departments_BusinessDriverDepartment_BusinessDr" +
                "iver\"><End Type=\"ReportingData.BusinessDriverDepartment\" Role=\"BusinessDriverDepartment_Bus" +
                "inessDriver\" Multiplicity=\"*\" /><End Type=\"ReportingData.BusinessDriver\" Role=\"BusinessDr" +
                "iver_Departments\" Multiplicity=\"0..1\" /></Association><Association Name=\"BusinessDriver_Mod" +
                "ifiedByResource\"><End Type=\"ReportingData.Resource\" Role=\"ModifiedByResource\" Multiplicit" +
                "y=\"0..1\" /><End Type=\"ReportingData.BusinessDriver\" Role=\"BusinessDriver\" Multiplicity=\"*" +
                "\" /></Association><Association Name=\"Prioritization_CreatedByResource\"><End Type=\"Reportin" +
                "gData.Resource\" Role=\"CreatedByResource\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.P" +
                "rioritization\" Role=\"Prioritization\" Multiplicity=\"*\" /></Association><Association Name=" +
                "\"Prioritization_ModifiedByResource\"><End Type=\"ReportingData.Resource\" Role=\"ModifiedByRe" +
                "source\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.Prioritization\" Role=\"Prioritizat" +
                "ion\" Multiplicity=\"*\" /></Association><Association Name=\"Prioritization_Prioritization" +
                "Drivers_PrioritizationDriver_Prioritization\"><End Type=\"ReportingData.PrioritizationDriver" +
                "\" Role=\"PrioritizationDriver_Prioritization\" Multiplicity=\"*\" /><End Type=\"ReportingData" +
                ".Prioritization\" Role=\"Prioritization_PrioritizationDrivers\" Multiplicity=\"0..1\" /></Assoc" +
                "iation><Association Name=\"Prioritization_PrioritizationDriverRelations_PrioritizationDriverR" +
                "elation_Prioritization\"><End Type=\"ReportingData.PrioritizationDriverRelation\" Role=\"Prior" +
                "itizationDriverRelation_Prioritization\" Multiplicity=\"*\" /><End Type=\"ReportingData.Priori" +
                "tization\" Role=\"Prioritization_PrioritizationDriverRelations\" Multiplicity=\"0..1\" /></Asso" +
                "ciation><Association Name=\"PrioritizationDriver_BusinessDriver\"><End Type=\"ReportingData.Pr" +
                "ioritizationDriver\" Role=\"PrioritizationDriver\" Multiplicity=\"*\" /><End Type=\"ReportingDa" +
                "ta.BusinessDriver\" Role=\"BusinessDriver\" Multiplicity=\"0..1\" /></Association><Association Na" +
                "me=\"PrioritizationDriverRelation_BusinessDriver1\"><End Type=\"ReportingData.Prioritization" +
                "DriverRelation\" Role=\"PrioritizationDriverRelation\" Multiplicity=\"*\" /><End Type=\"Reporti" +
                "ngData.BusinessDriver\" Role=\"BusinessDriver1\" Multiplicity=\"0..1\" /></Association><Associ" +
                "ation Name=\"PrioritizationDriverRelation_BusinessDriver2\"><End Type=\"ReportingData.Prioriti" +
                "zationDriverRelation\" Role=\"PrioritizationDriverRelation\" Multiplicity=\"*\" /><End Type=\"R" +
                "eportingData.BusinessDriver\" Role=\"BusinessDriver2\" Multiplicity=\"0..1\" /></Association><" +
                "Association Name=\"PortfolioAnalysis_CreatedByResource\"><End Type=\"ReportingData.Resource\" " +
                "Role=\"CreatedByResource\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.PortfolioAnalysis" +
                "\" Role=\"PortfolioAnalysis\" Multiplicity=\"*\" /></Association><Association Name=\"Portfolio" +
                "Analysis_ModifiedByResource\"><End Type=\"ReportingData.Resource\" Role=\"ModifiedByResource\" M" +
                "ultiplicity=\"0..1\" /><End Type=\"ReportingData.PortfolioAnalysis\" Role=\"PortfolioAnalysis\"" +
                " Multiplicity=\"*\" /></Association><Association Name=\"PortfolioAnalysis_Prioritization\"><End " +
                "Type=\"ReportingData.Prioritization\" Role=\"Prioritization\" Multiplicity=\"0..1\" /><End Type" +
                "=\"ReportingData.PortfolioAnalysis\" Role=\"PortfolioAnalysis\" Multiplicity=\"*\" /></Associati" +
                "on><Association Name=\"PortfolioAnalysis_AnalysisProjects_PortfolioAnalysisProject_Analysis" +
                "\"><End Type=\"ReportingData.PortfolioAnalysisProject\" Role=\"PortfolioAnalysisProject_Analys" +
                "is\" Multiplicity=\"*\" /><End Type=\"ReportingData.PortfolioAnalysis\" Role=\"PortfolioAnalysis" +
                "_AnalysisProjects\" Multiplicity=\"0..1\" /></Association><Association Name=\"PortfolioAnalysis" +
                "_CostConstraintScenarios_CostConstraintScenario_Analysis\"><End Type=\"ReportingData.CostCons" +
                "traintScenario\" Role=\"CostConstraintScenario_Analysis\" Multiplicity=\"*\" /><End Type=\"Repo" +
                "rtingData.PortfolioAnalysis\" Role=\"PortfolioAnalysis_CostConstraintScenarios\" Multiplicity=" +
                "\"0..1\" /></Association><Association Name=\"PortfolioAnalysis_ResourceConstraintScenarios_Res" +
                "ourceConstraintScenario_Analysis\"><End Type=\"ReportingData.ResourceConstraintScenario\" Role" +
                "=\"ResourceConstraintScenario_Analysis\" Multiplicity=\"*\" /><End Type=\"ReportingData.Portfol" +
                "ioAnalysis\" Role=\"PortfolioAnalysis_ResourceConstraintScenarios\" Multiplicity=\"0..1\" /></" +
                "Association><Association Name=\"PortfolioAnalysisProject_Project\"><End Type=\"ReportingData.P" +
                "roject\" Role=\"Project\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.PortfolioAnalysisPr" +
                "oject\" Role=\"PortfolioAnalysisProject\" Multiplicity=\"*\" /></Association><Association Name" +
                "=\"CostConstraintScenario_CreatedByResource\"><End Type=\"ReportingData.Resource\" Role=\"Creat" +
                "edByResource\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.CostConstraintScenario\" Role=" +
                "\"CostConstraintScenario\" Multiplicity=\"*\" /></Association><Association Name=\"CostConstra" +
                "intScenario_ModifiedByResource\"><End Type=\"ReportingData.Resource\" Role=\"ModifiedByResourc" +
                "e\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.CostConstraintScenario\" Role=\"CostCons" +
                "traintScenario\" Multiplicity=\"*\" /></Association><Association Name=\"CostConstraintScenario" +
                "_ResourceConstraintScenarios_ResourceConstraintScenario_CostConstraintScenario\"><End Type=" +
                "\"ReportingData.ResourceConstraintScenario\" Role=\"ResourceConstraintScenario_CostConstraint" +
                "Scenario\" Multiplicity=\"*\" /><End Type=\"ReportingData.CostConstraintScenario\" Role=\"CostC" +
                "onstraintScenario_ResourceConstraintScenarios\" Multiplicity=\"0..1\" /></Association><Associ" +
                "ation Name=\"CostConstraintScenario_CostScenarioProjects_CostScenarioProject_CostConstraintSc" +
                "enario\"><End Type=\"ReportingData.CostScenarioProject\" Role=\"CostScenarioProject_CostConstr" +
                "aintScenario\" Multiplicity=\"*\" /><End Type=\"Reportin";
            /// <summary>
            /// Completes the last associations and closes the first Schema. A second Schema with a
            /// different namespace holds the EntityContainer named ReportingData, marked as the
            /// default container. Its EntitySet elements refer to types by qualified names such as
            /// ReportingData.Project, so they must stay in step with the first Schema's namespace.
            /// In OData the entity set names, for example Projects or TimeSet, are the resource
            /// paths that clients address. AssociationSet elements then begin, each binding the two
            /// roles of one Association to entity sets. The part ends inside the name
            /// ReportingData.Project_StagesInfo_ProjectWorkflowStageData_Project.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart13 = "gData.CostConstraintScenario\" Role=\"CostConstraintScenario_CostScenarioProjects\" Multiplicity=\"0..1\"" +
                " /></Association><Association Name=\"ResourceConstraintScenario_CreatedByResource\"><End Type" +
                "=\"ReportingData.ResourceConstraintScenario\" Role=\"ResourceConstraintScenario\" Multiplicity" +
                "=\"*\" /><End Type=\"ReportingData.Resource\" Role=\"CreatedByResource\" Multiplicity=\"0..1\" /" +
                "></Association><Association Name=\"ResourceConstraintScenario_ModifiedByResource\"><End Type=" +
                "\"ReportingData.ResourceConstraintScenario\" Role=\"ResourceConstraintScenario\" Multiplicity" +
                "=\"*\" /><End Type=\"ReportingData.Resource\" Role=\"ModifiedByResource\" Multiplicity=\"0..1\"" +
                " /></Association><Association Name=\"ResourceConstraintScenario_ResourceScenarioProjects_Reso" +
                "urceScenarioProject_ResourceConstraintScenario\"><End Type=\"ReportingData.ResourceScenarioPr" +
                "oject\" Role=\"ResourceScenarioProject_ResourceConstraintScenario\" Multiplicity=\"*\" /><End " +
                "Type=\"ReportingData.ResourceConstraintScenario\" Role=\"ResourceConstraintScenario_ResourceS" +
                "cenarioProjects\" Multiplicity=\"0..1\" /></Association><Association Name=\"CostScenarioProject" +
                "_Project\"><End Type=\"ReportingData.Project\" Role=\"Project\" Multiplicity=\"0..1\" /><End Ty" +
                "pe=\"ReportingData.CostScenarioProject\" Role=\"CostScenarioProject\" Multiplicity=\"*\" /></As" +
                "sociation><Association Name=\"CostScenarioProject_Analysis\"><End Type=\"ReportingData.Portfol" +
                "ioAnalysis\" Role=\"Analysis\" Multiplicity=\"0..1\" /><End Type=\"ReportingData.CostScenarioPr" +
                "oject\" Role=\"CostScenarioProject\" Multiplicity=\"*\" /></Association><Association Name=\"Res" +
                "ourceScenarioProject_Project\"><End Type=\"ReportingData.ResourceScenarioProject\" Role=\"Resou" +
                "rceScenarioProject\" Multiplicity=\"*\" /><End Type=\"ReportingData.Project\" Role=\"Project\" Mu" +
                "ltiplicity=\"0..1\" /></Association><Association Name=\"ResourceScenarioProject_Analysis\"><End" +
                " Type=\"ReportingData.ResourceScenarioProject\" Role=\"ResourceScenarioProject\" Multiplicity=" +
                "\"*\" /><End Type=\"ReportingData.PortfolioAnalysis\" Role=\"Analysis\" Multiplicity=\"0..1\" />" +
                "</Association><Association Name=\"ResourceScenarioProject_CostConstraintScenario\"><End Type=" +
                "\"ReportingData.ResourceScenarioProject\" Role=\"ResourceScenarioProject\" Multiplicity=\"*\" />" +
                "<End Type=\"ReportingData.CostConstraintScenario\" Role=\"CostConstraintScenario\" Multiplicity" +
                "=\"0..1\" /></Association></Schema><Schema Namespace=\"Microsoft.Office.Project.Server\" xmlns=" +
                "\"http://schemas.microsoft.com/ado/2007/05/edm\"><EntityContainer Name=\"ReportingData\" m:IsD" +
                "efaultEntityContainer=\"true\"><EntitySet Name=\"Projects\" EntityType=\"ReportingData.Project" +
                "\" /><EntitySet Name=\"ProjectBaselines\" EntityType=\"ReportingData.ProjectBaseline\" /><Entit" +
                "ySet Name=\"AssignmentBaselines\" EntityType=\"ReportingData.AssignmentBaseline\" /><EntitySet" +
                " Name=\"AssignmentBaselineTimephasedDataSet\" EntityType=\"ReportingData.AssignmentBaselineTim" +
                "ephasedData\" /><EntitySet Name=\"AssignmentTimephasedDataSet\" EntityType=\"ReportingData.Assi" +
                "gnmentTimephasedData\" /><EntitySet Name=\"Deliverables\" EntityType=\"ReportingData.Deliverab" +
                "le\" /><EntitySet Name=\"Issues\" EntityType=\"ReportingData.Issue\" /><EntitySet Name=\"IssueT" +
                "askAssociations\" EntityType=\"ReportingData.IssueTaskAssociation\" /><EntitySet Name=\"RiskTaskA" +
                "ssociations\" EntityType=\"ReportingData.RiskTaskAssociation\" /><EntitySet Name=\"ProjectWorkf" +
                "lowStageDataSet\" EntityType=\"ReportingData.ProjectWorkflowStageData\" /><EntitySet Name=\"Res" +
                "ourceTimephasedDataSet\" EntityType=\"ReportingData.ResourceTimephasedData\" /><EntitySet Name" +
                "=\"Risks\" EntityType=\"ReportingData.Risk\" /><EntitySet Name=\"TaskBaselines\" EntityType=\"Re" +
                "portingData.TaskBaseline\" /><EntitySet Name=\"TaskBaselineTimephasedDataSet\" EntityType=\"Repo" +
                "rtingData.TaskBaselineTimephasedData\" /><EntitySet Name=\"TaskTimephasedDataSet\" EntityType=" +
                "\"ReportingData.TaskTimephasedData\" /><EntitySet Name=\"TimeSet\" EntityType=\"ReportingData.Ti" +
                "me\" /><EntitySet Name=\"TimesheetLines\" EntityType=\"ReportingData.TimesheetLine\" /><EntitySe" +
                "t Name=\"TimesheetLineActualDataSet\" EntityType=\"ReportingData.TimesheetLineActualData\" /><E" +
                "ntitySet Name=\"Assignments\" EntityType=\"ReportingData.Assignment\" /><EntitySet Name=\"Resou" +
                "rces\" EntityType=\"ReportingData.Resource\" /><EntitySet Name=\"Timesheets\" EntityType=\"Repor" +
                "tingData.Timesheet\" /><EntitySet Name=\"TimesheetClasses\" EntityType=\"ReportingData.Timeshee" +
                "tClass\" /><EntitySet Name=\"TimesheetPeriods\" EntityType=\"ReportingData.TimesheetPeriod\" /><" +
                "EntitySet Name=\"Tasks\" EntityType=\"ReportingData.Task\" /><EntitySet Name=\"BusinessDrivers\"" +
                " EntityType=\"ReportingData.BusinessDriver\" /><EntitySet Name=\"BusinessDriverDepartments\" En" +
                "tityType=\"ReportingData.BusinessDriverDepartment\" /><EntitySet Name=\"Prioritizations\" Entit" +
                "yType=\"ReportingData.Prioritization\" /><EntitySet Name=\"PrioritizationDrivers\" EntityType=" +
                "\"ReportingData.PrioritizationDriver\" /><EntitySet Name=\"PrioritizationDriverRelations\" Enti" +
                "tyType=\"ReportingData.PrioritizationDriverRelation\" /><EntitySet Name=\"PortfolioAnalyses\" E" +
                "ntityType=\"ReportingData.PortfolioAnalysis\" /><EntitySet Name=\"PortfolioAnalysisProjects\" E" +
                "ntityType=\"ReportingData.PortfolioAnalysisProject\" /><EntitySet Name=\"CostConstraintScenario" +
                "s\" EntityType=\"ReportingData.CostConstraintScenario\" /><EntitySet Name=\"ResourceConstraintSc" +
                "enarios\" EntityType=\"ReportingData.ResourceConstraintScenario\" /><EntitySet Name=\"CostScena" +
                "rioProjects\" EntityType=\"ReportingData.CostScenarioProject\" /><EntitySet Name=\"ResourceScena" +
                "rioProjects\" EntityType=\"ReportingData.ResourceScenarioProject\" /><AssociationSet Name=\"Rel" +
                "ation_AssignmentBaselines_Project_Projects_AssignmentBaselines_Projects_AssignmentBaselines_" +
                "AssignmentBaselines_Project\" Association=\"ReportingData.Project_AssignmentBaselines_Assignm" +
                "entBaseline_Project\"><End Role=\"Project_AssignmentBaselines\" EntitySet=\"Projects\" /><End " +
                "Role=\"AssignmentBaseline_Project\" EntitySet=\"AssignmentBaselines\" /></AssociationSet><Asso" +
                "ciationSet Name=\"Relation_Assignments_Project_Projects_Assignments_Projects_Assignments_Assi" +
                "gnments_Project\" Association=\"ReportingData.Project_Assignments_Assignment_Project\"><End Ro" +
                "le=\"Project_Assignments\" EntitySet=\"Projects\" /><End Role=\"Assignment_Project\" EntitySet=" +
                "\"Assignments\" /></AssociationSet><AssociationSet Name=\"Relation_Deliverables_Project_Projec" +
                "ts_Deliverables_Projects_Deliverables_Deliverables_Project\" Association=\"ReportingData.Proj" +
                "ect_Deliverables_Deliverable_Project\"><End Role=\"Project_Deliverables\" EntitySet=\"Projects" +
                "\" /><End Role=\"Deliverable_Project\" EntitySet=\"Deliverables\" /></AssociationSet><Associati" +
                "onSet Name=\"Relation_Deliverables_DependentProjects_Projects_Dependencies_Projects_Dependenc" +
                "ies_Deliverables_DependentProjects\" Association=\"ReportingData.Project_Dependencies_Deliver" +
                "able_DependentProjects\"><End Role=\"Project_Dependencies\" EntitySet=\"Projects\" /><End Role" +
                "=\"Deliverable_DependentProjects\" EntitySet=\"Deliverables\" /></AssociationSet><AssociationS" +
                "et Name=\"Relation_Issues_Project_Projects_Issues_Projects_Issues_Issues_Project\" Association" +
                "=\"ReportingData.Project_Issues_Issue_Project\"><End Role=\"Project_Issues\" EntitySet=\"Projec" +
                "ts\" /><End Role=\"Issue_Project\" EntitySet=\"Issues\" /></AssociationSet><AssociationSet Name" +
                "=\"Relation_Projects_Risks_Risks_Project_Risks_Project_Projects_Risks\" Association=\"Reportin" +
                "gData.Project_Risks_Risk_Project\"><End Role=\"Project_Risks\" EntitySet=\"Projects\" /><End Ro" +
                "le=\"Risk_Project\" EntitySet=\"Risks\" /></AssociationSet><AssociationSet Name=\"Relation_Pro" +
                "jectWorkflowStageDataSet_Project_Projects_StagesInfo_Projects_StagesInfo_ProjectWorkflowStage" +
                "DataSet_Project\" Association=\"ReportingData.Project_StagesInfo_ProjectWor";
            /// <summary>
            /// Continues the AssociationSet list. Names start with Relation_, FK_ or Ref_, but all
            /// three kinds have the same shape: an Association reference plus two End elements that
            /// map role names to entity sets. Ref_Issues_SubIssues_Issues binds both ends of the
            /// self-association to the Issues set, so sub-issue links stay within that one set.
            /// Each End Role must equal a Role of the referenced Association, and each EntitySet
            /// named must be declared in ModelPart13. The part stops in the middle of the resource
            /// timephased association set's name.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart14 = "kflowStageData_Project\"><End Role=\"Project_StagesInfo\" Entity" +
                "Set=\"Projects\" /><End Role=\"ProjectWorkflowStageData_Project\" EntitySet=\"ProjectWorkflowSt" +
                "ageDataSet\" /></AssociationSet><AssociationSet Name=\"Relation_Projects_Tasks_Tasks_Project_" +
                "Tasks_Project_Projects_Tasks\" Association=\"ReportingData.Project_Tasks_Task_Project\"><End R" +
                "ole=\"Project_Tasks\" EntitySet=\"Projects\" /><End Role=\"Task_Project\" EntitySet=\"Tasks\" /><" +
                "/AssociationSet><AssociationSet Name=\"FK_ProjectBaselines_Project_Project\" Association=\"Rep" +
                "ortingData.ProjectBaseline_Project\"><End Role=\"ProjectBaseline\" EntitySet=\"ProjectBaseline" +
                "s\" /><End Role=\"Project\" EntitySet=\"Projects\" /></AssociationSet><AssociationSet Name=\"Rel" +
                "ation_AssignmentBaselines_Assignment_Assignments_Baseline_Assignments_Baseline_AssignmentBas" +
                "elines_Assignment\" Association=\"ReportingData.AssignmentBaseline_Assignment_Assignment_Base" +
                "line\"><End Role=\"AssignmentBaseline_Assignment\" EntitySet=\"AssignmentBaselines\" /><End Ro" +
                "le=\"Assignment_Baseline\" EntitySet=\"Assignments\" /></AssociationSet><AssociationSet Name=\"" +
                "Relation_AssignmentBaselineTimephasedDataSet_Baseline_AssignmentBaselines_AssignmentBaselineT" +
                "imephasedDataSet_AssignmentBaselines_AssignmentBaselineTimephasedDataSet_AssignmentBaselineTi" +
                "mephasedDataSet_Baseline\" Association=\"ReportingData.AssignmentBaseline_AssignmentBaselineT" +
                "imephasedDataSet_AssignmentBaselineTimephasedData_Baseline\"><End Role=\"AssignmentBaseline_As" +
                "signmentBaselineTimephasedDataSet\" EntitySet=\"AssignmentBaselines\" /><End Role=\"Assignment" +
                "BaselineTimephasedData_Baseline\" EntitySet=\"AssignmentBaselineTimephasedDataSet\" /></Associ" +
                "ationSet><AssociationSet Name=\"Relation_AssignmentBaselines_Task_Tasks_AssignmentsBaselines_" +
                "Tasks_AssignmentsBaselines_AssignmentBaselines_Task\" Association=\"ReportingData.AssignmentB" +
                "aseline_Task_Task_AssignmentsBaselines\"><End Role=\"AssignmentBaseline_Task\" EntitySet=\"Ass" +
                "ignmentBaselines\" /><End Role=\"Task_AssignmentsBaselines\" EntitySet=\"Tasks\" /></Association" +
                "Set><AssociationSet Name=\"FK_AssignmentBaselineTimephasedDataSet_Assignment_Assignment\" Assoc" +
                "iation=\"ReportingData.AssignmentBaselineTimephasedData_Assignment\"><End Role=\"AssignmentBase" +
                "lineTimephasedData\" EntitySet=\"AssignmentBaselineTimephasedDataSet\" /><End Role=\"Assignment" +
                "\" EntitySet=\"Assignments\" /></AssociationSet><AssociationSet Name=\"FK_AssignmentBaselineTim" +
                "ephasedDataSet_Project_Project\" Association=\"ReportingData.AssignmentBaselineTimephasedData" +
                "_Project\"><End Role=\"AssignmentBaselineTimephasedData\" EntitySet=\"AssignmentBaselineTimeph" +
                "asedDataSet\" /><End Role=\"Project\" EntitySet=\"Projects\" /></AssociationSet><AssociationSe" +
                "t Name=\"Relation_AssignmentBaselineTimephasedDataSet_Tasks_Tasks_AssignmentsBaselineTimephas" +
                "edData_Tasks_AssignmentsBaselineTimephasedData_AssignmentBaselineTimephasedDataSet_Tasks\" Ass" +
                "ociation=\"ReportingData.AssignmentBaselineTimephasedData_Tasks_Task_AssignmentsBaselineTimep" +
                "hasedData\"><End Role=\"AssignmentBaselineTimephasedData_Tasks\" EntitySet=\"AssignmentBaseline" +
                "TimephasedDataSet\" /><End Role=\"Task_AssignmentsBaselineTimephasedData\" EntitySet=\"Tasks\" /" +
                "></AssociationSet><AssociationSet Name=\"Relation_AssignmentTimephasedDataSet_Assignment_Assi" +
                "gnments_TimephasedData_Assignments_TimephasedData_AssignmentTimephasedDataSet_Assignment\" Ass" +
                "ociation=\"ReportingData.AssignmentTimephasedData_Assignment_Assignment_TimephasedData\"><End" +
                " Role=\"AssignmentTimephasedData_Assignment\" EntitySet=\"AssignmentTimephasedDataSet\" /><End" +
                " Role=\"Assignment_TimephasedData\" EntitySet=\"Assignments\" /></AssociationSet><AssociationS" +
                "et Name=\"FK_AssignmentTimephasedDataSet_Project_Project\" Association=\"ReportingData.Assignm" +
                "entTimephasedData_Project\"><End Role=\"AssignmentTimephasedData\" EntitySet=\"AssignmentTimeph" +
                "asedDataSet\" /><End Role=\"Project\" EntitySet=\"Projects\" /></AssociationSet><AssociationSet" +
                " Name=\"FK_AssignmentTimephasedDataSet_Task_Task\" Association=\"ReportingData.AssignmentTimeph" +
                "asedData_Task\"><End Role=\"AssignmentTimephasedData\" EntitySet=\"AssignmentTimephasedDataSet" +
                "\" /><End Role=\"Task\" EntitySet=\"Tasks\" /></AssociationSet><AssociationSet Name=\"Ref_Delive" +
                "rables_DependentTasks_Tasks\" Association=\"ReportingData.Deliverable_DependentTasks\"><End Rol" +
                "e=\"Deliverable\" EntitySet=\"Deliverables\" /><End Role=\"DependentTasks\" EntitySet=\"Tasks\" /" +
                "></AssociationSet><AssociationSet Name=\"Ref_Deliverables_ParentProjects_Projects\" Associatio" +
                "n=\"ReportingData.Deliverable_ParentProjects\"><End Role=\"Deliverable\" EntitySet=\"Deliverabl" +
                "es\" /><End Role=\"ParentProjects\" EntitySet=\"Projects\" /></AssociationSet><AssociationSet Na" +
                "me=\"Ref_Deliverables_ParentTasks_Tasks\" Association=\"ReportingData.Deliverable_ParentTasks" +
                "\"><End Role=\"Deliverable\" EntitySet=\"Deliverables\" /><End Role=\"ParentTasks\" EntitySet=" +
                "\"Tasks\" /></AssociationSet><AssociationSet Name=\"Relation_Issues_RelatedRisks_Risks_Related" +
                "Issues_Risks_RelatedIssues_Issues_RelatedRisks\" Association=\"ReportingData.Issue_RelatedRisk" +
                "s_Risk_RelatedIssues\"><End Role=\"Issue_RelatedRisks\" EntitySet=\"Issues\" /><End Role=\"Risk" +
                "_RelatedIssues\" EntitySet=\"Risks\" /></AssociationSet><AssociationSet Name=\"Relation_Issues_T" +
                "asks_Tasks_Issues_Tasks_Issues_Issues_Tasks\" Association=\"ReportingData.Issue_Tasks_Task_Iss" +
                "ues\"><End Role=\"Issue_Tasks\" EntitySet=\"Issues\" /><End Role=\"Task_Issues\" EntitySet=\"Task" +
                "s\" /></AssociationSet><AssociationSet Name=\"Ref_Issues_SubIssues_Issues\" Association=\"Report" +
                "ingData.Issue_SubIssues\"><End Role=\"Issue\" EntitySet=\"Issues\" /><End Role=\"SubIssues\" Ent" +
                "itySet=\"Issues\" /></AssociationSet><AssociationSet Name=\"FK_IssueTaskAssociations_Issue_Issu" +
                "e\" Association=\"ReportingData.IssueTaskAssociation_Issue\"><End Role=\"IssueTaskAssociation\" " +
                "EntitySet=\"IssueTaskAssociations\" /><End Role=\"Issue\" EntitySet=\"Issues\" /></AssociationSe" +
                "t><AssociationSet Name=\"FK_IssueTaskAssociations_Task_Task\" Association=\"ReportingData.Issue" +
                "TaskAssociation_Task\"><End Role=\"IssueTaskAssociation\" EntitySet=\"IssueTaskAssociations\" /><" +
                "End Role=\"Task\" EntitySet=\"Tasks\" /></AssociationSet><AssociationSet Name=\"FK_IssueTaskAss" +
                "ociations_Project_Project\" Association=\"ReportingData.IssueTaskAssociation_Project\"><End R" +
                "ole=\"IssueTaskAssociation\" EntitySet=\"IssueTaskAssociations\" /><End Role=\"Project\" EntitySe" +
                "t=\"Projects\" /></AssociationSet><AssociationSet Name=\"FK_IssueTaskAssociations_RelatedProjec" +
                "t_Project\" Association=\"ReportingData.IssueTaskAssociation_RelatedProject\"><End Role=\"Issue" +
                "TaskAssociation\" EntitySet=\"IssueTaskAssociations\" /><End Role=\"RelatedProject\" EntitySet=" +
                "\"Projects\" /></AssociationSet><AssociationSet Name=\"FK_RiskTaskAssociations_Risk_Risk\" Assoc" +
                "iation=\"ReportingData.RiskTaskAssociation_Risk\"><End Role=\"RiskTaskAssociation\" EntitySet=\"" +
                "RiskTaskAssociations\" /><End Role=\"Risk\" EntitySet=\"Risks\" /></AssociationSet><AssociationS" +
                "et Name=\"FK_RiskTaskAssociations_Task_Task\" Association=\"ReportingData.RiskTaskAssociation_Ta" +
                "sk\"><End Role=\"RiskTaskAssociation\" EntitySet=\"RiskTaskAssociations\" /><End Role=\"Task\" Ent" +
                "itySet=\"Tasks\" /></AssociationSet><AssociationSet Name=\"FK_RiskTaskAssociations_Project_Proj" +
                "ect\" Association=\"ReportingData.RiskTaskAssociation_Project\"><End Role=\"RiskTaskAssociatio" +
                "n\" EntitySet=\"RiskTaskAssociations\" /><End Role=\"Project\" EntitySet=\"Projects\" /></Associa" +
                "tionSet><AssociationSet Name=\"FK_RiskTaskAssociations_RelatedProject_Project\" Association=\"R" +
                "eportingData.RiskTaskAssociation_RelatedProject\"><End Role=\"RiskTaskAssociation\" EntitySet=" +
                "\"RiskTaskAssociations\" /><End Role=\"RelatedProject\" EntitySet=\"Projects\" /></AssociationS" +
                "et><AssociationSet Name=\"Relation_ResourceTimephasedDataSet_Resource_Resour";
            /// <summary>
            /// Begins with ces_TimephasedInfo, completing that AssociationSet name. It covers the
            /// sets for risks, task baselines and their timephased rows, task timephased data,
            /// timesheet lines and actuals, assignments to resources and tasks, timesheet periods,
            /// and the first business driver and prioritization links. Several bind Resources under
            /// roles such as ApproverResource, LastChangedByResource, CreatedByResource and
            /// ModifiedByResource, so one Resources set serves many relationships.
            /// FK_TimesheetLineActualDataSet_Time_Time binds the Time role to TimeSet, the only
            /// association set that uses TimeSet. The part ends inside an End Role value.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart15 = "ces_TimephasedInfo" +
                "DataSet_Resources_TimephasedInfoDataSet_ResourceTimephasedDataSet_Resource\" Association=\"Rep" +
                "ortingData.ResourceTimephasedData_Resource_Resource_TimephasedInfoDataSet\"><End Role=\"Resourc" +
                "eTimephasedData_Resource\" EntitySet=\"ResourceTimephasedDataSet\" /><End Role=\"Resource_Timep" +
                "hasedInfoDataSet\" EntitySet=\"Resources\" /></AssociationSet><AssociationSet Name=\"Ref_Risks_" +
                "SubRisks_Risks\" Association=\"ReportingData.Risk_SubRisks\"><End Role=\"Risk\" EntitySet=\"Risk" +
                "s\" /><End Role=\"SubRisks\" EntitySet=\"Risks\" /></AssociationSet><AssociationSet Name=\"Relati" +
                "on_Risks_Tasks_Tasks_Risks_Tasks_Risks_Risks_Tasks\" Association=\"ReportingData.Risk_Tasks_Ta" +
                "sk_Risks\"><End Role=\"Risk_Tasks\" EntitySet=\"Risks\" /><End Role=\"Task_Risks\" EntitySet=\"T" +
                "asks\" /></AssociationSet><AssociationSet Name=\"FK_TaskBaselines_Project_Project\" Association" +
                "=\"ReportingData.TaskBaseline_Project\"><End Role=\"TaskBaseline\" EntitySet=\"TaskBaselines\" /" +
                "><End Role=\"Project\" EntitySet=\"Projects\" /></AssociationSet><AssociationSet Name=\"Relatio" +
                "n_TaskBaselines_Task_Tasks_Baselines_Tasks_Baselines_TaskBaselines_Task\" Association=\"Report" +
                "ingData.TaskBaseline_Task_Task_Baselines\"><End Role=\"TaskBaseline_Task\" EntitySet=\"TaskBase" +
                "lines\" /><End Role=\"Task_Baselines\" EntitySet=\"Tasks\" /></AssociationSet><AssociationSet N" +
                "ame=\"Relation_TaskBaselineTimephasedDataSet_TaskBaselines_TaskBaselines_TaskBaselineTimephas" +
                "edDataSet_TaskBaselines_TaskBaselineTimephasedDataSet_TaskBaselineTimephasedDataSet_TaskBase" +
                "lines\" Association=\"ReportingData.TaskBaseline_TaskBaselineTimephasedDataSet_TaskBaselineTi" +
                "mephasedData_TaskBaselines\"><End Role=\"TaskBaseline_TaskBaselineTimephasedDataSet\" EntitySe" +
                "t=\"TaskBaselines\" /><End Role=\"TaskBaselineTimephasedData_TaskBaselines\" EntitySet=\"TaskB" +
                "aselineTimephasedDataSet\" /></AssociationSet><AssociationSet Name=\"FK_TaskBaselineTimephased" +
                "DataSet_Project_Project\" Association=\"ReportingData.TaskBaselineTimephasedData_Project\"><En" +
                "d Role=\"TaskBaselineTimephasedData\" EntitySet=\"TaskBaselineTimephasedDataSet\" /><End Role=" +
                "\"Project\" EntitySet=\"Projects\" /></AssociationSet><AssociationSet Name=\"Relation_TaskBasel" +
                "ineTimephasedDataSet_Task_Tasks_BaselinesTimephasedDataSet_Tasks_BaselinesTimephasedDataSet_T" +
                "askBaselineTimephasedDataSet_Task\" Association=\"ReportingData.TaskBaselineTimephasedData_Tas" +
                "k_Task_BaselinesTimephasedDataSet\"><End Role=\"TaskBaselineTimephasedData_Task\" EntitySet=\"T" +
                "askBaselineTimephasedDataSet\" /><End Role=\"Task_BaselinesTimephasedDataSet\" EntitySet=\"Task" +
                "s\" /></AssociationSet><AssociationSet Name=\"FK_TaskTimephasedDataSet_Project_Project\" Assoc" +
                "iation=\"ReportingData.TaskTimephasedData_Project\"><End Role=\"TaskTimephasedData\" EntitySet" +
                "=\"TaskTimephasedDataSet\" /><End Role=\"Project\" EntitySet=\"Projects\" /></AssociationSet><As" +
                "sociationSet Name=\"Relation_TaskTimephasedDataSet_Task_Tasks_TimephasedInfo_Tasks_TimephasedI" +
                "nfo_TaskTimephasedDataSet_Task\" Association=\"ReportingData.TaskTimephasedData_Task_Task_Timep" +
                "hasedInfo\"><End Role=\"TaskTimephasedData_Task\" EntitySet=\"TaskTimephasedDataSet\" /><End Ro" +
                "le=\"Task_TimephasedInfo\" EntitySet=\"Tasks\" /></AssociationSet><AssociationSet Name=\"Relatio" +
                "n_TimesheetLineActualDataSet_TimesheetLine_TimesheetLines_Actuals_TimesheetLines_Actuals_Times" +
                "heetLineActualDataSet_TimesheetLine\" Association=\"ReportingData.TimesheetLine_Actuals_Timesh" +
                "eetLineActualData_TimesheetLine\"><End Role=\"TimesheetLine_Actuals\" EntitySet=\"TimesheetLine" +
                "s\" /><End Role=\"TimesheetLineActualData_TimesheetLine\" EntitySet=\"TimesheetLineActualDataSe" +
                "t\" /></AssociationSet><AssociationSet Name=\"FK_TimesheetLines_ApproverResource_Resource\" Associ" +
                "ation=\"ReportingData.TimesheetLine_ApproverResource\"><End Role=\"TimesheetLine\" EntitySet=\"T" +
                "imesheetLines\" /><End Role=\"ApproverResource\" EntitySet=\"Resources\" /></AssociationSet><Ass" +
                "ociationSet Name=\"Relation_TimesheetLines_Timesheet_Timesheets_Lines_Timesheets_Lines_Timeshee" +
                "tLines_TimesheetLine\" Association=\"ReportingData.TimesheetLine_Timesheet_Timesheet_Lines\"><E" +
                "nd Role=\"TimesheetLine_Timesheet\" EntitySet=\"TimesheetLines\" /><End Role=\"Timesheet_Lines\" E" +
                "ntitySet=\"Timesheets\" /></AssociationSet><AssociationSet Name=\"FK_TimesheetLines_TimesheetClas" +
                "s_TimesheetClass\" Association=\"ReportingData.TimesheetLine_TimesheetClass\"><End Role=\"Timesh" +
                "eetLine\" EntitySet=\"TimesheetLines\" /><End Role=\"TimesheetClass\" EntitySet=\"TimesheetClasse" +
                "s\" /></AssociationSet><AssociationSet Name=\"FK_TimesheetLineActualDataSet_LastChangedByRe" +
                "source_Resource\" Association=\"ReportingData.TimesheetLineActualData_LastChangedByReso" +
                "urce\"><End Role=\"TimesheetLineActualData\" EntitySet=\"TimesheetLineActualDataSet\" /><End Role" +
                "=\"LastChangedByResource\" EntitySet=\"Resources\" /></AssociationSet><AssociationSet Name=\"FK_Ti" +
                "mesheetLineActualDataSet_Time_Time\" Association=\"ReportingData.TimesheetLineActualData_" +
                "Time\"><End Role=\"TimesheetLineActualData\" EntitySet=\"TimesheetLineActualDataSet\" /><End Rol" +
                "e=\"Time\" EntitySet=\"TimeSet\" /></AssociationSet><AssociationSet Name=\"Relation_Assignments_R" +
                "esource_Resources_Assignments_Resources_Assignments_Assignments_Resource\" Association=\"Report" +
                "ingData.Assignment_Resource_Resource_Assignments\"><End Role=\"Assignment_Resource\" EntitySe" +
                "t=\"Assignments\" /><End Role=\"Resource_Assignments\" EntitySet=\"Resources\" /></AssociationS" +
                "et><AssociationSet Name=\"Relation_Assignments_Task_Tasks_Assignments_Tasks_Assignments_Assign" +
                "ments_Task\" Association=\"ReportingData.Assignment_Task_Task_Assignments\"><End Role=\"Assign" +
                "ment_Task\" EntitySet=\"Assignments\" /><End Role=\"Task_Assignments\" EntitySet=\"Tasks\" /></A" +
                "ssociationSet><AssociationSet Name=\"FK_Timesheets_Periods_TimesheetPeriod\" Association=\"Repo" +
                "rtingData.Timesheet_Periods\"><End Role=\"Timesheet\" EntitySet=\"Timesheets\" /><End Role=\"Per" +
                "iods\" EntitySet=\"TimesheetPeriods\" /></AssociationSet><AssociationSet Name=\"FK_BusinessDriv" +
                "ers_CreatedByResource_Resource\" Association=\"ReportingData.BusinessDriver_CreatedByResource" +
                "\"><End Role=\"BusinessDriver\" EntitySet=\"BusinessDrivers\" /><End Role=\"CreatedByResource\" E" +
                "ntitySet=\"Resources\" /></AssociationSet><AssociationSet Name=\"Relation_BusinessDriverDepartm" +
                "ents_BusinessDriver_BusinessDrivers_Departments_BusinessDrivers_Departments_BusinessDriverDe" +
                "partments_BusinessDriver\" Association=\"ReportingData.BusinessDriver_Departments_BusinessDri" +
                "verDepartment_BusinessDriver\"><End Role=\"BusinessDriver_Departments\" EntitySet=\"BusinessDri" +
                "vers\" /><End Role=\"BusinessDriverDepartment_BusinessDriver\" EntitySet=\"BusinessDriverDepart" +
                "ments\" /></AssociationSet><AssociationSet Name=\"FK_BusinessDrivers_ModifiedByResource_Resour" +
                "ce\" Association=\"ReportingData.BusinessDriver_ModifiedByResource\"><End Role=\"BusinessDriver" +
                "\" EntitySet=\"BusinessDrivers\" /><End Role=\"ModifiedByResource\" EntitySet=\"Resources\" /></A" +
                "ssociationSet><AssociationSet Name=\"FK_Prioritizations_CreatedByResource_Resource\" Associatio" +
                "n=\"ReportingData.Prioritization_CreatedByResource\"><End Role=\"Prioritization\" EntitySet=\"Pr" +
                "ioritizations\" /><End Role=\"CreatedByResource\" EntitySet=\"Resources\" /></AssociationSet><A" +
                "ssociationSet Name=\"FK_Prioritizations_ModifiedByResource_Resource\" Association=\"ReportingDa" +
                "ta.Prioritization_ModifiedByResource\"><End Role=\"Prioritization\" EntitySet=\"Prioritizations" +
                "\" /><End Role=\"ModifiedByResource\" EntitySet=\"Resources\" /></AssociationSet><AssociationSe" +
                "t Name=\"Relation_PrioritizationDrivers_Prioritization_Prioritizations_PrioritizationDriver" +
                "s_Prioritizations_PrioritizationDrivers_PrioritizationDrivers_Prioritization\" Association=\"" +
                "ReportingData.Prioritization_PrioritizationDrivers_PrioritizationDriver_Prioritization\"><End" +
                " Role=\"Priori";
            /// <summary>
            /// Continues the prioritization links, including two sets that bind
            /// PrioritizationDriverRelations to BusinessDrivers through the separate roles
            /// BusinessDriver1 and BusinessDriver2. The portfolio analysis, cost scenario and
            /// resource scenario sets follow. An AssociationSet Name only has to be unique within
            /// the container, while the Association attribute and End elements define the binding.
            /// The last complete set, FK_CostScenarioProjects_Project_Project, binds
            /// CostScenarioProjects to Projects. The next set, for CostScenarioProject_Analysis, is
            /// cut after its Analysis role and before that End element's EntitySet attribute.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart16 = "tization_PrioritizationDrivers\" EntitySet=\"Prioritizations\" /><End Role=\"Prioritiz" +
                "ationDriver_Prioritization\" EntitySet=\"PrioritizationDrivers\" /></AssociationSet><Associati" +
                "onSet Name=\"Relation_PrioritizationDriverRelations_Prioritization_Prioritizations_Prioritiza" +
                "tionDriverRelations_Prioritizations_PrioritizationDriverRelations_PrioritizationDriverRelatio" +
                "ns_Prioritization\" Association=\"ReportingData.Prioritization_PrioritizationDriverRelations_" +
                "PrioritizationDriverRelation_Prioritization\"><End Role=\"Prioritization_PrioritizationDriver" +
                "Relations\" EntitySet=\"Prioritizations\" /><End Role=\"PrioritizationDriverRelation_Prioritiza" +
                "tion\" EntitySet=\"PrioritizationDriverRelations\" /></AssociationSet><AssociationSet Name=\"FK" +
                "_PrioritizationDrivers_BusinessDriver_BusinessDriver\" Association=\"ReportingData.Prioritizat" +
                "ionDriver_BusinessDriver\"><End Role=\"PrioritizationDriver\" EntitySet=\"PrioritizationDriver" +
                "s\" /><End Role=\"BusinessDriver\" EntitySet=\"BusinessDrivers\" /></AssociationSet><Associatio" +
                "nSet Name=\"FK_PrioritizationDriverRelations_BusinessDriver1_BusinessDriver\" Association=\"Rep" +
                "ortingData.PrioritizationDriverRelation_BusinessDriver1\"><End Role=\"PrioritizationDriverRel" +
                "ation\" EntitySet=\"PrioritizationDriverRelations\" /><End Role=\"BusinessDriver1\" EntitySet=" +
                "\"BusinessDrivers\" /></AssociationSet><AssociationSet Name=\"FK_PrioritizationDriverRelations" +
                "_BusinessDriver2_BusinessDriver\" Association=\"ReportingData.PrioritizationDriverRelation_Bu" +
                "sinessDriver2\"><End Role=\"PrioritizationDriverRelation\" EntitySet=\"PrioritizationDriverRel" +
                "ations\" /><End Role=\"BusinessDriver2\" EntitySet=\"BusinessDrivers\" /></AssociationSet><Asso" +
                "ciationSet Name=\"FK_PortfolioAnalyses_CreatedByResource_Resource\" Association=\"ReportingDat" +
                "a.PortfolioAnalysis_CreatedByResource\"><End Role=\"PortfolioAnalysis\" EntitySet=\"PortfolioAn" +
                "alyses\" /><End Role=\"CreatedByResource\" EntitySet=\"Resources\" /></AssociationSet><Associa" +
                "tionSet Name=\"FK_PortfolioAnalyses_ModifiedByResource_Resource\" Association=\"ReportingData.P" +
                "ortfolioAnalysis_ModifiedByResource\"><End Role=\"PortfolioAnalysis\" EntitySet=\"PortfolioAnal" +
                "yses\" /><End Role=\"ModifiedByResource\" EntitySet=\"Resources\" /></AssociationSet><Associati" +
                "onSet Name=\"FK_PortfolioAnalyses_Prioritization_Prioritization\" Association=\"ReportingData." +
                "PortfolioAnalysis_Prioritization\"><End Role=\"PortfolioAnalysis\" EntitySet=\"PortfolioAnalyse" +
                "s\" /><End Role=\"Prioritization\" EntitySet=\"Prioritizations\" /></AssociationSet><Associatio" +
                "nSet Name=\"Relation_PortfolioAnalyses_AnalysisProjects_PortfolioAnalysisProjects_Analysis_Por" +
                "tfolioAnalysisProjects_Analysis_PortfolioAnalyses_AnalysisProjects\" Association=\"ReportingD" +
                "ata.PortfolioAnalysis_AnalysisProjects_PortfolioAnalysisProject_Analysis\"><End Role=\"Portfol" +
                "ioAnalysis_AnalysisProjects\" EntitySet=\"PortfolioAnalyses\" /><End Role=\"PortfolioAnalysisPr" +
                "oject_Analysis\" EntitySet=\"PortfolioAnalysisProjects\" /></AssociationSet><AssociationSet Nam" +
                "e=\"Relation_CostConstraintScenarios_Analysis_PortfolioAnalyses_CostConstraintScenarios_Portf" +
                "olioAnalyses_CostConstraintScenarios_CostConstraintScenarios_Analysis\" Association=\"Reporti" +
                "ngData.PortfolioAnalysis_CostConstraintScenarios_CostConstraintScenario_Analysis\"><End Role=" +
                "\"PortfolioAnalysis_CostConstraintScenarios\" EntitySet=\"PortfolioAnalyses\" /><End Role=\"Cost" +
                "ConstraintScenario_Analysis\" EntitySet=\"CostConstraintScenarios\" /></AssociationSet><Associ" +
                "ationSet Name=\"Relation_PortfolioAnalyses_ResourceConstraintScenarios_ResourceConstraintScena" +
                "rios_Analysis_ResourceConstraintScenarios_Analysis_PortfolioAnalyses_ResourceConstraintScena" +
                "rios\" Association=\"ReportingData.PortfolioAnalysis_ResourceConstraintScenarios_ResourceConst" +
                "raintScenario_Analysis\"><End Role=\"PortfolioAnalysis_ResourceConstraintScenarios\" EntitySet" +
                "=\"PortfolioAnalyses\" /><End Role=\"ResourceConstraintScenario_Analysis\" EntitySet=\"Resource" +
                "ConstraintScenarios\" /></AssociationSet><AssociationSet Name=\"FK_PortfolioAnalysisProjects_P" +
                "roject_Project\" Association=\"ReportingData.PortfolioAnalysisProject_Project\"><End Role=\"Por" +
                "tfolioAnalysisProject\" EntitySet=\"PortfolioAnalysisProjects\" /><End Role=\"Project\" EntitySe" +
                "t=\"Projects\" /></AssociationSet><AssociationSet Name=\"FK_CostConstraintScenarios_CreatedBy" +
                "Resource_Resource\" Association=\"ReportingData.CostConstraintScenario_CreatedByResource\"><End" +
                " Role=\"CostConstraintScenario\" EntitySet=\"CostConstraintScenarios\" /><End Role=\"CreatedBy" +
                "Resource\" EntitySet=\"Resources\" /></AssociationSet><AssociationSet Name=\"FK_CostConstrain" +
                "tScenarios_ModifiedByResource_Resource\" Association=\"ReportingData.CostConstraintScenario_M" +
                "odifiedByResource\"><End Role=\"CostConstraintScenario\" EntitySet=\"CostConstraintScenarios\" " +
                "/><End Role=\"ModifiedByResource\" EntitySet=\"Resources\" /></AssociationSet><AssociationSet N" +
                "ame=\"Relation_CostConstraintScenarios_ResourceConstraintScenarios_ResourceConstraintScenario" +
                "s_CostConstraintScenario_ResourceConstraintScenarios_CostConstraintScenario_CostConstraintSc" +
                "enarios_ResourceConstraintScenarios\" Association=\"ReportingData.CostConstraintScenario_Resou" +
                "rceConstraintScenarios_ResourceConstraintScenario_CostConstraintScenario\"><End Role=\"CostCon" +
                "straintScenario_ResourceConstraintScenarios\" EntitySet=\"CostConstraintScenarios\" /><End Role" +
                "=\"ResourceConstraintScenario_CostConstraintScenario\" EntitySet=\"ResourceConstraintScenarios" +
                "\" /></AssociationSet><AssociationSet Name=\"Relation_CostConstraintScenarios_CostScenarioProje" +
                "cts_CostScenarioProjects_CostConstraintScenario_CostScenarioProjects_CostConstraintScenario_C" +
                "ostConstraintScenarios_CostScenarioProjects\" Association=\"ReportingData.CostConstraintScenari" +
                "o_CostScenarioProjects_CostScenarioProject_CostConstraintScenario\"><End Role=\"CostConstraint" +
                "Scenario_CostScenarioProjects\" EntitySet=\"CostConstraintScenarios\" /><End Role=\"CostScenari" +
                "oProject_CostConstraintScenario\" EntitySet=\"CostScenarioProjects\" /></AssociationSet><Assoc" +
                "iationSet Name=\"FK_ResourceConstraintScenarios_CreatedByResource_Resource\" Association=\"Rep" +
                "ortingData.ResourceConstraintScenario_CreatedByResource\"><End Role=\"ResourceConstraintScenar" +
                "io\" EntitySet=\"ResourceConstraintScenarios\" /><End Role=\"CreatedByResource\" EntitySet=\"Re" +
                "sources\" /></AssociationSet><AssociationSet Name=\"FK_ResourceConstraintScenarios_ModifiedBy" +
                "Resource_Resource\" Association=\"ReportingData.ResourceConstraintScenario_ModifiedByResource" +
                "\"><End Role=\"ResourceConstraintScenario\" EntitySet=\"ResourceConstraintScenarios\" /><End Ro" +
                "le=\"ModifiedByResource\" EntitySet=\"Resources\" /></AssociationSet><AssociationSet Name=\"Rel" +
                "ation_ResourceConstraintScenarios_ResourceScenarioProjects_ResourceScenarioProjects_Resource" +
                "ConstraintScenario_ResourceScenarioProjects_ResourceConstraintScenario_ResourceConstraintSce" +
                "narios_ResourceScenarioProjects\" Association=\"ReportingData.ResourceConstraintScenario_Resou" +
                "rceScenarioProjects_ResourceScenarioProject_ResourceConstraintScenario\"><End Role=\"ResourceC" +
                "onstraintScenario_ResourceScenarioProjects\" EntitySet=\"ResourceConstraintScenarios\" /><End " +
                "Role=\"ResourceScenarioProject_ResourceConstraintScenario\" EntitySet=\"ResourceScenarioProject" +
                "s\" /></AssociationSet><AssociationSet Name=\"FK_CostScenarioProjects_Project_Project\" Associa" +
                "tion=\"ReportingData.CostScenarioProject_Project\"><End Role=\"CostScenarioProject\" EntitySet=" +
                "\"CostScenarioProjects\" /><End Role=\"Project\" EntitySet=\"Projects\" /></AssociationSet><Asso" +
                "ciationSet Name=\"FK_CostScenarioProjects_Analysis_PortfolioAnalysis\" Association=\"ReportingD" +
                "ata.CostScenarioProject_Analysis\"><End Role=\"CostScenarioProject\" EntitySet=\"CostScenarioPro" +
                "jects\" /><End Role=\"Analysis\" ";
            /// <summary>
            /// Supplies EntitySet="PortfolioAnalyses" for the Analysis end left open in
            /// ModelPart16. It then adds the three resource scenario project association sets, to
            /// Projects, PortfolioAnalyses and CostConstraintScenarios. Last, it closes
            /// EntityContainer, Schema, DataServices and the edmx root, in that order. Any part
            /// appended after this one would land outside the root element, so new metadata has to
            /// go inside the earlier parts, before these closing tags.
            /// </summary>
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
            private const string ModelPart17 = "EntitySet=\"PortfolioAnalyses\" /></AssociationSet><AssociationSet Name=\"FK_ResourceScenarioProjects_P" +
                "roject_Project\" Association=\"ReportingData.ResourceScenarioProject_Project\"><End Role=\"Reso" +
                "urceScenarioProject\" EntitySet=\"ResourceScenarioProjects\" /><End Role=\"Project\" EntitySet=" +
                "\"Projects\" /></AssociationSet><AssociationSet Name=\"FK_ResourceScenarioProjects_Analysis_Por" +
                "tfolioAnalysis\" Association=\"ReportingData.ResourceScenarioProject_Analysis\"><End Role=\"Res" +
                "ourceScenarioProject\" EntitySet=\"ResourceScenarioProjects\" /><End Role=\"Analysis\" EntitySet=" +
                "\"PortfolioAnalyses\" /></AssociationSet><AssociationSet Name=\"FK_ResourceScenarioProjects_Cos" +
                "tConstraintScenario_CostConstraintScenario\" Association=\"ReportingData.ResourceScenarioProje" +
                "ct_CostConstraintScenario\"><End Role=\"ResourceScenarioProject\" EntitySet=\"ResourceScenarioP" +
                "rojects\" /><End Role=\"CostConstraintScenario\" EntitySet=\"CostConstraintScenarios\" /></Assoc" +
                "iationSet></EntityContainer></Schema></edmx:DataServices></edmx:Edmx>";
        }
    }
}

#pragma warning restore 1591
