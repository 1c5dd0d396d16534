' Two LINQ to SQL entity classes map the tables dbo.MemberCoreDeclareCandidateLog and
' dbo.ESICourseDate to objects a DataContext can track. Every property setter follows the same
' order: compare, raise PropertyChanging, write the field, then raise PropertyChanged with the
' property name. That order lets change tracking capture the old value before a write. Each
' foreign key appears twice, as a raw scalar column and as an EntityRef reference, and the
' reference setter keeps both in step. ESICourseDate also owns six EntitySet child collections,
' whose attach and detach callbacks set each child's back-reference so both sides of the link
' agree.
Option Explicit On
Option Strict On

Imports System
Imports System.Xml
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.MemberCoreDeclareCandidateLog")> _
Partial Public Class MemberCoreDeclareCandidateLog
	Implements System.ComponentModel.INotifyPropertyChanging
	Implements System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' The database generates this identity value, and AutoSync.OnInsert reads it back after an
	''' insert; on a new object it stays at the Decimal default of 0 until then.
	''' </summary>
	Private _ID As Decimal

	Private _BI_RefStartDate As Nullable(Of Decimal)

	Private _DistirictLimitation As String

	Private _MinMetraj As Nullable(Of Integer)

	Private _MinFloor As Nullable(Of Integer)

	Private _MemberCore As Nullable(Of Decimal)

	Private _MemberDate As String

	Private _Modifier As Nullable(Of Integer)

	Private _ModifiedDate As String

	Private _Creator As Nullable(Of Integer)

	Private _CreatedDate As String

	''' <summary>
	''' Holds the referenced MemberCore entity for the MemberCore key; this reference and
	''' _MemberCore must describe the same row, which the two setters below enforce.
	''' </summary>
	Private _MemberCore1 As EntityRef(Of MemberCore)

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

       ''' <summary>
       ''' One shared instance with an empty property name is reused for every changing
       ''' notification, so listeners learn that something will change but not which property.
       ''' </summary>
       Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Public Sub New()
		MyBase.New
		' The EntityRef starts empty, so HasLoadedOrAssignedValue is False and the raw MemberCore
		' key can be set freely on a fresh object.
		Me._MemberCore1=New EntityRef(Of MemberCore)()
	End Sub

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current value again raises no events, so the entity is not marked as
			' modified.
			If ((Me._ID = value)  _
						= false) Then 
				' Changing must fire before the field is written so a tracker can still read the
				' original value; swapping these steps would record the new value as the original.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_RefStartDate", DbType:="Decimal(18,0)")>  _
	Public Property BI_RefStartDate() As Nullable(Of Decimal)
		Get
			Return Me._BI_RefStartDate
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a value as
			' different, so Nothing to 5 raises both events but Nothing to Nothing raises none.
			If (Me._BI_RefStartDate.Equals(value) = false) Then 
				Me.SendPropertyChanging
				Me._BI_RefStartDate = value
				Me.SendPropertyChanged("BI_RefStartDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DistirictLimitation", DbType:="NVarChar(2500)")>  _
	Public Property DistirictLimitation() As String
		Get
			Return Me._DistirictLimitation
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side without throwing and
			' compares case-sensitively, so "abc" to "ABC" counts as a change.
			If (String.Equals(Me._DistirictLimitation, value) = false) Then 
				Me.SendPropertyChanging
				Me._DistirictLimitation = value
				Me.SendPropertyChanged("DistirictLimitation")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinMetraj", DbType:="Int")>  _
	Public Property MinMetraj() As Nullable(Of Integer)
		Get
			Return Me._MinMetraj
		End Get
		Set
			If (Me._MinMetraj.Equals(value) = false) Then 
				Me.SendPropertyChanging
				Me._MinMetraj = value
				Me.SendPropertyChanged("MinMetraj")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinFloor", DbType:="Int")>  _
	Public Property MinFloor() As Nullable(Of Integer)
		Get
			Return Me._MinFloor
		End Get
		Set
			If (Me._MinFloor.Equals(value) = false) Then 
				Me.SendPropertyChanging
				Me._MinFloor = value
				Me.SendPropertyChanged("MinFloor")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then 
				' Once the related MemberCore entity is loaded or assigned, changing the key alone
				' would contradict it, so this throws; set MemberCore1 instead, which writes this
				' key itself.
				If (Me._MemberCore1.HasLoadedOrAssignedValue = true) Then 
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property

	''' <summary>
	''' Dates here are kept as text in a fixed-length ten-character column rather than as a date
	''' type, so comparisons are plain string comparisons.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberDate", DbType:="NChar(10)")>  _
	Public Property MemberDate() As String
		Get
			Return Me._MemberDate
		End Get
		Set
			If (String.Equals(Me._MemberDate, value) = false) Then 
				Me.SendPropertyChanging
				Me._MemberDate = value
				Me.SendPropertyChanged("MemberDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then 
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then 
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Me._Creator.Equals(value) = false) Then 
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then 
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property

	''' <summary>
	''' ThisKey names the local MemberCore column and OtherKey the ID of the MemberCore row it
	''' points to; IsForeignKey marks this side as the one holding the key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreDeclareCandidateLog", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' The second condition lets the body run even when the value is unchanged but nothing
			' has been loaded or assigned yet, for example assigning Nothing to a fresh object,
			' which then counts as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then 
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then 
					' The reference is cleared before Remove, so any callback that sets this
					' property back to Nothing finds Nothing already stored and a loaded
					' reference, and the guard above stops it from re-entering.
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreDeclareCandidateLogs.Remove(Me)
				End If
				' The new entity is stored before Add for the same reason: a callback that assigns
				' this same parent again sees an equal value and returns at once.
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then 
					value.MemberCoreDeclareCandidateLogs.Add(Me)
					' The key is written straight to the field because the MemberCore setter would
					' now throw; for a parent with ID 42 the key becomes 42, and only
					' "MemberCore1" is announced, not "MemberCore".
					Me._MemberCore = value.ID
				Else
					' Detaching from any parent clears the foreign key to Nothing, so a save
					' stores NULL in the column.
					Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property

	''' <summary>
	''' Overridable, so a derived class can change or add to how notifications are raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub

