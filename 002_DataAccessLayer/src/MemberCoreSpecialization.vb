' Maps one row of the dbo.MemberCoreSpecialization table to an object for LINQ to SQL, and reports
' every edit through INotifyPropertyChanging and INotifyPropertyChanged so a DataContext can track
' it. Each scalar column sits in a private field behind a property whose setter runs a fixed order
' of hooks and events. Some nullable columns are foreign keys, each paired with an EntityRef; once
' that reference is loaded or assigned, the raw key is locked and the reference setter becomes the
' only way to change it. The reference setters move this object between parent collections and
' copy the parent's ID into the key field. Child collections are EntitySets whose attach and
' detach callbacks point each child back at this object.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSpecialization")>  _
Partial Public Class MemberCoreSpecialization
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared by all objects of this class for every PropertyChanging raise. Its
	''' property name is empty, so a listener learns only that something on the sender is about to
	''' change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity primary key. The database assigns it on insert and writes it back, so a new unsaved
	''' object holds the Decimal default of zero.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Foreign key column. After the MemberCore1 reference is loaded or assigned, only the
	''' MemberCore1 setter writes this field.
	''' </summary>
	Private _MemberCore As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Foreign key value for the BI_IssuingBasic1 reference. The MemberCore rule above applies here
	''' as well.
	''' </summary>
	Private _BI_IssuingBasic As System.Nullable(Of Short)
	
	''' <summary>
	''' Foreign key value for MemberCoreLicense1. It is written by that reference's setter once the
	''' reference has a value.
	''' </summary>
	Private _MemberCoreLicense As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Foreign key values for the three MW_ references declared further down, one field per
	''' reference.
	''' </summary>
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	''' <summary>
	''' Plain nullable column with no association. Nothing stands for a database NULL, as in every
	''' Nullable field here.
	''' </summary>
	Private _MaxFloor As System.Nullable(Of Integer)
	
	Private _DefaultCapacity As System.Nullable(Of Integer)
	
	''' <summary>
	''' Nullable decimal column; it is mapped to Decimal(10,2) on the property below.
	''' </summary>
	Private _PercentCapacity As System.Nullable(Of Decimal)
	
	Private _MainCapacity As System.Nullable(Of Integer)
	
	Private _LeftCapacity As System.Nullable(Of Integer)
	
	''' <summary>
	''' Task counts are decimals with two fractional digits in the database, so fractional values
	''' are allowed.
	''' </summary>
	Private _TotalTaskCount As System.Nullable(Of Decimal)
	
	Private _LeftTaskCount As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Foreign key for the MemberCoreSpecializationHistory1 reference. It follows the same lock
	''' rule as the other key fields.
	''' </summary>
	Private _MemberCoreSpecializationHistory As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Date-like values are kept as strings, and nothing in this class checks their format.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _AssignDate As String
	
	Private _EXDate As String
	
	''' <summary>
	''' The only date column typed as Date. The AssignDate text field above is separate from it and
	''' is not converted from or to it here.
	''' </summary>
	Private _AssignDateEng As System.Nullable(Of Date)
	
	Private _LNO As String
	
	''' <summary>
	''' Child rows whose MemberCoreSpecialization column holds this object's ID. Each EntitySet
	''' field is created once in the constructor and never replaced.
	''' </summary>
	Private _MemberCoreActivityResponses As EntitySet(Of MemberCoreActivityResponse)
	
	Private _MemberCoreInsurances As EntitySet(Of MemberCoreInsurance)
	
	Private _OtherMemberCoreActivities As EntitySet(Of OtherMemberCoreActivity)
	
	Private _DisjunctionMemberCoreCapcities As EntitySet(Of DisjunctionMemberCoreCapcity)
	
	Private _MemberCoreProjectGifts As EntitySet(Of MemberCoreProjectGift)
	
	Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)
	
	''' <summary>
	''' A second collection of the same child type, joined on a different child column. One log row
	''' can therefore belong to two specializations through two separate keys.
	''' </summary>
	Private _MemberCoreActivityLogs1 As EntitySet(Of MemberCoreActivityLog)
	
	Private _MemberCoreActivityDetails As EntitySet(Of MemberCoreActivityDetail)
	
	Private _MemberCoreActivityDetails1 As EntitySet(Of MemberCoreActivityDetail)
	
	Private _PlanMemberCoreCandidateInfos As EntitySet(Of PlanMemberCoreCandidateInfo)
	
	Private _ControllerContracts As EntitySet(Of ControllerContract)
	
	Private _MemberCoreScoreSanads As EntitySet(Of MemberCoreScoreSanad)
	
	Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
	Private _MemberCoreActivities1 As EntitySet(Of MemberCoreActivity)
	
	Private _PlanMemberCoreCandidateInfoV2s As EntitySet(Of PlanMemberCoreCandidateInfoV2)
	
	Private _MemberCoreCandidateInfos As EntitySet(Of MemberCoreCandidateInfo)
	
	''' <summary>
	''' Holds the parent entity for a foreign key. HasLoadedOrAssignedValue on it decides whether
	''' the matching scalar key setter may run.
	''' </summary>
	Private _BI_IssuingBasic1 As EntityRef(Of BI_IssuingBasic)
	
	Private _MemberCoreSpecializationHistory1 As EntityRef(Of MemberCoreSpecializationHistory)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _MemberCoreLicense1 As EntityRef(Of MemberCoreLicense)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Decimal)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnMemberCoreChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnMemberCoreChanged()
	End Sub
	Partial Private Sub OnBI_IssuingBasicChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnBI_IssuingBasicChanged()
	End Sub
	Partial Private Sub OnMemberCoreLicenseChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnMemberCoreLicenseChanged()
	End Sub
	Partial Private Sub OnMW_MemberCourseChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_MemberCourseChanged()
	End Sub
	Partial Private Sub OnMW_MemberDegreeChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_MemberDegreeChanged()
	End Sub
	Partial Private Sub OnMW_MemberTaskChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_MemberTaskChanged()
	End Sub
	Partial Private Sub OnMaxFloorChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnMaxFloorChanged()
	End Sub
	Partial Private Sub OnDefaultCapacityChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnDefaultCapacityChanged()
	End Sub
	Partial Private Sub OnPercentCapacityChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnPercentCapacityChanged()
	End Sub
	Partial Private Sub OnMainCapacityChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnMainCapacityChanged()
	End Sub
	Partial Private Sub OnLeftCapacityChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnLeftCapacityChanged()
	End Sub
	Partial Private Sub OnTotalTaskCountChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnTotalTaskCountChanged()
	End Sub
	Partial Private Sub OnLeftTaskCountChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnLeftTaskCountChanged()
	End Sub
	Partial Private Sub OnMemberCoreSpecializationHistoryChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnMemberCoreSpecializationHistoryChanged()
	End Sub
	Partial Private Sub OnModifierChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnModifierChanged()
	End Sub
	Partial Private Sub OnModifiedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnModifiedDateChanged()
	End Sub
	Partial Private Sub OnCreatorChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnCreatorChanged()
	End Sub
	Partial Private Sub OnCreatedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnCreatedDateChanged()
	End Sub
	Partial Private Sub OnAssignDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnAssignDateChanged()
	End Sub
	Partial Private Sub OnEXDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnEXDateChanged()
	End Sub
	Partial Private Sub OnAssignDateEngChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnAssignDateEngChanged()
	End Sub
       Partial Private Sub OnLNOChanging(value As String)
       End Sub
       Partial Private Sub OnLNOChanged()
       End Sub
	#End Region
	
	''' <summary>
	''' Every EntitySet and EntityRef must exist before any property runs, because the getters and
	''' setters use these fields without null checks.
	''' </summary>
	Public Sub New()
		MyBase.New
		' The first delegate runs when a child is added to the set and the second when one is
		' removed. That keeps each child's back-reference in step with this collection.
		Me._MemberCoreActivityResponses = New EntitySet(Of MemberCoreActivityResponse)(AddressOf Me.attach_MemberCoreActivityResponses, AddressOf Me.detach_MemberCoreActivityResponses)
		Me._MemberCoreInsurances = New EntitySet(Of MemberCoreInsurance)(AddressOf Me.attach_MemberCoreInsurances, AddressOf Me.detach_MemberCoreInsurances)
		Me._OtherMemberCoreActivities = New EntitySet(Of OtherMemberCoreActivity)(AddressOf Me.attach_OtherMemberCoreActivities, AddressOf Me.detach_OtherMemberCoreActivities)
		Me._DisjunctionMemberCoreCapcities = New EntitySet(Of DisjunctionMemberCoreCapcity)(AddressOf Me.attach_DisjunctionMemberCoreCapcities, AddressOf Me.detach_DisjunctionMemberCoreCapcities)
		Me._MemberCoreProjectGifts = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts, AddressOf Me.detach_MemberCoreProjectGifts)
		Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
		' The second log collection has its own callbacks, because its children must be linked
		' through a different reference property than the first collection's.
		Me._MemberCoreActivityLogs1 = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs1, AddressOf Me.detach_MemberCoreActivityLogs1)
		Me._MemberCoreActivityDetails = New EntitySet(Of MemberCoreActivityDetail)(AddressOf Me.attach_MemberCoreActivityDetails, AddressOf Me.detach_MemberCoreActivityDetails)
		Me._MemberCoreActivityDetails1 = New EntitySet(Of MemberCoreActivityDetail)(AddressOf Me.attach_MemberCoreActivityDetails1, AddressOf Me.detach_MemberCoreActivityDetails1)
		Me._PlanMemberCoreCandidateInfos = New EntitySet(Of PlanMemberCoreCandidateInfo)(AddressOf Me.attach_PlanMemberCoreCandidateInfos, AddressOf Me.detach_PlanMemberCoreCandidateInfos)
		Me._ControllerContracts = New EntitySet(Of ControllerContract)(AddressOf Me.attach_ControllerContracts, AddressOf Me.detach_ControllerContracts)
		Me._MemberCoreScoreSanads = New EntitySet(Of MemberCoreScoreSanad)(AddressOf Me.attach_MemberCoreScoreSanads, AddressOf Me.detach_MemberCoreScoreSanads)
		Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		Me._MemberCoreActivities1 = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities1, AddressOf Me.detach_MemberCoreActivities1)
		Me._PlanMemberCoreCandidateInfoV2s = New EntitySet(Of PlanMemberCoreCandidateInfoV2)(AddressOf Me.attach_PlanMemberCoreCandidateInfoV2s, AddressOf Me.detach_PlanMemberCoreCandidateInfoV2s)
		Me._MemberCoreCandidateInfos = New EntitySet(Of MemberCoreCandidateInfo)(AddressOf Me.attach_MemberCoreCandidateInfos, AddressOf Me.detach_MemberCoreCandidateInfos)
		' A fresh EntityRef has no loaded or assigned value. The scalar foreign key setters stay
		' usable until the reference property is set or loaded.
		Me._BI_IssuingBasic1 = New EntityRef(Of BI_IssuingBasic)
		Me._MemberCoreSpecializationHistory1 = New EntityRef(Of MemberCoreSpecializationHistory)
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
		Me._MemberCoreLicense1 = New EntityRef(Of MemberCoreLicense)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
		' Runs last, so a partial OnCreated implementation sees all collections and references
		' ready for use.
		OnCreated
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert makes LINQ to SQL leave this column out of the INSERT
	''' and read the new identity value back into _ID afterwards.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Only a real change runs the body. Setting ID to 5 when it is already 5 raises no
			' events and calls no hooks.
			If ((Me._ID = value)  _
						= false) Then
				' Every setter keeps this order: the Changing hook, then PropertyChanging before
				' the write, then the write, then PropertyChanged and the Changed hook. Raising
				' PropertyChanging first lets a change tracker record the old state before it is
				' overwritten.
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable foreign key to the MemberCore row that this object belongs to.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus 3 as
			' different, so clearing a set key counts as a change.
			If (Me._MemberCore.Equals(value) = false) Then
				' Once MemberCore1 has been loaded or assigned, a direct key change would leave
				' the key and the referenced object disagreeing, so the setter throws instead.
				' Setting the same value never reaches this check, so reassigning the current key
				' does not throw.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMemberCoreChanging(value)
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
				Me.OnMemberCoreChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt foreign key. Its setter throws if BI_IssuingBasic1 is already loaded or assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_IssuingBasic", DbType:="SmallInt")>  _
	Public Property BI_IssuingBasic() As System.Nullable(Of Short)
		Get
			Return Me._BI_IssuingBasic
		End Get
		Set
			' The same equality test and reference lock as MemberCore, tied to the
			' BI_IssuingBasic1 reference.
			If (Me._BI_IssuingBasic.Equals(value) = false) Then
				If Me._BI_IssuingBasic1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnBI_IssuingBasicChanging(value)
				Me.SendPropertyChanging
				Me._BI_IssuingBasic = value
				Me.SendPropertyChanged("BI_IssuingBasic")
				Me.OnBI_IssuingBasicChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign key for MemberCoreLicense1, guarded the same way.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreLicense", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreLicense() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreLicense
		End Get
		Set
			If (Me._MemberCoreLicense.Equals(value) = false) Then
				If Me._MemberCoreLicense1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMemberCoreLicenseChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreLicense = value
				Me.SendPropertyChanged("MemberCoreLicense")
				Me.OnMemberCoreLicenseChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' This property and the two after it are SmallInt foreign keys, each locked by its own MW_...1
	''' reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_MemberCourseChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
				Me.OnMW_MemberCourseChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_MemberDegreeChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
				Me.OnMW_MemberDegreeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_MemberTaskChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
				Me.OnMW_MemberTaskChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Ordinary column with no reference to guard, so any value, including Nothing, can be set at
	''' any time.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloor", DbType:="Int")>  _
	Public Property MaxFloor() As System.Nullable(Of Integer)
		Get
			Return Me._MaxFloor
		End Get
		Set
			If (Me._MaxFloor.Equals(value) = false) Then
				Me.OnMaxFloorChanging(value)
				Me.SendPropertyChanging
				Me._MaxFloor = value
				Me.SendPropertyChanged("MaxFloor")
				Me.OnMaxFloorChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Capacity columns have no checks in this class. Negative values or values above MaxFloor pass
	''' through unchanged.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacity", DbType:="Int")>  _
	Public Property DefaultCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._DefaultCapacity
		End Get
		Set
			If (Me._DefaultCapacity.Equals(value) = false) Then
				Me.OnDefaultCapacityChanging(value)
				Me.SendPropertyChanging
				Me._DefaultCapacity = value
				Me.SendPropertyChanged("DefaultCapacity")
				Me.OnDefaultCapacityChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(10,2) allows eight digits before the point and two after, so the largest storable
	''' value is 99999999.99.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentCapacity", DbType:="Decimal(10,2)")>  _
	Public Property PercentCapacity() As System.Nullable(Of Decimal)
		Get
			Return Me._PercentCapacity
		End Get
		Set
			If (Me._PercentCapacity.Equals(value) = false) Then
				Me.OnPercentCapacityChanging(value)
				Me.SendPropertyChanging
				Me._PercentCapacity = value
				Me.SendPropertyChanged("PercentCapacity")
				Me.OnPercentCapacityChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainCapacity", DbType:="Int")>  _
	Public Property MainCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._MainCapacity
		End Get
		Set
			If (Me._MainCapacity.Equals(value) = false) Then
				Me.OnMainCapacityChanging(value)
				Me.SendPropertyChanging
				Me._MainCapacity = value
				Me.SendPropertyChanged("MainCapacity")
				Me.OnMainCapacityChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' LeftCapacity is stored by itself. Nothing here derives it from MainCapacity or
	''' DefaultCapacity or keeps them consistent.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftCapacity", DbType:="Int")>  _
	Public Property LeftCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._LeftCapacity
		End Get
		Set
			If (Me._LeftCapacity.Equals(value) = false) Then
				Me.OnLeftCapacityChanging(value)
				Me.SendPropertyChanging
				Me._LeftCapacity = value
				Me.SendPropertyChanged("LeftCapacity")
				Me.OnLeftCapacityChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,2) allows sixteen integer digits and two fractional digits.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property TotalTaskCount() As System.Nullable(Of Decimal)
		Get
			Return Me._TotalTaskCount
		End Get
		Set
			If (Me._TotalTaskCount.Equals(value) = false) Then
				Me.OnTotalTaskCountChanging(value)
				Me.SendPropertyChanging
				Me._TotalTaskCount = value
				Me.SendPropertyChanged("TotalTaskCount")
				Me.OnTotalTaskCountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like LeftCapacity, this is set directly and is not computed from TotalTaskCount here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property LeftTaskCount() As System.Nullable(Of Decimal)
		Get
			Return Me._LeftTaskCount
		End Get
		Set
			If (Me._LeftTaskCount.Equals(value) = false) Then
				Me.OnLeftTaskCountChanging(value)
				Me.SendPropertyChanging
				Me._LeftTaskCount = value
				Me.SendPropertyChanged("LeftTaskCount")
				Me.OnLeftTaskCountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign key to the history row, locked once MemberCoreSpecializationHistory1 has a value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecializationHistory", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSpecializationHistory() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSpecializationHistory
		End Get
		Set
			' The same change test and lock as the other key setters, tied to
			' MemberCoreSpecializationHistory1.
			If (Me._MemberCoreSpecializationHistory.Equals(value) = false) Then
				If Me._MemberCoreSpecializationHistory1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMemberCoreSpecializationHistoryChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreSpecializationHistory = value
				Me.SendPropertyChanged("MemberCoreSpecializationHistory")
				Me.OnMemberCoreSpecializationHistoryChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Creator and Modifier hold integer values with no association mapped in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.OnModifierChanging(value)
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
				Me.OnModifierChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed length: a shorter value comes back from the database padded with spaces
	''' to ten characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side. Nothing and an empty string
			' compare as different, so changing one to the other raises the events.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.OnModifiedDateChanging(value)
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
				Me.OnModifiedDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Me._Creator.Equals(value) = false) Then
				Me.OnCreatorChanging(value)
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
				Me.OnCreatorChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored the same way as ModifiedDate, as NChar(10) text.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.OnCreatedDateChanging(value)
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
				Me.OnCreatedDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(20) keeps up to twenty characters without padding.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignDate", DbType:="NVarChar(20)")>  _
	Public Property AssignDate() As String
		Get
			Return Me._AssignDate
		End Get
		Set
			If (String.Equals(Me._AssignDate, value) = false) Then
				Me.OnAssignDateChanging(value)
				Me.SendPropertyChanging
				Me._AssignDate = value
				Me.SendPropertyChanged("AssignDate")
				Me.OnAssignDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free text of up to twenty characters, compared with String.Equals like the other string
	''' columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EXDate", DbType:="NVarChar(20)")>  _
	Public Property EXDate() As String
		Get
			Return Me._EXDate
		End Get
		Set
			If (String.Equals(Me._EXDate, value) = false) Then
				Me.OnEXDateChanging(value)
				Me.SendPropertyChanging
				Me._EXDate = value
				Me.SendPropertyChanged("EXDate")
				Me.OnEXDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The SQL Date type stores no time of day, so any time part in the value set here is not kept
	''' in the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignDateEng", DbType:="Date")>  _
	Public Property AssignDateEng() As System.Nullable(Of Date)
		Get
			Return Me._AssignDateEng
		End Get
		Set
			If (Me._AssignDateEng.Equals(value) = false) Then
				Me.OnAssignDateEngChanging(value)
				Me.SendPropertyChanging
				Me._AssignDateEng = value
				Me.SendPropertyChanged("AssignDateEng")
				Me.OnAssignDateEngChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Up to twenty characters of text.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LNO", DbType:="NVarChar(20)")>  _
	Public Property LNO() As String
		Get
			Return Me._LNO
		End Get
		Set
               ' The same change test and event order as the other string setters.
               If (String.Equals(Me._LNO, value) = False) Then
                   Me.OnLNOChanging(value)
                   Me.SendPropertyChanging()
                   Me._LNO = value
                   Me.SendPropertyChanged("LNO")
                   Me.OnLNOChanged()
               End If
		End Set
	End Property
	
	''' <summary>
	''' Collection association. Children are the rows whose MemberCoreSpecialization column equals
	''' this object's ID; no IsForeignKey is set because the key lives on the child.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityResponse", Storage:="_MemberCoreActivityResponses", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreActivityResponses() As EntitySet(Of MemberCoreActivityResponse)
		Get
			Return Me._MemberCoreActivityResponses
		End Get
		Set
			' Assign refills the existing set instead of replacing the object, so the detach and
			' attach callbacks run for the children removed and added.
			Me._MemberCoreActivityResponses.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Insurance rows joined on their MemberCoreSpecialization column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreInsurance", Storage:="_MemberCoreInsurances", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreInsurances() As EntitySet(Of MemberCoreInsurance)
		Get
			Return Me._MemberCoreInsurances
		End Get
		Set
			Me._MemberCoreInsurances.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_OtherMemberCoreActivity", Storage:="_OtherMemberCoreActivities", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property OtherMemberCoreActivities() As EntitySet(Of OtherMemberCoreActivity)
		Get
			Return Me._OtherMemberCoreActivities
		End Get
		Set
			Me._OtherMemberCoreActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Rows joined on their MemberCoreSpecialization column. The type name is used as spelled.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_DisjunctionMemberCoreCapcity", Storage:="_DisjunctionMemberCoreCapcities", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property DisjunctionMemberCoreCapcities() As EntitySet(Of DisjunctionMemberCoreCapcity)
		Get
			Return Me._DisjunctionMemberCoreCapcities
		End Get
		Set
			Me._DisjunctionMemberCoreCapcities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreProjectGift", Storage:="_MemberCoreProjectGifts", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreProjectGifts() As EntitySet(Of MemberCoreProjectGift)
		Get
			Return Me._MemberCoreProjectGifts
		End Get
		Set
			Me._MemberCoreProjectGifts.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs
		End Get
		Set
			Me._MemberCoreActivityLogs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Joined on SecondMemberCoreSpecialization rather than MemberCoreSpecialization, so this set
	''' and MemberCoreActivityLogs can hold different rows of the same type.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityLog1", Storage:="_MemberCoreActivityLogs1", ThisKey:="ID", OtherKey:="SecondMemberCoreSpecialization")>  _
	Public Property MemberCoreActivityLogs1() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs1
		End Get
		Set
			Me._MemberCoreActivityLogs1.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Joined on DetailMemberCoreSpecialization. Its callbacks set the child's unsuffixed
	''' MemberCoreSpecialization reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityDetail", Storage:="_MemberCoreActivityDetails", ThisKey:="ID", OtherKey:="DetailMemberCoreSpecialization")>  _
	Public Property MemberCoreActivityDetails() As EntitySet(Of MemberCoreActivityDetail)
		Get
			Return Me._MemberCoreActivityDetails
		End Get
		Set
			Me._MemberCoreActivityDetails.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Joined on SecondDetailMemberCoreSpecialization. The reference property suffixes on the child
	''' do not follow the numbering of this class's collections, so match them by association.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityDetail1", Storage:="_MemberCoreActivityDetails1", ThisKey:="ID", OtherKey:="SecondDetailMemberCoreSpecialization")>  _
	Public Property MemberCoreActivityDetails1() As EntitySet(Of MemberCoreActivityDetail)
		Get
			Return Me._MemberCoreActivityDetails1
		End Get
		Set
			Me._MemberCoreActivityDetails1.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Plan candidate rows joined on their MemberCoreSpecialization column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_PlanMemberCoreCandidateInfo", Storage:="_PlanMemberCoreCandidateInfos", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property PlanMemberCoreCandidateInfos() As EntitySet(Of PlanMemberCoreCandidateInfo)
		Get
			Return Me._PlanMemberCoreCandidateInfos
		End Get
		Set
			Me._PlanMemberCoreCandidateInfos.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Contract rows joined on their MemberCoreSpecialization column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_ControllerContract", Storage:="_ControllerContracts", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property ControllerContracts() As EntitySet(Of ControllerContract)
		Get
			Return Me._ControllerContracts
		End Get
		Set
			Me._ControllerContracts.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreScoreSanad", Storage:="_MemberCoreScoreSanads", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreScoreSanads() As EntitySet(Of MemberCoreScoreSanad)
		Get
			Return Me._MemberCoreScoreSanads
		End Get
		Set
			Me._MemberCoreScoreSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Rows joined on their MemberCoreSpecialization column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
		Get
			Return Me._MemberCoreSpecializationSanads
		End Get
		Set
			Me._MemberCoreSpecializationSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' First activity association, joined on the child's MemberCoreSpecialization column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Second activity association, joined on SecondMemberCoreSpecialization and linked through the
	''' child's MemberCoreSpecialization2 reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivity1", Storage:="_MemberCoreActivities1", ThisKey:="ID", OtherKey:="SecondMemberCoreSpecialization")>  _
	Public Property MemberCoreActivities1() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities1
		End Get
		Set
			Me._MemberCoreActivities1.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' A separate child type from PlanMemberCoreCandidateInfo, with its own set and callbacks.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_PlanMemberCoreCandidateInfoV2", Storage:="_PlanMemberCoreCandidateInfoV2s", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property PlanMemberCoreCandidateInfoV2s() As EntitySet(Of PlanMemberCoreCandidateInfoV2)
		Get
			Return Me._PlanMemberCoreCandidateInfoV2s
		End Get
		Set
			Me._PlanMemberCoreCandidateInfoV2s.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Candidate rows joined on their MemberCoreSpecialization column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreCandidateInfo", Storage:="_MemberCoreCandidateInfos", ThisKey:="ID", OtherKey:="MemberCoreSpecialization")>  _
	Public Property MemberCoreCandidateInfos() As EntitySet(Of MemberCoreCandidateInfo)
		Get
			Return Me._MemberCoreCandidateInfos
		End Get
		Set
			Me._MemberCoreCandidateInfos.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as the one holding the key. The BI_IssuingBasic field supplies
	''' ThisKey and the parent's ID is OtherKey.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_IssuingBasic_MemberCoreSpecialization", Storage:="_BI_IssuingBasic1", ThisKey:="BI_IssuingBasic", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_IssuingBasic1() As BI_IssuingBasic
		Get
			Return Me._BI_IssuingBasic1.Entity
		End Get
		Set
			' The old parent is captured before any change, so it can be unlinked after the
			' reference is cleared.
			Dim previousValue As BI_IssuingBasic = Me._BI_IssuingBasic1.Entity
			' The body runs when the parent differs, or when the reference has never been loaded
			' or assigned. On a new object, setting Nothing still runs once: it marks the
			' reference as assigned, sets the key to Nothing, and from then on the scalar
			' BI_IssuingBasic setter throws.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_IssuingBasic1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before the old parent's collection is touched. Any
				' callback that sets this property back to Nothing then finds nothing to change
				' and returns at once.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_IssuingBasic1.Entity = Nothing
					previousValue.MemberCoreSpecializations.Remove(Me)
				End If
				' The new parent is stored before being added to its collection. An attach
				' callback that sets this property to the same object then passes the equality
				' test and does nothing.
				Me._BI_IssuingBasic1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializations.Add(Me)
					' The key is written straight to the field, not through the BI_IssuingBasic
					' setter, because that setter would now throw. For example, a parent with ID 7
					' leaves _BI_IssuingBasic at 7.
					Me._BI_IssuingBasic = value.ID
				Else
					' With no parent, the key becomes Nothing and is saved as NULL.
					Me._BI_IssuingBasic = Nothing
				End If
				' Only the reference name is announced. Listeners get no PropertyChanged for the
				' BI_IssuingBasic key even though its field changed.
				Me.SendPropertyChanged("BI_IssuingBasic1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as BI_IssuingBasic1, moving this object between MemberCoreSpecializationHistory
	''' parents and copying the history row's ID into _MemberCoreSpecializationHistory.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecializationHistory_MemberCoreSpecialization", Storage:="_MemberCoreSpecializationHistory1", ThisKey:="MemberCoreSpecializationHistory", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecializationHistory1() As MemberCoreSpecializationHistory
		Get
			Return Me._MemberCoreSpecializationHistory1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSpecializationHistory = Me._MemberCoreSpecializationHistory1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSpecializationHistory1.HasLoadedOrAssignedValue = false)) Then
				' Raised once for the whole swap, before the old link is removed.
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreSpecializationHistory1.Entity = Nothing
					previousValue.MemberCoreSpecializations.Remove(Me)
				End If
				Me._MemberCoreSpecializationHistory1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializations.Add(Me)
					Me._MemberCoreSpecializationHistory = value.ID
				Else
					Me._MemberCoreSpecializationHistory = Nothing
				End If
				Me.SendPropertyChanged("MemberCoreSpecializationHistory1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same synchronisation pattern, writing the course parent's ID into _MW_MemberCourse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecialization", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.MemberCoreSpecializations.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializations.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for the degree reference and the _MW_MemberDegree key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreSpecialization", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.MemberCoreSpecializations.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializations.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for the task reference and the _MW_MemberTask key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreSpecialization", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.MemberCoreSpecializations.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializations.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for the license reference. The MemberCoreLicense key is then locked against
	''' direct writes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreLicense_MemberCoreSpecialization", Storage:="_MemberCoreLicense1", ThisKey:="MemberCoreLicense", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreLicense1() As MemberCoreLicense
		Get
			Return Me._MemberCoreLicense1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreLicense = Me._MemberCoreLicense1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreLicense1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreLicense1.Entity = Nothing
					previousValue.MemberCoreSpecializations.Remove(Me)
				End If
				Me._MemberCoreLicense1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializations.Add(Me)
					Me._MemberCoreLicense = value.ID
				Else
					Me._MemberCoreLicense = Nothing
				End If
				Me.SendPropertyChanged("MemberCoreLicense1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Owner reference. Setting it moves this object between MemberCore parents'
	''' MemberCoreSpecializations collections and sets _MemberCore to the new owner's ID, or to
	''' Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreSpecialization", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreSpecializations.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializations.Add(Me)
					' This write avoids the MemberCore setter, whose lock would throw now that
					' MemberCore1 is assigned.
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before each field write and from each attach or detach callback, always with the
	''' shared empty-name arguments.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Carries the name of the property that changed, or of the reference property after a parent
	''' swap.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a derived class can change how the changing notice is sent. All setters and
	''' callbacks here route through it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' New arguments are built on each call because the property name differs per caller.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	''' <summary>
	''' Runs when a child is added to MemberCoreActivityResponses. The changing notice marks this
	''' object as modified, then the child's reference is pointed back at this object.
	''' </summary>
	Private Sub attach_MemberCoreActivityResponses(ByVal entity As MemberCoreActivityResponse)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	''' <summary>
	''' Runs on removal and clears the child's reference instead of deleting the child.
	''' </summary>
	Private Sub detach_MemberCoreActivityResponses(ByVal entity As MemberCoreActivityResponse)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Same attach step for insurance rows, linking through MemberCoreSpecialization1.
	''' </summary>
	Private Sub attach_MemberCoreInsurances(ByVal entity As MemberCoreInsurance)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_MemberCoreInsurances(ByVal entity As MemberCoreInsurance)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach for OtherMemberCoreActivities. Like most collections here, it links through the
	''' child's MemberCoreSpecialization1.
	''' </summary>
	Private Sub attach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	Private Sub attach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Links gifts through MemberCoreSpecialization1, matching the MemberCoreSpecialization join
	''' column.
	''' </summary>
	Private Sub attach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' First log association, linked through the child's MemberCoreSpecialization1.
	''' </summary>
	Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Second log association, linked through MemberCoreSpecialization2 to match the
	''' SecondMemberCoreSpecialization join key.
	''' </summary>
	Private Sub attach_MemberCoreActivityLogs1(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization2 = Me
	End Sub
	
	''' <summary>
	''' Clears only the second link, so a child's first association to a specialization is left as
	''' it was.
	''' </summary>
	Private Sub detach_MemberCoreActivityLogs1(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization2 = Nothing
	End Sub
	
	''' <summary>
	''' Detail rows joined on DetailMemberCoreSpecialization link through the child's unsuffixed
	''' MemberCoreSpecialization property.
	''' </summary>
	Private Sub attach_MemberCoreActivityDetails(ByVal entity As MemberCoreActivityDetail)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityDetails(ByVal entity As MemberCoreActivityDetail)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization = Nothing
	End Sub
	
	''' <summary>
	''' Detail rows joined on SecondDetailMemberCoreSpecialization link through
	''' MemberCoreSpecialization1, not MemberCoreSpecialization2.
	''' </summary>
	Private Sub attach_MemberCoreActivityDetails1(ByVal entity As MemberCoreActivityDetail)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityDetails1(ByVal entity As MemberCoreActivityDetail)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Plan candidate attach, linking through MemberCoreSpecialization1.
	''' </summary>
	Private Sub attach_PlanMemberCoreCandidateInfos(ByVal entity As PlanMemberCoreCandidateInfo)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_PlanMemberCoreCandidateInfos(ByVal entity As PlanMemberCoreCandidateInfo)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Contract attach, linking through MemberCoreSpecialization1.
	''' </summary>
	Private Sub attach_ControllerContracts(ByVal entity As ControllerContract)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_ControllerContracts(ByVal entity As ControllerContract)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' First activity association, linked through MemberCoreSpecialization1.
	''' </summary>
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Second activity association, linked through MemberCoreSpecialization2 to match the
	''' SecondMemberCoreSpecialization join key.
	''' </summary>
	Private Sub attach_MemberCoreActivities1(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization2 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivities1(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization2 = Nothing
	End Sub
	
	''' <summary>
	''' Version-two plan rows link through their own MemberCoreSpecialization1 property.
	''' </summary>
	Private Sub attach_PlanMemberCoreCandidateInfoV2s(ByVal entity As PlanMemberCoreCandidateInfoV2)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	Private Sub detach_PlanMemberCoreCandidateInfoV2s(ByVal entity As PlanMemberCoreCandidateInfoV2)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
	
	''' <summary>
	''' Candidate info attach, linking through MemberCoreSpecialization1.
	''' </summary>
	Private Sub attach_MemberCoreCandidateInfos(ByVal entity As MemberCoreCandidateInfo)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Me
	End Sub
	
	''' <summary>
	''' Removal clears the child's link to Nothing and leaves the child object itself in place.
	''' </summary>
	Private Sub detach_MemberCoreCandidateInfos(ByVal entity As MemberCoreCandidateInfo)
		Me.SendPropertyChanging
		entity.MemberCoreSpecialization1 = Nothing
	End Sub
End Class
