Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' One row of dbo.MW_MemberTask. The scalar properties map its columns. Each EntitySet lists
''' the child rows whose key column holds this ID. The two entity references give the parents
''' named by MW_MemberCoreType and BI_ProjectReqType. The change events let a DataContext track
''' edits.
''' </summary>
<Table(Name:="dbo.MW_MemberTask")>  _
Public Class MW_MemberTask
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging event,
	''' which avoids an allocation per change. Handlers of that event therefore cannot tell
	''' which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing store for ID. The Column attribute names this field as Storage, so LINQ to SQL
	''' writes it directly when it materializes a row, and loading raises neither change event. Only
	''' code that goes through the ID property raises them. Every collection association below uses
	''' ID as ThisKey, so this is the number the children's join columns are matched against.
	''' </summary>
	Private _ID As Short
	
	''' <summary>
	''' Like _ID, LINQ to SQL fills this field directly while loading. A loaded Description
	''' therefore arrives without any change events, and a new instance holds Nothing here.
	''' </summary>
	Private _Description As String
	
	''' <summary>
	''' Two setters write this field. The MW_MemberCoreType setter raises events under that name.
	''' The MW_MemberCoreType1 setter copies the parent's ID here and reports only its own name.
	''' </summary>
	Private _MW_MemberCoreType As System.Nullable(Of Short)
	
	''' <summary>
	''' A nullable text column handled like Description. No other member of this class reads it.
	''' </summary>
	Private _v_eljb_ettp_cod As String
	
	''' <summary>
	''' This key is Int-sized, while MW_MemberCoreType is SmallInt. Two setters write it: the
	''' BI_ProjectReqType setter, and the BI_ProjectReqType1 setter, which copies the parent's ID
	''' straight into it.
	''' </summary>
	Private _BI_ProjectReqType As System.Nullable(Of Integer)
	
	''' <summary>
	''' Each EntitySet field from here down is created once in the constructor and never replaced.
	''' Its property setter changes only its contents, through Assign, so a reference to the set
	''' taken earlier keeps seeing the current items.
	''' </summary>
	Private _BaseTemplatePrintParams As EntitySet(Of BaseTemplatePrintParam)
	
	Private _MemberCoreCompanies As EntitySet(Of MemberCoreCompany)
	
	Private _MemberCoreGroupTypeTasks As EntitySet(Of MemberCoreGroupTypeTask)
	
	Private _MemberCoreTransactions As EntitySet(Of MemberCoreTransaction)
	
	Private _MemberProfileTasks As EntitySet(Of MemberProfileTask)
	
	Private _OtherMemberCoreActivities As EntitySet(Of OtherMemberCoreActivity)
	
	Private _TaskTemplates As EntitySet(Of TaskTemplate)
	
	Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)
	
	Private _TemplateOfficeRequestFiles As EntitySet(Of TemplateOfficeRequestFile)
	
	Private _TemplateOfficeRequestFileHistories As EntitySet(Of TemplateOfficeRequestFileHistory)
	
	Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)
	
	Private _MemberCoreActivityFreeDocs As EntitySet(Of MemberCoreActivityFreeDoc)
	
	Private _TaskTemplateByProjectReqTypes As EntitySet(Of TaskTemplateByProjectReqType)
	
	Private _Specialties As EntitySet(Of Specialty)
	
	Private _MemberCoreActivityRequestProjectNIDExceptions As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
	
	Private _MW_RefrenceTypes As EntitySet(Of MW_RefrenceType)
	
	Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
	
	Private _MemberCoreProjectGifts As EntitySet(Of MemberCoreProjectGift)
	
	Private _MW_PlanOwnerProjectTypes As EntitySet(Of MW_PlanOwnerProjectType)
	
	Private _PlanMemberCoreRefParams As EntitySet(Of PlanMemberCoreRefParam)
	
	Private _MemberCoreSpecializationHistories As EntitySet(Of MemberCoreSpecializationHistory)
	
	Private _MemberCoreSpecializations As EntitySet(Of MemberCoreSpecialization)
	
	Private _DefaultMemberCapacities As EntitySet(Of DefaultMemberCapacity)
	
	''' <summary>
	''' This set and _PlanSignitureSettings1 both hold PlanSignitureSetting rows but join on
	''' different child columns. A child whose MW_MemberTaskParam and MW_MemberTask both equal this
	''' ID matches both sets.
	''' </summary>
	Private _PlanSignitureSettings As EntitySet(Of PlanSignitureSetting)
	
	''' <summary>
	''' The constructor gives this set attach_PlanSignitureSettings1 and
	''' detach_PlanSignitureSettings1. It does not share the callbacks of _PlanSignitureSettings.
	''' </summary>
	Private _PlanSignitureSettings1 As EntitySet(Of PlanSignitureSetting)
	
	Private _MemberCoreActivityAgentRules As EntitySet(Of MemberCoreActivityAgentRule)
	
	Private _ConditionActivityRequests As EntitySet(Of ConditionActivityRequest)
	
	Private _ExceptionProjectNIDForControllers As EntitySet(Of ExceptionProjectNIDForController)
	
	Private _BI_MemberCapacities As EntitySet(Of BI_MemberCapacity)
	
	Private _MemberCoreActivityFreeRules As EntitySet(Of MemberCoreActivityFreeRule)
	
	Private _BI_TaxTariffGroupProjects As EntitySet(Of BI_TaxTariffGroupProject)
	
	Private _BaseFormTemplateTaskCourses As EntitySet(Of BaseFormTemplateTaskCourse)
	
	Private _ESILimitionTaskCourses As EntitySet(Of ESILimitionTaskCourse)
	
	Private _MemberCoreSpecializationSanadTotals As EntitySet(Of MemberCoreSpecializationSanadTotal)
	
	Private _MemberCoreSpecializationRequests As EntitySet(Of MemberCoreSpecializationRequest)
	
	Private _ProjectNIDTechBookPageingTemplates As EntitySet(Of ProjectNIDTechBookPageingTemplate)
	
	Private _ProjectNIDGetConfirmFromMemberCores As EntitySet(Of ProjectNIDGetConfirmFromMemberCore)
	
	Private _Announcements As EntitySet(Of Announcement)
	
	Private _OwnerProjectTemplates As EntitySet(Of OwnerProjectTemplate)
	
	Private _OwnerProjectDrafts As EntitySet(Of OwnerProjectDraft)
	
	Private _BaseBookTechTemplateGroups As EntitySet(Of BaseBookTechTemplateGroup)
	
	Private _BookTechFormTitles As EntitySet(Of BookTechFormTitle)
	
	''' <summary>
	''' Along with _PlanSignitureSettings, this is one of two sets keyed on the child's
	''' MW_MemberTaskParam column instead of MW_MemberTask.
	''' </summary>
	Private _RuleTemplateTasks As EntitySet(Of RuleTemplateTask)
	
	Private _SettingPublicTaskIssues As EntitySet(Of SettingPublicTaskIssue)
	
	Private _BookTechForms As EntitySet(Of BookTechForm)
	
	Private _MemberCoreScoreSanads As EntitySet(Of MemberCoreScoreSanad)
	
	Private _SettingFormBaseLimitations As EntitySet(Of SettingFormBaseLimitation)
	
	Private _BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)
	
	Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)
	
	Private _MW_TariffGroupProjectTypes As EntitySet(Of MW_TariffGroupProjectType)
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
	Private _PersonelAgentControllers As EntitySet(Of PersonelAgentController)
	
	Private _MemberCoreStartByMW_MemberTasks As EntitySet(Of MemberCoreStartByMW_MemberTask)
	
	Private _TaskTemplateByProjectLicTypes As EntitySet(Of TaskTemplateByProjectLicType)
	
	Private _BI_UnValidProjectNIDReasons As EntitySet(Of BI_UnValidProjectNIDReason)
	
	''' <summary>
	''' This is the last of the child collections. The two EntityRef fields below point the other
	''' way, from this row to its parents.
	''' </summary>
	Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
	
	''' <summary>
	''' Holds the parent MW_MemberCoreType object, while _MW_MemberCoreType without the suffix
	''' holds only its key.
	''' </summary>
	Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)
	
	''' <summary>
	''' Holds the parent BI_ProjectReqType object, and _BI_ProjectReqType holds its key.
	''' </summary>
	Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
	
	''' <summary>
	''' Each collection is given attach and detach callbacks. Adding a child to it then also
	''' sets that child's reference back to this task, and removing a child clears that
	''' reference.
	''' </summary>
	Public Sub New()
		MyBase.New
		' Each set receives two delegates bound to this instance's private callbacks. The sets
		' start empty. A DataContext that materializes a row can later give them a source for
		' deferred loading, but a task built only through this constructor has no child rows until
		' some are added.
		Me._BaseTemplatePrintParams = New EntitySet(Of BaseTemplatePrintParam)(AddressOf Me.attach_BaseTemplatePrintParams, AddressOf Me.detach_BaseTemplatePrintParams)
		Me._MemberCoreCompanies = New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies, AddressOf Me.detach_MemberCoreCompanies)
		Me._MemberCoreGroupTypeTasks = New EntitySet(Of MemberCoreGroupTypeTask)(AddressOf Me.attach_MemberCoreGroupTypeTasks, AddressOf Me.detach_MemberCoreGroupTypeTasks)
		Me._MemberCoreTransactions = New EntitySet(Of MemberCoreTransaction)(AddressOf Me.attach_MemberCoreTransactions, AddressOf Me.detach_MemberCoreTransactions)
		Me._MemberProfileTasks = New EntitySet(Of MemberProfileTask)(AddressOf Me.attach_MemberProfileTasks, AddressOf Me.detach_MemberProfileTasks)
		Me._OtherMemberCoreActivities = New EntitySet(Of OtherMemberCoreActivity)(AddressOf Me.attach_OtherMemberCoreActivities, AddressOf Me.detach_OtherMemberCoreActivities)
		Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
		Me._TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf Me.attach_TaskTemplateHistories, AddressOf Me.detach_TaskTemplateHistories)
		Me._TemplateOfficeRequestFiles = New EntitySet(Of TemplateOfficeRequestFile)(AddressOf Me.attach_TemplateOfficeRequestFiles, AddressOf Me.detach_TemplateOfficeRequestFiles)
		Me._TemplateOfficeRequestFileHistories = New EntitySet(Of TemplateOfficeRequestFileHistory)(AddressOf Me.attach_TemplateOfficeRequestFileHistories, AddressOf Me.detach_TemplateOfficeRequestFileHistories)
		Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)
		Me._MemberCoreActivityFreeDocs = New EntitySet(Of MemberCoreActivityFreeDoc)(AddressOf Me.attach_MemberCoreActivityFreeDocs, AddressOf Me.detach_MemberCoreActivityFreeDocs)
		Me._TaskTemplateByProjectReqTypes = New EntitySet(Of TaskTemplateByProjectReqType)(AddressOf Me.attach_TaskTemplateByProjectReqTypes, AddressOf Me.detach_TaskTemplateByProjectReqTypes)
		Me._Specialties = New EntitySet(Of Specialty)(AddressOf Me.attach_Specialties, AddressOf Me.detach_Specialties)
		Me._MemberCoreActivityRequestProjectNIDExceptions = New EntitySet(Of MemberCoreActivityRequestProjectNIDException)(AddressOf Me.attach_MemberCoreActivityRequestProjectNIDExceptions, AddressOf Me.detach_MemberCoreActivityRequestProjectNIDExceptions)
		Me._MW_RefrenceTypes = New EntitySet(Of MW_RefrenceType)(AddressOf Me.attach_MW_RefrenceTypes, AddressOf Me.detach_MW_RefrenceTypes)
		Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
		Me._MemberCoreProjectGifts = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts, AddressOf Me.detach_MemberCoreProjectGifts)
		Me._MW_PlanOwnerProjectTypes = New EntitySet(Of MW_PlanOwnerProjectType)(AddressOf Me.attach_MW_PlanOwnerProjectTypes, AddressOf Me.detach_MW_PlanOwnerProjectTypes)
		Me._PlanMemberCoreRefParams = New EntitySet(Of PlanMemberCoreRefParam)(AddressOf Me.attach_PlanMemberCoreRefParams, AddressOf Me.detach_PlanMemberCoreRefParams)
		Me._MemberCoreSpecializationHistories = New EntitySet(Of MemberCoreSpecializationHistory)(AddressOf Me.attach_MemberCoreSpecializationHistories, AddressOf Me.detach_MemberCoreSpecializationHistories)
		Me._MemberCoreSpecializations = New EntitySet(Of MemberCoreSpecialization)(AddressOf Me.attach_MemberCoreSpecializations, AddressOf Me.detach_MemberCoreSpecializations)
		Me._DefaultMemberCapacities = New EntitySet(Of DefaultMemberCapacity)(AddressOf Me.attach_DefaultMemberCapacities, AddressOf Me.detach_DefaultMemberCapacities)
		Me._PlanSignitureSettings = New EntitySet(Of PlanSignitureSetting)(AddressOf Me.attach_PlanSignitureSettings, AddressOf Me.detach_PlanSignitureSettings)
		' PlanSignitureSettings1 gets its own callback pair, which set MW_MemberTask2. Reusing the
		' pair from the line above would send both sets to the child's MW_MemberTask1.
		Me._PlanSignitureSettings1 = New EntitySet(Of PlanSignitureSetting)(AddressOf Me.attach_PlanSignitureSettings1, AddressOf Me.detach_PlanSignitureSettings1)
		Me._MemberCoreActivityAgentRules = New EntitySet(Of MemberCoreActivityAgentRule)(AddressOf Me.attach_MemberCoreActivityAgentRules, AddressOf Me.detach_MemberCoreActivityAgentRules)
		Me._ConditionActivityRequests = New EntitySet(Of ConditionActivityRequest)(AddressOf Me.attach_ConditionActivityRequests, AddressOf Me.detach_ConditionActivityRequests)
		Me._ExceptionProjectNIDForControllers = New EntitySet(Of ExceptionProjectNIDForController)(AddressOf Me.attach_ExceptionProjectNIDForControllers, AddressOf Me.detach_ExceptionProjectNIDForControllers)
		Me._BI_MemberCapacities = New EntitySet(Of BI_MemberCapacity)(AddressOf Me.attach_BI_MemberCapacities, AddressOf Me.detach_BI_MemberCapacities)
		Me._MemberCoreActivityFreeRules = New EntitySet(Of MemberCoreActivityFreeRule)(AddressOf Me.attach_MemberCoreActivityFreeRules, AddressOf Me.detach_MemberCoreActivityFreeRules)
		Me._BI_TaxTariffGroupProjects = New EntitySet(Of BI_TaxTariffGroupProject)(AddressOf Me.attach_BI_TaxTariffGroupProjects, AddressOf Me.detach_BI_TaxTariffGroupProjects)
		Me._BaseFormTemplateTaskCourses = New EntitySet(Of BaseFormTemplateTaskCourse)(AddressOf Me.attach_BaseFormTemplateTaskCourses, AddressOf Me.detach_BaseFormTemplateTaskCourses)
		Me._ESILimitionTaskCourses = New EntitySet(Of ESILimitionTaskCourse)(AddressOf Me.attach_ESILimitionTaskCourses, AddressOf Me.detach_ESILimitionTaskCourses)
		Me._MemberCoreSpecializationSanadTotals = New EntitySet(Of MemberCoreSpecializationSanadTotal)(AddressOf Me.attach_MemberCoreSpecializationSanadTotals, AddressOf Me.detach_MemberCoreSpecializationSanadTotals)
		Me._MemberCoreSpecializationRequests = New EntitySet(Of MemberCoreSpecializationRequest)(AddressOf Me.attach_MemberCoreSpecializationRequests, AddressOf Me.detach_MemberCoreSpecializationRequests)
		Me._ProjectNIDTechBookPageingTemplates = New EntitySet(Of ProjectNIDTechBookPageingTemplate)(AddressOf Me.attach_ProjectNIDTechBookPageingTemplates, AddressOf Me.detach_ProjectNIDTechBookPageingTemplates)
		Me._ProjectNIDGetConfirmFromMemberCores = New EntitySet(Of ProjectNIDGetConfirmFromMemberCore)(AddressOf Me.attach_ProjectNIDGetConfirmFromMemberCores, AddressOf Me.detach_ProjectNIDGetConfirmFromMemberCores)
		Me._Announcements = New EntitySet(Of Announcement)(AddressOf Me.attach_Announcements, AddressOf Me.detach_Announcements)
		Me._OwnerProjectTemplates = New EntitySet(Of OwnerProjectTemplate)(AddressOf Me.attach_OwnerProjectTemplates, AddressOf Me.detach_OwnerProjectTemplates)
		Me._OwnerProjectDrafts = New EntitySet(Of OwnerProjectDraft)(AddressOf Me.attach_OwnerProjectDrafts, AddressOf Me.detach_OwnerProjectDrafts)
		Me._BaseBookTechTemplateGroups = New EntitySet(Of BaseBookTechTemplateGroup)(AddressOf Me.attach_BaseBookTechTemplateGroups, AddressOf Me.detach_BaseBookTechTemplateGroups)
		Me._BookTechFormTitles = New EntitySet(Of BookTechFormTitle)(AddressOf Me.attach_BookTechFormTitles, AddressOf Me.detach_BookTechFormTitles)
		' RuleTemplateTasks is wired like its neighbours even though it joins on another child
		' column. The callbacks do not depend on the join column.
		Me._RuleTemplateTasks = New EntitySet(Of RuleTemplateTask)(AddressOf Me.attach_RuleTemplateTasks, AddressOf Me.detach_RuleTemplateTasks)
		Me._SettingPublicTaskIssues = New EntitySet(Of SettingPublicTaskIssue)(AddressOf Me.attach_SettingPublicTaskIssues, AddressOf Me.detach_SettingPublicTaskIssues)
		Me._BookTechForms = New EntitySet(Of BookTechForm)(AddressOf Me.attach_BookTechForms, AddressOf Me.detach_BookTechForms)
		Me._MemberCoreScoreSanads = New EntitySet(Of MemberCoreScoreSanad)(AddressOf Me.attach_MemberCoreScoreSanads, AddressOf Me.detach_MemberCoreScoreSanads)
		Me._SettingFormBaseLimitations = New EntitySet(Of SettingFormBaseLimitation)(AddressOf Me.attach_SettingFormBaseLimitations, AddressOf Me.detach_SettingFormBaseLimitations)
		Me._BI_TariffGroupProjects = New EntitySet(Of BI_TariffGroupProject)(AddressOf Me.attach_BI_TariffGroupProjects, AddressOf Me.detach_BI_TariffGroupProjects)
		Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		Me._MW_TariffGroupProjectTypes = New EntitySet(Of MW_TariffGroupProjectType)(AddressOf Me.attach_MW_TariffGroupProjectTypes, AddressOf Me.detach_MW_TariffGroupProjectTypes)
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		Me._PersonelAgentControllers = New EntitySet(Of PersonelAgentController)(AddressOf Me.attach_PersonelAgentControllers, AddressOf Me.detach_PersonelAgentControllers)
		Me._MemberCoreStartByMW_MemberTasks = New EntitySet(Of MemberCoreStartByMW_MemberTask)(AddressOf Me.attach_MemberCoreStartByMW_MemberTasks, AddressOf Me.detach_MemberCoreStartByMW_MemberTasks)
		Me._TaskTemplateByProjectLicTypes = New EntitySet(Of TaskTemplateByProjectLicType)(AddressOf Me.attach_TaskTemplateByProjectLicTypes, AddressOf Me.detach_TaskTemplateByProjectLicTypes)
		Me._BI_UnValidProjectNIDReasons = New EntitySet(Of BI_UnValidProjectNIDReason)(AddressOf Me.attach_BI_UnValidProjectNIDReasons, AddressOf Me.detach_BI_UnValidProjectNIDReasons)
		' No callback runs while these sets are built, because callbacks fire only when an item is
		' added or removed. The order of these lines has no effect.
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		' CType(Nothing, ...) yields the default EntityRef: no entity and nothing loaded or
		' assigned. The key setters accept new values until a reference is set or loaded.
		Me._MW_MemberCoreType1 = CType(Nothing,EntityRef(Of MW_MemberCoreType))
		' The second reference is reset on its own. Assigning MW_MemberCoreType1 later locks only
		' the MW_MemberCoreType key, not BI_ProjectReqType.
		Me._BI_ProjectReqType1 = CType(Nothing,EntityRef(Of BI_ProjectReqType))
	End Sub
	
	''' <summary>
	''' Primary key stored as SmallInt, matching the Short range of -32768 to 32767. It is not
	''' marked as generated by the database, so a new instance keeps 0 until the caller assigns
	''' a key before insert.
	''' </summary>
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			' Returns the field with no database work. Under LINQ to SQL it holds the loaded key
			' or the last one assigned.
			Return Me._ID
		End Get
		Set
			' Assigning the current value raises no events. On an instance already tracked by
			' a DataContext, LINQ to SQL refuses a changed identity member when changes are
			' submitted.
			If ((Me._ID = value)  _
						= false) Then
				' The event is raised before the write. A handler that throws therefore leaves the
				' old ID in place, and the PropertyChanged below is never raised.
				Me.SendPropertyChanging
				Me._ID = value
				' Example: setting ID from 4 to 5 ends here with one PropertyChanged carrying
				' "ID". Setting 5 again would skip all three lines.
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The 250-character limit is not checked here; a longer string first meets it when the row
	''' is written.
	''' </summary>
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			' Returns Nothing on a new instance until a value is assigned or a row is loaded.
			Return Me._Description
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side without throwing, and it
			' compares ordinally and case-sensitively, so a change in letter case alone raises
			' both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				' Nothing is accepted here and later written as NULL, because the column type
				' carries no NOT NULL.
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable key of the parent MW_MemberCoreType, where Nothing is stored as NULL. Setting
	''' MW_MemberCoreType1 keeps this value and the parent object together.
	''' </summary>
	<Column(Storage:="_MW_MemberCoreType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreType() As System.Nullable(Of Short)
		Get
			' Nothing means this task has no MW_MemberCoreType parent key. HasValue separates that
			' case from any number, including 0.
			Return Me._MW_MemberCoreType
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a number
			' as different, so clearing a key that holds a number counts as a change.
			If (Me._MW_MemberCoreType.Equals(value) = false) Then
				' Once the MW_MemberCoreType1 reference has been loaded or assigned, the key
				' can only be changed through that reference. Setting the number here then
				' throws, so the number and the object never disagree.
				If Me._MW_MemberCoreType1.HasLoadedOrAssignedValue Then
					' This is reached only when the number really changes, so assigning the value
					' the key already holds never throws. The throw comes before
					' SendPropertyChanging, so no event fires and the field keeps its old value.
					' Example: on a new task, setting MW_MemberCoreType1 to Nothing and then
					' MW_MemberCoreType to 3 throws here.
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				' Writing the key leaves the MW_MemberCoreType1 reference as it was. The guard
				' above ensures that reference has been neither loaded nor assigned at this point.
				Me._MW_MemberCoreType = value
				Me.SendPropertyChanged("MW_MemberCoreType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable NVarChar(250) column. As with Description, the length is not checked before the
	''' row is written.
	''' </summary>
	<Column(Storage:="_v_eljb_ettp_cod", DbType:="NVarChar(250)")>  _
	Public Property v_eljb_ettp_cod() As String
		Get
			Return Me._v_eljb_ettp_cod
		End Get
		Set
			' Same comparison as Description: ordinal, case-sensitive, and it accepts Nothing.
			If (String.Equals(Me._v_eljb_ettp_cod, value) = false) Then
				Me.SendPropertyChanging
				' Nothing is allowed and saved as NULL, since the column has no NOT NULL.
				Me._v_eljb_ettp_cod = value
				Me.SendPropertyChanged("v_eljb_ettp_cod")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable key of the parent BI_ProjectReqType, where Nothing is stored as NULL. Setting
	''' BI_ProjectReqType1 keeps this value and the parent object together.
	''' </summary>
	<Column(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
	Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ProjectReqType
		End Get
		Set
			' Nullable(Of Integer).Equals treats Nothing and Nothing as equal but 0 and Nothing as
			' different. Changing 0 to Nothing therefore passes this test and reaches the guard
			' below.
			If (Me._BI_ProjectReqType.Equals(value) = false) Then
				' Same rule as MW_MemberCoreType: after BI_ProjectReqType1 is loaded or
				' assigned, change the parent through that reference, not through this number.
				If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
					' As with MW_MemberCoreType, an unchanged value never gets here, and the throw
					' comes before any event and before the field write.
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				' Example: with the reference untouched, moving the key from 12 to 15 stores 15
				' and reports "BI_ProjectReqType" to PropertyChanged listeners.
				Me._BI_ProjectReqType = value
				Me.SendPropertyChanged("BI_ProjectReqType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Pattern for every collection property: the join runs from this ID to the named column of
	''' the child. The getter always returns the same EntitySet created in the constructor. The
	''' setter copies the given items into it with Assign instead of replacing it, so existing
	''' references to the collection stay valid and the attach/detach callbacks run for the
	''' items added and removed.
	''' </summary>
	<Association(Name:="MW_MemberTask_BaseTemplatePrintParam", Storage:="_BaseTemplatePrintParams", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BaseTemplatePrintParams() As EntitySet(Of BaseTemplatePrintParam)
		Get
			' Under a DataContext with deferred loading, the child rows are fetched the first
			' time the set is enumerated.
			Return Me._BaseTemplatePrintParams
		End Get
		Set
			Me._BaseTemplatePrintParams.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreCompany rows whose MW_MemberTask column equals ID. Changes to the set run
	''' attach_MemberCoreCompanies and detach_MemberCoreCompanies.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreCompany", Storage:="_MemberCoreCompanies", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreCompanies() As EntitySet(Of MemberCoreCompany)
		Get
			Return Me._MemberCoreCompanies
		End Get
		Set
			' Example: assigning a list of two companies to a task that holds three others
			' detaches those three and attaches the two.
			Me._MemberCoreCompanies.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Joins ID to MemberCoreGroupTypeTask.MW_MemberTask. LINQ to SQL pairs this side with the
	''' child's reference by the association Name, so both sides must carry the same name.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreGroupTypeTask", Storage:="_MemberCoreGroupTypeTasks", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreGroupTypeTasks() As EntitySet(Of MemberCoreGroupTypeTask)
		Get
			Return Me._MemberCoreGroupTypeTasks
		End Get
		Set
			Me._MemberCoreGroupTypeTasks.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreTransaction rows keyed by their MW_MemberTask column.
	''' attach_MemberCoreTransactions and detach_MemberCoreTransactions maintain the child side.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreTransaction", Storage:="_MemberCoreTransactions", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreTransactions() As EntitySet(Of MemberCoreTransaction)
		Get
			Return Me._MemberCoreTransactions
		End Get
		Set
			Me._MemberCoreTransactions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberProfileTask rows whose MW_MemberTask equals ID. Adding one here sets its
	''' MW_MemberTask1 to this task through attach_MemberProfileTasks.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberProfileTask", Storage:="_MemberProfileTasks", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberProfileTasks() As EntitySet(Of MemberProfileTask)
		Get
			Return Me._MemberProfileTasks
		End Get
		Set
			Me._MemberProfileTasks.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds OtherMemberCoreActivity children matched on MW_MemberTask. Removing one runs
	''' detach_OtherMemberCoreActivities, which clears its MW_MemberTask1.
	''' </summary>
	<Association(Name:="MW_MemberTask_OtherMemberCoreActivity", Storage:="_OtherMemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property OtherMemberCoreActivities() As EntitySet(Of OtherMemberCoreActivity)
		Get
			Return Me._OtherMemberCoreActivities
		End Get
		Set
			Me._OtherMemberCoreActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds TaskTemplate rows whose MW_MemberTask column holds this ID. The set is the same object
	''' for the lifetime of the task.
	''' </summary>
	<Association(Name:="MW_MemberTask_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
		Get
			Return Me._TaskTemplates
		End Get
		Set
			Me._TaskTemplates.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds TaskTemplateHistory rows joined on MW_MemberTask. They are kept separately from
	''' TaskTemplates, with their own callbacks.
	''' </summary>
	<Association(Name:="MW_MemberTask_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
		Get
			Return Me._TaskTemplateHistories
		End Get
		Set
			Me._TaskTemplateHistories.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds TemplateOfficeRequestFile children matched on MW_MemberTask, maintained by
	''' attach_TemplateOfficeRequestFiles and detach_TemplateOfficeRequestFiles.
	''' </summary>
	<Association(Name:="MW_MemberTask_TemplateOfficeRequestFile", Storage:="_TemplateOfficeRequestFiles", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property TemplateOfficeRequestFiles() As EntitySet(Of TemplateOfficeRequestFile)
		Get
			Return Me._TemplateOfficeRequestFiles
		End Get
		Set
			Me._TemplateOfficeRequestFiles.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds TemplateOfficeRequestFileHistory rows keyed by MW_MemberTask. They are separate from
	''' the TemplateOfficeRequestFiles set above.
	''' </summary>
	<Association(Name:="MW_MemberTask_TemplateOfficeRequestFileHistory", Storage:="_TemplateOfficeRequestFileHistories", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property TemplateOfficeRequestFileHistories() As EntitySet(Of TemplateOfficeRequestFileHistory)
		Get
			Return Me._TemplateOfficeRequestFileHistories
		End Get
		Set
			Me._TemplateOfficeRequestFileHistories.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds CompanyMemberForActivity rows whose MW_MemberTask equals ID. The callbacks set or
	''' clear each child's MW_MemberTask1.
	''' </summary>
	<Association(Name:="MW_MemberTask_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property CompanyMemberForActivities() As EntitySet(Of CompanyMemberForActivity)
		Get
			Return Me._CompanyMemberForActivities
		End Get
		Set
			Me._CompanyMemberForActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreActivityFreeDoc children joined on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivityFreeDoc", Storage:="_MemberCoreActivityFreeDocs", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreActivityFreeDocs() As EntitySet(Of MemberCoreActivityFreeDoc)
		Get
			Return Me._MemberCoreActivityFreeDocs
		End Get
		Set
			Me._MemberCoreActivityFreeDocs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds TaskTemplateByProjectReqType rows matched on MW_MemberTask. The association is named
	''' MW_MemberTask_TaskTemplateByProjectReqType for pairing with the child.
	''' </summary>
	<Association(Name:="MW_MemberTask_TaskTemplateByProjectReqType", Storage:="_TaskTemplateByProjectReqTypes", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property TaskTemplateByProjectReqTypes() As EntitySet(Of TaskTemplateByProjectReqType)
		Get
			Return Me._TaskTemplateByProjectReqTypes
		End Get
		Set
			Me._TaskTemplateByProjectReqTypes.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds Specialty rows whose MW_MemberTask column holds this ID, maintained by
	''' attach_Specialties and detach_Specialties.
	''' </summary>
	<Association(Name:="MW_MemberTask_Specialty", Storage:="_Specialties", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property Specialties() As EntitySet(Of Specialty)
		Get
			Return Me._Specialties
		End Get
		Set
			Me._Specialties.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreActivityRequestProjectNIDException children keyed on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivityRequestProjectNIDException", Storage:="_MemberCoreActivityRequestProjectNIDExceptions", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreActivityRequestProjectNIDExceptions() As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
		Get
			Return Me._MemberCoreActivityRequestProjectNIDExceptions
		End Get
		Set
			Me._MemberCoreActivityRequestProjectNIDExceptions.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MW_RefrenceType rows joined on MW_MemberTask. The name is used here exactly as the
	''' child type spells it.
	''' </summary>
	<Association(Name:="MW_MemberTask_MW_RefrenceType", Storage:="_MW_RefrenceTypes", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MW_RefrenceTypes() As EntitySet(Of MW_RefrenceType)
		Get
			Return Me._MW_RefrenceTypes
		End Get
		Set
			Me._MW_RefrenceTypes.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreTariffSanad rows whose MW_MemberTask equals ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
		Get
			Return Me._MemberCoreTariffSanads
		End Get
		Set
			Me._MemberCoreTariffSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreProjectGift children matched on MW_MemberTask. Adding one runs
	''' attach_MemberCoreProjectGifts.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreProjectGift", Storage:="_MemberCoreProjectGifts", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreProjectGifts() As EntitySet(Of MemberCoreProjectGift)
		Get
			Return Me._MemberCoreProjectGifts
		End Get
		Set
			Me._MemberCoreProjectGifts.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MW_PlanOwnerProjectType rows keyed by MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MW_PlanOwnerProjectType", Storage:="_MW_PlanOwnerProjectTypes", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MW_PlanOwnerProjectTypes() As EntitySet(Of MW_PlanOwnerProjectType)
		Get
			Return Me._MW_PlanOwnerProjectTypes
		End Get
		Set
			Me._MW_PlanOwnerProjectTypes.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds PlanMemberCoreRefParam rows joined on MW_MemberTask, with their own callback pair.
	''' </summary>
	<Association(Name:="MW_MemberTask_PlanMemberCoreRefParam", Storage:="_PlanMemberCoreRefParams", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property PlanMemberCoreRefParams() As EntitySet(Of PlanMemberCoreRefParam)
		Get
			Return Me._PlanMemberCoreRefParams
		End Get
		Set
			Me._PlanMemberCoreRefParams.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreSpecializationHistory children whose MW_MemberTask holds this ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreSpecializationHistory", Storage:="_MemberCoreSpecializationHistories", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreSpecializationHistories() As EntitySet(Of MemberCoreSpecializationHistory)
		Get
			Return Me._MemberCoreSpecializationHistories
		End Get
		Set
			Me._MemberCoreSpecializationHistories.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreSpecialization rows matched on MW_MemberTask. They are separate from the
	''' history set above.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreSpecialization", Storage:="_MemberCoreSpecializations", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreSpecializations() As EntitySet(Of MemberCoreSpecialization)
		Get
			Return Me._MemberCoreSpecializations
		End Get
		Set
			Me._MemberCoreSpecializations.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds DefaultMemberCapacity rows keyed by MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_DefaultMemberCapacity", Storage:="_DefaultMemberCapacities", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property DefaultMemberCapacities() As EntitySet(Of DefaultMemberCapacity)
		Get
			Return Me._DefaultMemberCapacities
		End Get
		Set
			Me._DefaultMemberCapacities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Two associations lead to PlanSignitureSetting. This one matches the child's
	''' MW_MemberTaskParam column, and its callbacks set the child's MW_MemberTask1.
	''' PlanSignitureSettings1 matches the child's MW_MemberTask column and drives
	''' MW_MemberTask2.
	''' </summary>
	<Association(Name:="MW_MemberTask_PlanSignitureSetting", Storage:="_PlanSignitureSettings", ThisKey:="ID", OtherKey:="MW_MemberTaskParam")>  _
	Public Property PlanSignitureSettings() As EntitySet(Of PlanSignitureSetting)
		Get
			Return Me._PlanSignitureSettings
		End Get
		Set
			' Assign here runs attach_PlanSignitureSettings, so added items gain MW_MemberTask1.
			' This class leaves their MW_MemberTask2 alone.
			Me._PlanSignitureSettings.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Joins on the child's MW_MemberTask column. See PlanSignitureSettings for how the two
	''' collections pair with the child's two references.
	''' </summary>
	<Association(Name:="MW_MemberTask_PlanSignitureSetting1", Storage:="_PlanSignitureSettings1", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property PlanSignitureSettings1() As EntitySet(Of PlanSignitureSetting)
		Get
			Return Me._PlanSignitureSettings1
		End Get
		Set
			' Assign here runs the callbacks with the 1 suffix, which touch only MW_MemberTask2 on
			' each item.
			Me._PlanSignitureSettings1.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreActivityAgentRule rows whose MW_MemberTask equals ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivityAgentRule", Storage:="_MemberCoreActivityAgentRules", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreActivityAgentRules() As EntitySet(Of MemberCoreActivityAgentRule)
		Get
			Return Me._MemberCoreActivityAgentRules
		End Get
		Set
			Me._MemberCoreActivityAgentRules.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds ConditionActivityRequest children joined on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_ConditionActivityRequest", Storage:="_ConditionActivityRequests", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property ConditionActivityRequests() As EntitySet(Of ConditionActivityRequest)
		Get
			Return Me._ConditionActivityRequests
		End Get
		Set
			Me._ConditionActivityRequests.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds ExceptionProjectNIDForController rows matched on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_ExceptionProjectNIDForController", Storage:="_ExceptionProjectNIDForControllers", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property ExceptionProjectNIDForControllers() As EntitySet(Of ExceptionProjectNIDForController)
		Get
			Return Me._ExceptionProjectNIDForControllers
		End Get
		Set
			Me._ExceptionProjectNIDForControllers.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BI_MemberCapacity rows keyed by MW_MemberTask, maintained by
	''' attach_BI_MemberCapacities and detach_BI_MemberCapacities.
	''' </summary>
	<Association(Name:="MW_MemberTask_BI_MemberCapacity", Storage:="_BI_MemberCapacities", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BI_MemberCapacities() As EntitySet(Of BI_MemberCapacity)
		Get
			Return Me._BI_MemberCapacities
		End Get
		Set
			Me._BI_MemberCapacities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreActivityFreeRule children whose MW_MemberTask holds this ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivityFreeRule", Storage:="_MemberCoreActivityFreeRules", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreActivityFreeRules() As EntitySet(Of MemberCoreActivityFreeRule)
		Get
			Return Me._MemberCoreActivityFreeRules
		End Get
		Set
			Me._MemberCoreActivityFreeRules.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BI_TaxTariffGroupProject rows joined on MW_MemberTask. They are separate from
	''' BI_TariffGroupProjects further down.
	''' </summary>
	<Association(Name:="MW_MemberTask_BI_TaxTariffGroupProject", Storage:="_BI_TaxTariffGroupProjects", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BI_TaxTariffGroupProjects() As EntitySet(Of BI_TaxTariffGroupProject)
		Get
			Return Me._BI_TaxTariffGroupProjects
		End Get
		Set
			Me._BI_TaxTariffGroupProjects.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BaseFormTemplateTaskCourse rows matched on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_BaseFormTemplateTaskCourse", Storage:="_BaseFormTemplateTaskCourses", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BaseFormTemplateTaskCourses() As EntitySet(Of BaseFormTemplateTaskCourse)
		Get
			Return Me._BaseFormTemplateTaskCourses
		End Get
		Set
			Me._BaseFormTemplateTaskCourses.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds ESILimitionTaskCourse rows keyed by MW_MemberTask. The type name is used as declared.
	''' </summary>
	<Association(Name:="MW_MemberTask_ESILimitionTaskCourse", Storage:="_ESILimitionTaskCourses", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property ESILimitionTaskCourses() As EntitySet(Of ESILimitionTaskCourse)
		Get
			Return Me._ESILimitionTaskCourses
		End Get
		Set
			Me._ESILimitionTaskCourses.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreSpecializationSanadTotal children whose MW_MemberTask equals ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreSpecializationSanadTotal", Storage:="_MemberCoreSpecializationSanadTotals", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreSpecializationSanadTotals() As EntitySet(Of MemberCoreSpecializationSanadTotal)
		Get
			Return Me._MemberCoreSpecializationSanadTotals
		End Get
		Set
			Me._MemberCoreSpecializationSanadTotals.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreSpecializationRequest rows joined on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreSpecializationRequest", Storage:="_MemberCoreSpecializationRequests", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreSpecializationRequests() As EntitySet(Of MemberCoreSpecializationRequest)
		Get
			Return Me._MemberCoreSpecializationRequests
		End Get
		Set
			Me._MemberCoreSpecializationRequests.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds ProjectNIDTechBookPageingTemplate rows matched on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_ProjectNIDTechBookPageingTemplate", Storage:="_ProjectNIDTechBookPageingTemplates", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property ProjectNIDTechBookPageingTemplates() As EntitySet(Of ProjectNIDTechBookPageingTemplate)
		Get
			Return Me._ProjectNIDTechBookPageingTemplates
		End Get
		Set
			Me._ProjectNIDTechBookPageingTemplates.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds ProjectNIDGetConfirmFromMemberCore children keyed by MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_ProjectNIDGetConfirmFromMemberCore", Storage:="_ProjectNIDGetConfirmFromMemberCores", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property ProjectNIDGetConfirmFromMemberCores() As EntitySet(Of ProjectNIDGetConfirmFromMemberCore)
		Get
			Return Me._ProjectNIDGetConfirmFromMemberCores
		End Get
		Set
			Me._ProjectNIDGetConfirmFromMemberCores.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds Announcement rows whose MW_MemberTask holds this ID. attach_Announcements and
	''' detach_Announcements maintain them.
	''' </summary>
	<Association(Name:="MW_MemberTask_Announcement", Storage:="_Announcements", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property Announcements() As EntitySet(Of Announcement)
		Get
			Return Me._Announcements
		End Get
		Set
			Me._Announcements.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds OwnerProjectTemplate rows joined on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_OwnerProjectTemplate", Storage:="_OwnerProjectTemplates", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property OwnerProjectTemplates() As EntitySet(Of OwnerProjectTemplate)
		Get
			Return Me._OwnerProjectTemplates
		End Get
		Set
			Me._OwnerProjectTemplates.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds OwnerProjectDraft rows matched on MW_MemberTask. They are kept apart from
	''' OwnerProjectTemplates.
	''' </summary>
	<Association(Name:="MW_MemberTask_OwnerProjectDraft", Storage:="_OwnerProjectDrafts", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property OwnerProjectDrafts() As EntitySet(Of OwnerProjectDraft)
		Get
			Return Me._OwnerProjectDrafts
		End Get
		Set
			Me._OwnerProjectDrafts.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BaseBookTechTemplateGroup children keyed by MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_BaseBookTechTemplateGroup", Storage:="_BaseBookTechTemplateGroups", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BaseBookTechTemplateGroups() As EntitySet(Of BaseBookTechTemplateGroup)
		Get
			Return Me._BaseBookTechTemplateGroups
		End Get
		Set
			Me._BaseBookTechTemplateGroups.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BookTechFormTitle rows whose MW_MemberTask equals ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_BookTechFormTitle", Storage:="_BookTechFormTitles", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BookTechFormTitles() As EntitySet(Of BookTechFormTitle)
		Get
			Return Me._BookTechFormTitles
		End Get
		Set
			Me._BookTechFormTitles.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Joins on the child's MW_MemberTaskParam column rather than MW_MemberTask, while its
	''' callbacks still set the child's MW_MemberTask1.
	''' </summary>
	<Association(Name:="MW_MemberTask_RuleTemplateTask", Storage:="_RuleTemplateTasks", ThisKey:="ID", OtherKey:="MW_MemberTaskParam")>  _
	Public Property RuleTemplateTasks() As EntitySet(Of RuleTemplateTask)
		Get
			Return Me._RuleTemplateTasks
		End Get
		Set
			' Assign runs attach_RuleTemplateTasks for each item added and
			' detach_RuleTemplateTasks for each item dropped.
			Me._RuleTemplateTasks.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds SettingPublicTaskIssue rows joined on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_SettingPublicTaskIssue", Storage:="_SettingPublicTaskIssues", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property SettingPublicTaskIssues() As EntitySet(Of SettingPublicTaskIssue)
		Get
			Return Me._SettingPublicTaskIssues
		End Get
		Set
			Me._SettingPublicTaskIssues.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BookTechForm rows matched on MW_MemberTask. They are separate from the
	''' BookTechFormTitles set above.
	''' </summary>
	<Association(Name:="MW_MemberTask_BookTechForm", Storage:="_BookTechForms", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BookTechForms() As EntitySet(Of BookTechForm)
		Get
			Return Me._BookTechForms
		End Get
		Set
			Me._BookTechForms.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreScoreSanad children keyed by MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreScoreSanad", Storage:="_MemberCoreScoreSanads", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreScoreSanads() As EntitySet(Of MemberCoreScoreSanad)
		Get
			Return Me._MemberCoreScoreSanads
		End Get
		Set
			Me._MemberCoreScoreSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds SettingFormBaseLimitation rows whose MW_MemberTask holds this ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_SettingFormBaseLimitation", Storage:="_SettingFormBaseLimitations", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property SettingFormBaseLimitations() As EntitySet(Of SettingFormBaseLimitation)
		Get
			Return Me._SettingFormBaseLimitations
		End Get
		Set
			Me._SettingFormBaseLimitations.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BI_TariffGroupProject rows joined on MW_MemberTask, with callbacks distinct from the
	''' BI_TaxTariffGroupProjects pair.
	''' </summary>
	<Association(Name:="MW_MemberTask_BI_TariffGroupProject", Storage:="_BI_TariffGroupProjects", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BI_TariffGroupProjects() As EntitySet(Of BI_TariffGroupProject)
		Get
			Return Me._BI_TariffGroupProjects
		End Get
		Set
			Me._BI_TariffGroupProjects.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreSpecializationSanad rows matched on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
		Get
			Return Me._MemberCoreSpecializationSanads
		End Get
		Set
			Me._MemberCoreSpecializationSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MW_TariffGroupProjectType children keyed by MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MW_TariffGroupProjectType", Storage:="_MW_TariffGroupProjectTypes", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MW_TariffGroupProjectTypes() As EntitySet(Of MW_TariffGroupProjectType)
		Get
			Return Me._MW_TariffGroupProjectTypes
		End Get
		Set
			Me._MW_TariffGroupProjectTypes.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreActivity rows whose MW_MemberTask equals ID, maintained by
	''' attach_MemberCoreActivities and detach_MemberCoreActivities.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds PersonelAgentController rows joined on MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_PersonelAgentController", Storage:="_PersonelAgentControllers", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property PersonelAgentControllers() As EntitySet(Of PersonelAgentController)
		Get
			Return Me._PersonelAgentControllers
		End Get
		Set
			Me._PersonelAgentControllers.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreStartByMW_MemberTask rows matched on their MW_MemberTask column.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreStartByMW_MemberTask", Storage:="_MemberCoreStartByMW_MemberTasks", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreStartByMW_MemberTasks() As EntitySet(Of MemberCoreStartByMW_MemberTask)
		Get
			Return Me._MemberCoreStartByMW_MemberTasks
		End Get
		Set
			Me._MemberCoreStartByMW_MemberTasks.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds TaskTemplateByProjectLicType children keyed by MW_MemberTask. They are separate from
	''' TaskTemplateByProjectReqTypes.
	''' </summary>
	<Association(Name:="MW_MemberTask_TaskTemplateByProjectLicType", Storage:="_TaskTemplateByProjectLicTypes", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property TaskTemplateByProjectLicTypes() As EntitySet(Of TaskTemplateByProjectLicType)
		Get
			Return Me._TaskTemplateByProjectLicTypes
		End Get
		Set
			Me._TaskTemplateByProjectLicTypes.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds BI_UnValidProjectNIDReason rows whose MW_MemberTask holds this ID.
	''' </summary>
	<Association(Name:="MW_MemberTask_BI_UnValidProjectNIDReason", Storage:="_BI_UnValidProjectNIDReasons", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property BI_UnValidProjectNIDReasons() As EntitySet(Of BI_UnValidProjectNIDReason)
		Get
			Return Me._BI_UnValidProjectNIDReasons
		End Get
		Set
			Me._BI_UnValidProjectNIDReasons.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Holds MemberCoreActivityRequest rows joined on MW_MemberTask. This is the last collection
	''' association in the class.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="MW_MemberTask")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
		Get
			Return Me._MemberCoreActivityRequests
		End Get
		Set
			Me._MemberCoreActivityRequests.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as holding the key: MW_MemberCoreType on this row matches the
	''' parent's ID. The setter below updates the parent's MW_MemberTasks collection together with
	''' this reference.
	''' </summary>
	<Association(Name:="MW_MemberCoreType_MW_MemberTask", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCoreType1() As MW_MemberCoreType
		Get
			' Under a DataContext with deferred loading, the first read can fetch the parent for
			' the current key. On a new instance it returns Nothing.
			Return Me._MW_MemberCoreType1.Entity
		End Get
		Set
			' Captures the current parent before anything changes, because the reference is
			' cleared below and the old parent is still needed to take this task out of its
			' collection.
			Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
			' The second test lets an assignment through even when the value equals the
			' current one, as long as the reference was never loaded or assigned. For example,
			' setting Nothing on a fresh instance still marks the reference as assigned and
			' clears the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false)) Then
				' A single changing event covers the whole reassignment. It is raised before the
				' old parent loses this task and before the key moves.
				Me.SendPropertyChanging
				' Skipped when there was no parent, for example on a new instance, so Remove is
				' never called on Nothing.
				If ((previousValue Is Nothing)  _
							= false) Then
					' Order matters: the reference is emptied before this task is removed from
					' the old parent's MW_MemberTasks. If that removal calls back into this
					' setter with Nothing, previousValue is already Nothing and the reference
					' counts as assigned, so the guard above turns the nested call into a
					' no-op instead of recursing.
					Me._MW_MemberCoreType1.Entity = Nothing
					' The Boolean result of Remove is not used. The key is overwritten below
					' either way.
					previousValue.MW_MemberTasks.Remove(Me)
				End If
				' From here both sides are kept in step: the new parent receives this task in
				' its MW_MemberTasks, and the scalar key takes the parent's ID.
				Me._MW_MemberCoreType1.Entity = value
				' Example: moving from a parent with ID 2 to one with ID 3 removes this task from
				' the first parent's MW_MemberTasks and adds it to the second's. The key ends at
				' 3.
				If ((value Is Nothing)  _
							= false) Then
					' The reference already holds value here. If the parent's collection calls
					' back into this setter with the same value, Object.Equals is True and
					' HasLoadedOrAssignedValue is True, so the nested call does nothing.
					value.MW_MemberTasks.Add(Me)
					' Writes the field directly, not through MW_MemberCoreType, so the
					' ForeignKeyReferenceAlreadyHasValueException check is skipped and no
					' change event is raised under the scalar's name. Example: a parent whose
					' ID is 3 leaves MW_MemberCoreType equal to 3.
					Me._MW_MemberCoreType = value.ID
				Else
					' With no parent the key becomes Nothing, stored as NULL in the nullable
					' SmallInt column.
					Me._MW_MemberCoreType = CType(Nothing, Nullable(Of Short))
				End If
				' Listeners hear only "MW_MemberCoreType1". Anything bound to
				' MW_MemberCoreType must also watch this name to see the key move.
				Me.SendPropertyChanged("MW_MemberCoreType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same shape as the MW_MemberCoreType association. This row's BI_ProjectReqType key points at
	''' the parent's ID, and the parent's MW_MemberTasks is the collection kept in step.
	''' </summary>
	<Association(Name:="BI_ProjectReqType_MW_MemberTask", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ProjectReqType1() As BI_ProjectReqType
		Get
			' Returns the parent object held by the EntityRef. Any deferred load that a
			' DataContext supplies happens inside this read.
			Return Me._BI_ProjectReqType1.Entity
		End Get
		Set
			' Read before the guard, so the equality test and the later removal both use the same
			' old parent.
			Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
			' Same rule as MW_MemberCoreType1: an equal value is still applied while the
			' reference has never been loaded or assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
				' A single changing event covers the removal, the new reference and the key.
				Me.SendPropertyChanging
				' When there was no previous parent, no collection loses this task; only the new
				' parent, if any, gains it.
				If ((previousValue Is Nothing)  _
							= false) Then
					' Emptied before the removal for the same reason as in MW_MemberCoreType1:
					' a call back into this setter with Nothing then changes nothing.
					Me._BI_ProjectReqType1.Entity = Nothing
					' The result of Remove is discarded, and the key is rewritten below
					' regardless.
					previousValue.MW_MemberTasks.Remove(Me)
				End If
				' Same two-sided update as MW_MemberCoreType1: the new parent's MW_MemberTasks
				' gains this task and the key follows its ID.
				Me._BI_ProjectReqType1.Entity = value
				' Example: assigning Nothing while the parent has ID 7 removes this task from that
				' parent's MW_MemberTasks and skips the Add. BI_ProjectReqType is left as Nothing.
				If ((value Is Nothing)  _
							= false) Then
					' Added after the reference is set. A callback from the parent's collection
					' that assigns the same parent therefore finds nothing to change.
					value.MW_MemberTasks.Add(Me)
					' Written straight to the field, so the scalar setter's check and its
					' events are bypassed. A parent with ID 7 leaves BI_ProjectReqType equal
					' to 7.
					Me._BI_ProjectReqType = value.ID
				Else
					' With no parent the key becomes Nothing, stored as NULL in the nullable
					' Int column.
					Me._BI_ProjectReqType = CType(Nothing, Nullable(Of Integer))
				End If
				' Only "BI_ProjectReqType1" is announced, even though the scalar key
				' BI_ProjectReqType changed as well.
				Me.SendPropertyChanged("BI_ProjectReqType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Always raised with an empty property name, taken from the shared arguments.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Carries the changed property's name. The association setters report the reference names
	''' that end in 1, not the key names.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before any field is written, so a listener such as the LINQ to SQL change tracker
	''' can record the original values first. Every setter and every attach/detach callback
	''' calls it ahead of the change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field that VB declares for the event.
		' It is Nothing while no handler is attached, and then nothing is raised.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			' Handlers run synchronously. One that throws aborts the calling setter or callback
			' before its write, and the old values stay intact.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each call builds new arguments that carry the property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Checking for a handler first avoids building PropertyChangedEventArgs when nobody
		' listens.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' An exception from a handler reaches the setter's caller after the field has already
			' changed, so the new value stays in place.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when an entity is added to BaseTemplatePrintParams. It announces the change on this
	''' task, then points the child's MW_MemberTask1 at this task. The other attach_ methods
	''' follow the same pattern for their own collections.
	''' </summary>
	Private Sub attach_BaseTemplatePrintParams(ByVal entity As BaseTemplatePrintParam)
		' The change is announced on this task even though none of its columns changes. A listener
		' therefore sees the task as edited whenever its child set changes.
		Me.SendPropertyChanging
		' If entity were Nothing, this line would throw NullReferenceException after the changing
		' event had already been raised.
		entity.MW_MemberTask1 = Me
	End Sub
	
	''' <summary>
	''' Runs when an entity is removed from BaseTemplatePrintParams and sets the child's
	''' MW_MemberTask1 to Nothing. The other detach_ methods mirror this.
	''' </summary>
	Private Sub detach_BaseTemplatePrintParams(ByVal entity As BaseTemplatePrintParam)
		Me.SendPropertyChanging
		' Only the child's reference is cleared here. This method itself neither deletes the child
		' row nor removes it from any collection.
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreGroupTypeTasks(ByVal entity As MemberCoreGroupTypeTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreGroupTypeTasks(ByVal entity As MemberCoreGroupTypeTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberProfileTasks(ByVal entity As MemberProfileTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberProfileTasks(ByVal entity As MemberProfileTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	''' <summary>
	''' Follows the same two steps for TaskTemplates: announce on this task, then hand the child
	''' this instance through MW_MemberTask1.
	''' </summary>
	Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_TemplateOfficeRequestFileHistories(ByVal entity As TemplateOfficeRequestFileHistory)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_TemplateOfficeRequestFileHistories(ByVal entity As TemplateOfficeRequestFileHistory)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	''' <summary>
	''' Adding a Specialty to Specialties leads here and sets its MW_MemberTask1 to this task.
	''' </summary>
	Private Sub attach_Specialties(ByVal entity As Specialty)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_Specialties(ByVal entity As Specialty)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MW_RefrenceTypes(ByVal entity As MW_RefrenceType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MW_RefrenceTypes(ByVal entity As MW_RefrenceType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MW_PlanOwnerProjectTypes(ByVal entity As MW_PlanOwnerProjectType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MW_PlanOwnerProjectTypes(ByVal entity As MW_PlanOwnerProjectType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_PlanMemberCoreRefParams(ByVal entity As PlanMemberCoreRefParam)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_PlanMemberCoreRefParams(ByVal entity As PlanMemberCoreRefParam)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_PlanSignitureSettings(ByVal entity As PlanSignitureSetting)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	''' <summary>
	''' Clears MW_MemberTask1 only. This method leaves the child's MW_MemberTask2, which the
	''' PlanSignitureSettings1 callbacks maintain, as it was.
	''' </summary>
	Private Sub detach_PlanSignitureSettings(ByVal entity As PlanSignitureSetting)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	''' <summary>
	''' Sets MW_MemberTask2, not MW_MemberTask1, which ties this collection to the second of the
	''' two PlanSignitureSetting references.
	''' </summary>
	Private Sub attach_PlanSignitureSettings1(ByVal entity As PlanSignitureSetting)
		' As in the other callbacks, the change is announced on this task first. The child then
		' receives this task through its second reference.
		Me.SendPropertyChanging
		entity.MW_MemberTask2 = Me
	End Sub
	
	''' <summary>
	''' Clears MW_MemberTask2, matching attach_PlanSignitureSettings1.
	''' </summary>
	Private Sub detach_PlanSignitureSettings1(ByVal entity As PlanSignitureSetting)
		Me.SendPropertyChanging
		entity.MW_MemberTask2 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityAgentRules(ByVal entity As MemberCoreActivityAgentRule)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityAgentRules(ByVal entity As MemberCoreActivityAgentRule)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_ConditionActivityRequests(ByVal entity As ConditionActivityRequest)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_ConditionActivityRequests(ByVal entity As ConditionActivityRequest)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BI_TaxTariffGroupProjects(ByVal entity As BI_TaxTariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BI_TaxTariffGroupProjects(ByVal entity As BI_TaxTariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BaseFormTemplateTaskCourses(ByVal entity As BaseFormTemplateTaskCourse)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplateTaskCourses(ByVal entity As BaseFormTemplateTaskCourse)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	''' <summary>
	''' Runs when a MemberCoreSpecializationRequest is added and points its MW_MemberTask1 at this
	''' task.
	''' </summary>
	Private Sub attach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDTechBookPageingTemplates(ByVal entity As ProjectNIDTechBookPageingTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDTechBookPageingTemplates(ByVal entity As ProjectNIDTechBookPageingTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDGetConfirmFromMemberCores(ByVal entity As ProjectNIDGetConfirmFromMemberCore)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDGetConfirmFromMemberCores(ByVal entity As ProjectNIDGetConfirmFromMemberCore)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_Announcements(ByVal entity As Announcement)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_Announcements(ByVal entity As Announcement)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_OwnerProjectDrafts(ByVal entity As OwnerProjectDraft)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_OwnerProjectDrafts(ByVal entity As OwnerProjectDraft)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_SettingPublicTaskIssues(ByVal entity As SettingPublicTaskIssue)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_SettingPublicTaskIssues(ByVal entity As SettingPublicTaskIssue)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MW_TariffGroupProjectTypes(ByVal entity As MW_TariffGroupProjectType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MW_TariffGroupProjectTypes(ByVal entity As MW_TariffGroupProjectType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	''' <summary>
	''' Runs for MemberCoreActivities additions with the same announce-then-assign order as
	''' attach_BaseTemplatePrintParams.
	''' </summary>
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_PersonelAgentControllers(ByVal entity As PersonelAgentController)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_PersonelAgentControllers(ByVal entity As PersonelAgentController)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreStartByMW_MemberTasks(ByVal entity As MemberCoreStartByMW_MemberTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_MemberCoreStartByMW_MemberTasks(ByVal entity As MemberCoreStartByMW_MemberTask)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateByProjectLicTypes(ByVal entity As TaskTemplateByProjectLicType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateByProjectLicTypes(ByVal entity As TaskTemplateByProjectLicType)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	Private Sub attach_BI_UnValidProjectNIDReasons(ByVal entity As BI_UnValidProjectNIDReason)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	Private Sub detach_BI_UnValidProjectNIDReasons(ByVal entity As BI_UnValidProjectNIDReason)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
	
	''' <summary>
	''' This is the last attach callback. Like the others it raises PropertyChanging on this task,
	''' not on the child, before touching the child.
	''' </summary>
	Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Me
	End Sub
	
	''' <summary>
	''' Runs when an item leaves MemberCoreActivityRequests. It clears only MW_MemberTask1, and this
	''' class touches none of the child's other references.
	''' </summary>
	Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MW_MemberTask1 = Nothing
	End Sub
End Class