End Class

<Table(Name:="dbo.ESICourseDate")> _
Partial Public Class ESICourseDate
	Implements System.ComponentModel.INotifyPropertyChanging
	Implements System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' Unlike the log class, this key is not generated by the database, so the caller must set ID
	''' before inserting.
	''' </summary>
	Private _ID As Integer

	Private _FromDate As String

	Private _EndDate As String

	Private _MW_Validation As Nullable(Of Short)

	Private _Description As String

	''' <summary>
	''' Each of the six EntitySet fields holds the child rows whose ESICourseDate column matches
	''' this ID.
	''' </summary>
	Private _BI_MemberCoreToPays As EntitySet(Of BI_MemberCoreToPay)

	Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)

	Private _BI_RuleMultiMemberForNIDs As EntitySet(Of BI_RuleMultiMemberForNID)

	Private _ESILimitionTaskCourses As EntitySet(Of ESILimitionTaskCourse)

	Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)

	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)

	Private _MW_Validation1 As EntityRef(Of MW_Validation)

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Public Sub New()
		MyBase.New
		' Every collection is given an attach and a detach callback, called when an item is added
		' or removed, so the child's ESICourseDate1 reference follows the collection's contents.
		Me._BI_MemberCoreToPays=New EntitySet(Of BI_MemberCoreToPay)(AddressOf Me.attach_BI_MemberCoreToPays, AddressOf Me.detach_BI_MemberCoreToPays)
		Me._MemberCoreActivityLogs=New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
		Me._BI_RuleMultiMemberForNIDs=New EntitySet(Of BI_RuleMultiMemberForNID)(AddressOf Me.attach_BI_RuleMultiMemberForNIDs, AddressOf Me.detach_BI_RuleMultiMemberForNIDs)
		Me._ESILimitionTaskCourses=New EntitySet(Of ESILimitionTaskCourse)(AddressOf Me.attach_ESILimitionTaskCourses, AddressOf Me.detach_ESILimitionTaskCourses)
		Me._MemberCoreSpecializationSanads=New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		Me._MemberCoreActivities=New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		' The MW_Validation reference starts empty, so the MW_Validation key can be set directly
		' until the reference is loaded or assigned.
		Me._MW_Validation1=New EntityRef(Of MW_Validation)()
	End Sub

	''' <summary>
	''' ID is the key that all six child associations point at; this setter changes only this field
	''' and does not touch any child's key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then 
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(250)")>  _
	Public Property FromDate() As String
		Get
			Return Me._FromDate
		End Get
		Set
			If (String.Equals(Me._FromDate, value) = false) Then 
				Me.SendPropertyChanging
				Me._FromDate = value
				Me.SendPropertyChanged("FromDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(250)")>  _
	Public Property EndDate() As String
		Get
			Return Me._EndDate
		End Get
		Set
			If (String.Equals(Me._EndDate, value) = false) Then 
				Me.SendPropertyChanging
				Me._EndDate = value
				Me.SendPropertyChanged("EndDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			' Equality uses Nullable Equals, so Nothing against Nothing is no change and no event
			' is raised.
			If (Me._MW_Validation.Equals(value) = false) Then 
				' Same rule as MemberCore in the log class: after the MW_Validation1 reference is
				' loaded or assigned, change the link through MW_Validation1, not through this
				' key.
				If (Me._MW_Validation1.HasLoadedOrAssignedValue = true) Then 
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then 
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_BI_MemberCoreToPay", Storage:="_BI_MemberCoreToPays", ThisKey:="ID", OtherKey:="ESICourseDate")>  _
	Public Property BI_MemberCoreToPays() As EntitySet(Of BI_MemberCoreToPay)
		Get
			Return Me._BI_MemberCoreToPays
		End Get
		Set
			' Assign copies the given items into the existing set instead of replacing the field,
			' so the callbacks wired in New stay attached.
			Me._BI_MemberCoreToPays.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="ESICourseDate")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs
		End Get
		Set
			Me._MemberCoreActivityLogs.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_BI_RuleMultiMemberForNID", Storage:="_BI_RuleMultiMemberForNIDs", ThisKey:="ID", OtherKey:="ESICourseDate")>  _
	Public Property BI_RuleMultiMemberForNIDs() As EntitySet(Of BI_RuleMultiMemberForNID)
		Get
			Return Me._BI_RuleMultiMemberForNIDs
		End Get
		Set
			Me._BI_RuleMultiMemberForNIDs.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_ESILimitionTaskCourse", Storage:="_ESILimitionTaskCourses", ThisKey:="ID", OtherKey:="ESICourseDate")>  _
	Public Property ESILimitionTaskCourses() As EntitySet(Of ESILimitionTaskCourse)
		Get
			Return Me._ESILimitionTaskCourses
		End Get
		Set
			Me._ESILimitionTaskCourses.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="ESICourseDate")>  _
	Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
		Get
			Return Me._MemberCoreSpecializationSanads
		End Get
		Set
			Me._MemberCoreSpecializationSanads.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="ESICourseDate")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property

	''' <summary>
	''' ThisKey is the local MW_Validation column and OtherKey is MW_Validation.ID; this side holds
	''' the foreign key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_ESICourseDate", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			' Same guard as MemberCore1: the body runs on a real change, or on the first
			' assignment even when the value is Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then 
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then 
					' Clearing before Remove lets the old parent's callback, if it sets this
					' property to Nothing, stop at the guard instead of repeating the removal.
					Me._MW_Validation1.Entity = Nothing
					previousValue.ESICourseDates.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing)  _
							= false) Then 
					' Adding to the parent's ESICourseDates set keeps the parent's collection in
					' step with this reference.
					value.ESICourseDates.Add(Me)
					' The Short key is copied from the parent's ID and written to the field
					' directly, because the MW_Validation setter would throw once the reference is
					' assigned.
					Me._MW_Validation = value.ID
				Else
					' With no parent the key becomes Nothing, so the column is saved as NULL.
					Me._MW_Validation = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property

	''' <summary>
	''' Raised with the shared empty-name arguments, including from the collection callbacks below,
	''' so adding a child also reports this parent as changing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub

	''' <summary>
	''' Called when an item is added to BI_MemberCoreToPays; setting the child's back-reference to
	''' this object makes both sides of the link agree.
	''' </summary>
	Private Sub attach_BI_MemberCoreToPays(ByVal entity As BI_MemberCoreToPay)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Me
	End Sub

	''' <summary>
	''' Called when an item is removed; clearing the child's back-reference keeps it from still
	''' pointing at this parent after removal.
	''' </summary>
	Private Sub detach_BI_MemberCoreToPays(ByVal entity As BI_MemberCoreToPay)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Nothing
	End Sub

	''' <summary>
	''' The same attach pattern for MemberCoreActivityLogs: announce the change on this parent, then
	''' point the child at it.
	''' </summary>
	Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Me
	End Sub

	Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Nothing
	End Sub

	''' <summary>
	''' The same attach pattern for BI_RuleMultiMemberForNIDs.
	''' </summary>
	Private Sub attach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Me
	End Sub

	Private Sub detach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Nothing
	End Sub

	''' <summary>
	''' The same attach pattern for ESILimitionTaskCourses.
	''' </summary>
	Private Sub attach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Me
	End Sub

	Private Sub detach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Nothing
	End Sub

	''' <summary>
	''' The same attach pattern for MemberCoreSpecializationSanads.
	''' </summary>
	Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Me
	End Sub

	Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Nothing
	End Sub

	''' <summary>
	''' The same attach pattern for MemberCoreActivities.
	''' </summary>
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Me
	End Sub

	''' <summary>
	''' Removing an activity from the collection leaves its ESICourseDate1 reference as Nothing.
	''' </summary>
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.ESICourseDate1 = Nothing
	End Sub

End Class
