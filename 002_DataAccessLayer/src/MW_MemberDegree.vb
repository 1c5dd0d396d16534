' Maps one row of the dbo.MW_MemberDegree table to an object for LINQ to SQL. The row has a
' SmallInt key, a description and five nullable integer columns, and each related table that
' points at this key is exposed as a child collection. Scalar setters act only when the new value
' differs. They raise a change-pending notification before storing the value and a changed
' notification after it, and a tracking DataContext relies on that pair. The constructor builds
' every child collection with a pair of private callbacks. Adding or removing a child runs its
' callback, which announces a pending change here and then sets or clears the child's
' MW_MemberDegree1 reference, so both ends of each relation agree.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The table attribute binds this class to dbo.MW_MemberDegree; the Column and Association
''' attributes below then tell LINQ to SQL which member reads and writes which column or relation.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberDegree")>  _
Public Class MW_MemberDegree
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging raise,
	''' so no allocation happens per setter call. Listeners learn only that something on this object
	''' is about to change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing store for the SmallInt primary key, range -32768 to 32767; every association below
	''' matches this value against the child's MW_MemberDegree member.
	''' </summary>
	Private _ID As Short
	
	''' <summary>
	''' Nothing stands for a NULL column; this class does no length check, so a string past 250
	''' characters reaches the database unchanged.
	''' </summary>
	Private _Description As String
	
	''' <summary>
	''' Each Nullable(Of Integer) field maps a nullable Int column, with Nothing meaning NULL; the
	''' values are stored as given, with no range or cross-field checks.
	''' </summary>
	Private _DefaultCapacity As System.Nullable(Of Integer)
	
	Private _MaxFloor As System.Nullable(Of Integer)
	
	Private _DefaultCapacitySecond As System.Nullable(Of Integer)
	
	''' <summary>
	''' Kept independently of _MaxFloor; nothing in this class ties the two Second fields to their
	''' plain counterparts.
	''' </summary>
	Private _MaxFloorSecond As System.Nullable(Of Integer)
	
	Private _DefaultCapacityPlan As System.Nullable(Of Integer)
	
	''' <summary>
	''' Each EntitySet field holds rows from another table whose MW_MemberDegree matches this
	''' object's ID; the constructor creates it once, and the property setters change its contents
	''' rather than the reference.
	''' </summary>
	Private _MemberCoreCompanies As EntitySet(Of MemberCoreCompany)
	
	Private _MemberCoreTransactions As EntitySet(Of MemberCoreTransaction)
	
	Private _OtherMemberCoreActivities As EntitySet(Of OtherMemberCoreActivity)
	
	Private _TaskTemplates As EntitySet(Of TaskTemplate)
	
	Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)
	
	Private _BI_DisjunctionMemberDegrees As EntitySet(Of BI_DisjunctionMemberDegree)
	
	Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)
	
	Private _MemberCoreActivityFreeDocs As EntitySet(Of MemberCoreActivityFreeDoc)
	
	Private _RefAvarageDailyWorks As EntitySet(Of RefAvarageDailyWork)
	
	Private _MW_CapacityCourses As EntitySet(Of MW_CapacityCourse)
	
	Private _Grades As EntitySet(Of Grade)
	
	Private _MultiServiceRules As EntitySet(Of MultiServiceRule)
	
	Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)
	
	Private _BI_GasParamAs As EntitySet(Of BI_GasParamA)
	
	Private _MemberCoreSpecializationHistories As EntitySet(Of MemberCoreSpecializationHistory)
	
	Private _MemberCoreSpecializations As EntitySet(Of MemberCoreSpecialization)
	
	Private _PlanRequests As EntitySet(Of PlanRequest)
	
	Private _DefaultMemberCapacities As EntitySet(Of DefaultMemberCapacity)
	
	Private _MemberCoreActivityAgentRules As EntitySet(Of MemberCoreActivityAgentRule)
	
	Private _BI_MemberCapacities As EntitySet(Of BI_MemberCapacity)
	
	Private _MemberCoreActivityFreeRules As EntitySet(Of MemberCoreActivityFreeRule)
	
	Private _ESIGasLimitionPackages As EntitySet(Of ESIGasLimitionPackage)
	
	Private _MemberCoreSpecializationRequests As EntitySet(Of MemberCoreSpecializationRequest)
	
	Private _SettingFormBaseLimitations As EntitySet(Of SettingFormBaseLimitation)
	
	Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
	''' <summary>
	''' Every collection must be created here because the association getters return the field
	''' directly; a set left uncreated would come back as Nothing to callers and to LINQ to SQL.
	''' </summary>
	Public Sub New()
		MyBase.New
		' The first delegate runs when an entity is added to the set and the second when one is
		' removed; both are private callbacks defined at the end of the class.
		Me._MemberCoreCompanies = New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies, AddressOf Me.detach_MemberCoreCompanies)
		Me._MemberCoreTransactions = New EntitySet(Of MemberCoreTransaction)(AddressOf Me.attach_MemberCoreTransactions, AddressOf Me.detach_MemberCoreTransactions)
		Me._OtherMemberCoreActivities = New EntitySet(Of OtherMemberCoreActivity)(AddressOf Me.attach_OtherMemberCoreActivities, AddressOf Me.detach_OtherMemberCoreActivities)
		Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
		Me._TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf Me.attach_TaskTemplateHistories, AddressOf Me.detach_TaskTemplateHistories)
		Me._BI_DisjunctionMemberDegrees = New EntitySet(Of BI_DisjunctionMemberDegree)(AddressOf Me.attach_BI_DisjunctionMemberDegrees, AddressOf Me.detach_BI_DisjunctionMemberDegrees)
		Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)
		Me._MemberCoreActivityFreeDocs = New EntitySet(Of MemberCoreActivityFreeDoc)(AddressOf Me.attach_MemberCoreActivityFreeDocs, AddressOf Me.detach_MemberCoreActivityFreeDocs)
		Me._RefAvarageDailyWorks = New EntitySet(Of RefAvarageDailyWork)(AddressOf Me.attach_RefAvarageDailyWorks, AddressOf Me.detach_RefAvarageDailyWorks)
		Me._MW_CapacityCourses = New EntitySet(Of MW_CapacityCourse)(AddressOf Me.attach_MW_CapacityCourses, AddressOf Me.detach_MW_CapacityCourses)
		Me._Grades = New EntitySet(Of Grade)(AddressOf Me.attach_Grades, AddressOf Me.detach_Grades)
		Me._MultiServiceRules = New EntitySet(Of MultiServiceRule)(AddressOf Me.attach_MultiServiceRules, AddressOf Me.detach_MultiServiceRules)
		Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
		Me._BI_GasParamAs = New EntitySet(Of BI_GasParamA)(AddressOf Me.attach_BI_GasParamAs, AddressOf Me.detach_BI_GasParamAs)
		Me._MemberCoreSpecializationHistories = New EntitySet(Of MemberCoreSpecializationHistory)(AddressOf Me.attach_MemberCoreSpecializationHistories, AddressOf Me.detach_MemberCoreSpecializationHistories)
		Me._MemberCoreSpecializations = New EntitySet(Of MemberCoreSpecialization)(AddressOf Me.attach_MemberCoreSpecializations, AddressOf Me.detach_MemberCoreSpecializations)
		Me._PlanRequests = New EntitySet(Of PlanRequest)(AddressOf Me.attach_PlanRequests, AddressOf Me.detach_PlanRequests)
		Me._DefaultMemberCapacities = New EntitySet(Of DefaultMemberCapacity)(AddressOf Me.attach_DefaultMemberCapacities, AddressOf Me.detach_DefaultMemberCapacities)
		Me._MemberCoreActivityAgentRules = New EntitySet(Of MemberCoreActivityAgentRule)(AddressOf Me.attach_MemberCoreActivityAgentRules, AddressOf Me.detach_MemberCoreActivityAgentRules)
		Me._BI_MemberCapacities = New EntitySet(Of BI_MemberCapacity)(AddressOf Me.attach_BI_MemberCapacities, AddressOf Me.detach_BI_MemberCapacities)
		Me._MemberCoreActivityFreeRules = New EntitySet(Of MemberCoreActivityFreeRule)(AddressOf Me.attach_MemberCoreActivityFreeRules, AddressOf Me.detach_MemberCoreActivityFreeRules)
		Me._ESIGasLimitionPackages = New EntitySet(Of ESIGasLimitionPackage)(AddressOf Me.attach_ESIGasLimitionPackages, AddressOf Me.detach_ESIGasLimitionPackages)
		Me._MemberCoreSpecializationRequests = New EntitySet(Of MemberCoreSpecializationRequest)(AddressOf Me.attach_MemberCoreSpecializationRequests, AddressOf Me.detach_MemberCoreSpecializationRequests)
		Me._SettingFormBaseLimitations = New EntitySet(Of SettingFormBaseLimitation)(AddressOf Me.attach_SettingFormBaseLimitations, AddressOf Me.detach_SettingFormBaseLimitations)
		Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		' Each set gets its own matching attach/detach pair, so a child added to one collection
		' only touches the reference on that child, never on the other collections.
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
	End Sub
	
	''' <summary>
	''' IsPrimaryKey makes ID the identity the DataContext uses to match this object to its row, and
	''' it is the ThisKey side of every association in the class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Equal values skip both notifications, so assigning 5 over 5 leaves the object
			' unmarked; the comparison on Short cannot involve Nothing.
			If ((Me._ID = value)  _
						= false) Then
				' The change-pending notice must come before the field is written so a tracking
				' DataContext can note the entity as modified while the old value is still in
				' place.
				Me.SendPropertyChanging
				Me._ID = value
				' The name passed must match the property name exactly, because bound listeners
				' use it to find which property to refresh.
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side: Nothing over Nothing raises
			' nothing, Nothing over "" counts as a change, and the comparison is ordinal, so "abc"
			' over "ABC" also raises both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacity", DbType:="Int")>  _
	Public Property DefaultCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._DefaultCapacity
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value as different
			' from 0. For example, Nothing over Nothing raises nothing, and 0 over Nothing raises
			' both events.
			If (Me._DefaultCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DefaultCapacity = value
				Me.SendPropertyChanged("DefaultCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloor", DbType:="Int")>  _
	Public Property MaxFloor() As System.Nullable(Of Integer)
		Get
			Return Me._MaxFloor
		End Get
		Set
			' Clearing a stored 10 to Nothing counts as a change and fires both notifications; the
			' same rule holds for the other nullable setters.
			If (Me._MaxFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxFloor = value
				Me.SendPropertyChanged("MaxFloor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacitySecond", DbType:="Int")>  _
	Public Property DefaultCapacitySecond() As System.Nullable(Of Integer)
		Get
			Return Me._DefaultCapacitySecond
		End Get
		Set
			' No check here compares DefaultCapacitySecond with DefaultCapacity or MaxFloorSecond;
			' any Integer or Nothing is accepted.
			If (Me._DefaultCapacitySecond.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DefaultCapacitySecond = value
				Me.SendPropertyChanged("DefaultCapacitySecond")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloorSecond", DbType:="Int")>  _
	Public Property MaxFloorSecond() As System.Nullable(Of Integer)
		Get
			Return Me._MaxFloorSecond
		End Get
		Set
			If (Me._MaxFloorSecond.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxFloorSecond = value
				Me.SendPropertyChanged("MaxFloorSecond")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacityPlan", DbType:="Int")>  _
	Public Property DefaultCapacityPlan() As System.Nullable(Of Integer)
		Get
			Return Me._DefaultCapacityPlan
		End Get
		Set
			' Like the other nullable columns, the value is only stored and announced; any meaning
			' of a plan capacity lies in callers.
			If (Me._DefaultCapacityPlan.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DefaultCapacityPlan = value
				Me.SendPropertyChanged("DefaultCapacityPlan")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey names this object's ID and OtherKey names the child's MW_MemberDegree member, so the
	''' set holds the MemberCoreCompany rows whose MW_MemberDegree equals ID; the Name pairs this
	''' end with the child's side of the same relation.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreCompany", Storage:="_MemberCoreCompanies", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreCompanies() As EntitySet(Of MemberCoreCompany)
		Get
			' Returns the live set, not a copy; when the entity is tracked with deferred loading,
			' the rows are fetched on first enumeration.
			Return Me._MemberCoreCompanies
		End Get
		Set
			' Assign swaps the contents of the existing set instead of replacing the field, so the
			' attach/detach callbacks stay wired; children leaving the set go through detach and
			' children entering go through attach.
			Me._MemberCoreCompanies.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreTransaction", Storage:="_MemberCoreTransactions", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreTransactions() As EntitySet(Of MemberCoreTransaction)
		Get
			Return Me._MemberCoreTransactions
		End Get
		Set
			Me._MemberCoreTransactions.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_OtherMemberCoreActivity", Storage:="_OtherMemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property OtherMemberCoreActivities() As EntitySet(Of OtherMemberCoreActivity)
		Get
			Return Me._OtherMemberCoreActivities
		End Get
		Set
			Me._OtherMemberCoreActivities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
		Get
			Return Me._TaskTemplates
		End Get
		Set
			Me._TaskTemplates.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
		Get
			Return Me._TaskTemplateHistories
		End Get
		Set
			Me._TaskTemplateHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_BI_DisjunctionMemberDegree", Storage:="_BI_DisjunctionMemberDegrees", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property BI_DisjunctionMemberDegrees() As EntitySet(Of BI_DisjunctionMemberDegree)
		Get
			Return Me._BI_DisjunctionMemberDegrees
		End Get
		Set
			Me._BI_DisjunctionMemberDegrees.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property CompanyMemberForActivities() As EntitySet(Of CompanyMemberForActivity)
		Get
			Return Me._CompanyMemberForActivities
		End Get
		Set
			Me._CompanyMemberForActivities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivityFreeDoc", Storage:="_MemberCoreActivityFreeDocs", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreActivityFreeDocs() As EntitySet(Of MemberCoreActivityFreeDoc)
		Get
			Return Me._MemberCoreActivityFreeDocs
		End Get
		Set
			Me._MemberCoreActivityFreeDocs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_RefAvarageDailyWork", Storage:="_RefAvarageDailyWorks", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property RefAvarageDailyWorks() As EntitySet(Of RefAvarageDailyWork)
		Get
			Return Me._RefAvarageDailyWorks
		End Get
		Set
			Me._RefAvarageDailyWorks.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MW_CapacityCourse", Storage:="_MW_CapacityCourses", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MW_CapacityCourses() As EntitySet(Of MW_CapacityCourse)
		Get
			Return Me._MW_CapacityCourses
		End Get
		Set
			Me._MW_CapacityCourses.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Grades follows the same pattern: its set holds Grade rows keyed to this ID, and membership
	''' changes flow through attach_Grades and detach_Grades.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_Grade", Storage:="_Grades", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property Grades() As EntitySet(Of Grade)
		Get
			Return Me._Grades
		End Get
		Set
			Me._Grades.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MultiServiceRule", Storage:="_MultiServiceRules", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MultiServiceRules() As EntitySet(Of MultiServiceRule)
		Get
			Return Me._MultiServiceRules
		End Get
		Set
			Me._MultiServiceRules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs
		End Get
		Set
			Me._MemberCoreActivityLogs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_BI_GasParamA", Storage:="_BI_GasParamAs", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property BI_GasParamAs() As EntitySet(Of BI_GasParamA)
		Get
			Return Me._BI_GasParamAs
		End Get
		Set
			Me._BI_GasParamAs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreSpecializationHistory", Storage:="_MemberCoreSpecializationHistories", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreSpecializationHistories() As EntitySet(Of MemberCoreSpecializationHistory)
		Get
			Return Me._MemberCoreSpecializationHistories
		End Get
		Set
			Me._MemberCoreSpecializationHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreSpecialization", Storage:="_MemberCoreSpecializations", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreSpecializations() As EntitySet(Of MemberCoreSpecialization)
		Get
			Return Me._MemberCoreSpecializations
		End Get
		Set
			Me._MemberCoreSpecializations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_PlanRequest", Storage:="_PlanRequests", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property PlanRequests() As EntitySet(Of PlanRequest)
		Get
			Return Me._PlanRequests
		End Get
		Set
			Me._PlanRequests.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_DefaultMemberCapacity", Storage:="_DefaultMemberCapacities", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property DefaultMemberCapacities() As EntitySet(Of DefaultMemberCapacity)
		Get
			Return Me._DefaultMemberCapacities
		End Get
		Set
			Me._DefaultMemberCapacities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivityAgentRule", Storage:="_MemberCoreActivityAgentRules", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreActivityAgentRules() As EntitySet(Of MemberCoreActivityAgentRule)
		Get
			Return Me._MemberCoreActivityAgentRules
		End Get
		Set
			Me._MemberCoreActivityAgentRules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_BI_MemberCapacity", Storage:="_BI_MemberCapacities", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property BI_MemberCapacities() As EntitySet(Of BI_MemberCapacity)
		Get
			Return Me._BI_MemberCapacities
		End Get
		Set
			Me._BI_MemberCapacities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivityFreeRule", Storage:="_MemberCoreActivityFreeRules", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreActivityFreeRules() As EntitySet(Of MemberCoreActivityFreeRule)
		Get
			Return Me._MemberCoreActivityFreeRules
		End Get
		Set
			Me._MemberCoreActivityFreeRules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_ESIGasLimitionPackage", Storage:="_ESIGasLimitionPackages", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property ESIGasLimitionPackages() As EntitySet(Of ESIGasLimitionPackage)
		Get
			Return Me._ESIGasLimitionPackages
		End Get
		Set
			Me._ESIGasLimitionPackages.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreSpecializationRequest", Storage:="_MemberCoreSpecializationRequests", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreSpecializationRequests() As EntitySet(Of MemberCoreSpecializationRequest)
		Get
			Return Me._MemberCoreSpecializationRequests
		End Get
		Set
			Me._MemberCoreSpecializationRequests.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_SettingFormBaseLimitation", Storage:="_SettingFormBaseLimitations", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property SettingFormBaseLimitations() As EntitySet(Of SettingFormBaseLimitation)
		Get
			Return Me._SettingFormBaseLimitations
		End Get
		Set
			Me._SettingFormBaseLimitations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
		Get
			Return Me._MemberCoreSpecializationSanads
		End Get
		Set
			Me._MemberCoreSpecializationSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' The last association works like the others; adding a MemberCoreActivity here makes its
	''' MW_MemberDegree1 point back to this object.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberDegree")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			' Passing the set's own current contents is a valid call; the child references still
			' point to this object afterwards.
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Raised with the shared empty-name arguments before any scalar change and before any child is
	''' added or removed.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after a scalar field is written, carrying that property's name; membership changes in
	''' the collections do not raise it.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a derived class can hook every pending change, including those the attach
	''' and detach callbacks announce.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field behind the event; the check skips the
		' raise when no handler is subscribed.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called only by the scalar setters, after the new value has been stored.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A new argument object is built on each call because, unlike the changing side, it
			' carries a specific property name.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the MemberCoreCompanies set when an entity is added; the added child is passed in.
	''' </summary>
	Private Sub attach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
		' Announcing a pending change on this object first lets tracking treat the parent as
		' touched before the relation moves.
		Me.SendPropertyChanging
		' Points the child's reference back at this object so navigation from the child agrees
		' with the collection it was added to.
		entity.MW_MemberDegree1 = Me
	End Sub
	
	''' <summary>
	''' Called when an entity leaves the MemberCoreCompanies set, whether by Remove or by an Assign
	''' that drops it.
	''' </summary>
	Private Sub detach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
		Me.SendPropertyChanging
		' Clearing the child's reference leaves that child with no parent on this side, which
		' keeps it out of sync with no collection here.
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_BI_DisjunctionMemberDegrees(ByVal entity As BI_DisjunctionMemberDegree)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_BI_DisjunctionMemberDegrees(ByVal entity As BI_DisjunctionMemberDegree)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_RefAvarageDailyWorks(ByVal entity As RefAvarageDailyWork)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_RefAvarageDailyWorks(ByVal entity As RefAvarageDailyWork)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MW_CapacityCourses(ByVal entity As MW_CapacityCourse)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MW_CapacityCourses(ByVal entity As MW_CapacityCourse)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	''' <summary>
	''' Same two-step order as the other attach callbacks: notify this object, then set the Grade's
	''' back-reference.
	''' </summary>
	Private Sub attach_Grades(ByVal entity As Grade)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_Grades(ByVal entity As Grade)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MultiServiceRules(ByVal entity As MultiServiceRule)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MultiServiceRules(ByVal entity As MultiServiceRule)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_BI_GasParamAs(ByVal entity As BI_GasParamA)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_BI_GasParamAs(ByVal entity As BI_GasParamA)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_PlanRequests(ByVal entity As PlanRequest)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_PlanRequests(ByVal entity As PlanRequest)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityAgentRules(ByVal entity As MemberCoreActivityAgentRule)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityAgentRules(ByVal entity As MemberCoreActivityAgentRule)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	''' <summary>
	''' Adding an ESIGasLimitionPackage to this object's set moves its back-reference here; any
	''' earlier parent is not notified by this code.
	''' </summary>
	Private Sub attach_ESIGasLimitionPackages(ByVal entity As ESIGasLimitionPackage)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_ESIGasLimitionPackages(ByVal entity As ESIGasLimitionPackage)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
	
	''' <summary>
	''' Last attach callback; like the others, it runs once per added MemberCoreActivity.
	''' </summary>
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Me
	End Sub
	
	''' <summary>
	''' Last detach callback; it raises the shared changing notice and then sets the removed
	''' activity's MW_MemberDegree1 to Nothing.
	''' </summary>
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberDegree1 = Nothing
	End Sub
End Class
