' Maps three small lookup tables to LINQ to SQL entity classes. Each is keyed by a SmallInt ID and
' holds an optional Description of up to 250 characters. On a write, every setter skips equal
' values, calls its partial Changing hook, raises PropertyChanging, stores the value, raises
' PropertyChanged with the property name, then calls its Changed hook. Each class also owns
' EntitySet collections of child rows whose foreign key column holds this ID. Its constructor
' wires attach and detach callbacks so that adding or removing a child keeps the child's
' back-reference in step. Calls to partial hooks that are left unimplemented are removed by the
' compiler.
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCoreAssignType")>  _
Partial Public Class MW_MemberCoreAssignType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by all instances because the changing notification never names a property, so one
	''' args object with an empty name is reused instead of being allocated per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Child log rows whose MW_MemberCoreAssignType column matches this ID. The set is created once
	''' in the constructor and never replaced, because the property setter copies into it.
	''' </summary>
	Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
   #Region "Extensibility Method Definitions"
   Partial Private Sub OnLoaded()
   End Sub
   Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
   End Sub
   Partial Private Sub OnCreated()
   End Sub
   Partial Private Sub OnIDChanging(ByVal value As Short)
   End Sub
   Partial Private Sub OnIDChanged()
   End Sub
   Partial Private Sub OnDescriptionChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnDescriptionChanged()
   End Sub
   #End Region

	Public Sub New()
		MyBase.New
		' The collections are built before OnCreated runs, so a partial OnCreated implementation
		' can already use them. The callbacks passed here fire whenever an entity is added to or
		' removed from the set.
		Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' IsPrimaryKey marks ID as the column LINQ to SQL uses to identify this row, and the
	''' association attributes below join child rows on it through ThisKey.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Compares the two Short values, so assigning the current value does nothing: no hook
			' runs and no event fires.
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				' Raised before the field changes so that a listener such as a change tracker can
				' still see the row's original state.
				Me.SendPropertyChanging
				Me._ID = value
				' The name passed must match the property name so that bound listeners refresh the
				' right member.
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side. Two Nothing values count as
			' equal, while going from Nothing to an empty string counts as a change and raises
			' both events once.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreAssignType_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="MW_MemberCoreAssignType")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs
		End Get
		Set
			' Assign replaces the set's contents with the given items instead of swapping in a new
			' collection, so the callbacks wired in the constructor still run for each child that
			' is added or removed.
			Me._MemberCoreActivityLogs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreAssignType_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberCoreAssignType")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field VB creates for the event, and
		' checking it for Nothing skips raising when no handler has subscribed.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' A new args object is built on each call because it carries the changed property's
			' name, unlike the shared changing args.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a log row is added to MemberCoreActivityLogs. This parent reports a change first,
	''' then the child's back-reference property is pointed at this instance so both sides of the
	''' link agree.
	''' </summary>
	Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MW_MemberCoreAssignType1 = Me
	End Sub
	
	''' <summary>
	''' Runs on removal and clears the child's back-reference, so the row no longer points at this
	''' assign type.
	''' </summary>
	Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MW_MemberCoreAssignType1 = Nothing
	End Sub
	
	''' <summary>
	''' Mirrors the log callback for activity rows, setting the activity's back-reference to this
	''' instance after raising the changing notice.
	''' </summary>
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberCoreAssignType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberCoreAssignType1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCoreConfirmType")>  _
Partial Public Class MW_MemberCoreConfirmType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Child rows whose MW_MemberCoreConfirmType column holds this ID.
	''' </summary>
	Private _MemberCoreConfirmNIDs As EntitySet(Of MemberCoreConfirmNID)
	
   #Region "Extensibility Method Definitions"
   Partial Private Sub OnLoaded()
   End Sub
   Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
   End Sub
   Partial Private Sub OnCreated()
   End Sub
   Partial Private Sub OnIDChanging(ByVal value As Short)
   End Sub
   Partial Private Sub OnIDChanged()
   End Sub
   Partial Private Sub OnDescriptionChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnDescriptionChanged()
   End Sub
   #End Region

	Public Sub New()
		MyBase.New
		' Only one child collection exists here, so only one pair of attach and detach callbacks
		' is wired.
		Me._MemberCoreConfirmNIDs = New EntitySet(Of MemberCoreConfirmNID)(AddressOf Me.attach_MemberCoreConfirmNIDs, AddressOf Me.detach_MemberCoreConfirmNIDs)
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Setting ID to 3 when it is already 3 leaves the row untouched, while setting it to 4
			' runs the full hook-and-event sequence once.
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Example: setting Description to "Pending" when it already holds "Pending" is an
			' ordinal match and raises nothing. Setting "pending" differs only in case, so it does
			' raise both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey names this class's ID, and OtherKey names the column on MemberCoreConfirmNID that
	''' stores it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreConfirmType_MemberCoreConfirmNID", Storage:="_MemberCoreConfirmNIDs", ThisKey:="ID", OtherKey:="MW_MemberCoreConfirmType")>  _
	Public Property MemberCoreConfirmNIDs() As EntitySet(Of MemberCoreConfirmNID)
		Get
			Return Me._MemberCoreConfirmNIDs
		End Get
		Set
			' Copies the given items into the existing set rather than replacing the field, which
			' keeps the attach and detach callbacks in force.
			Me._MemberCoreConfirmNIDs.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreConfirmNIDs(ByVal entity As MemberCoreConfirmNID)
		Me.SendPropertyChanging
		' The changing notice is raised before the child's back-reference is set, so listeners see
		' this parent as modified before the link moves.
		entity.MW_MemberCoreConfirmType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreConfirmNIDs(ByVal entity As MemberCoreConfirmNID)
		Me.SendPropertyChanging
		' Clearing the reference detaches the NID row from this confirm type on the child side as
		' well.
		entity.MW_MemberCoreConfirmType1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCoreGroupType")>  _
Partial Public Class MW_MemberCoreGroupType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Three child collections follow, and each is joined on this ID through its child's
	''' MW_MemberCoreGroupType column.
	''' </summary>
	Private _BI_MemberCompanyTypes As EntitySet(Of BI_MemberCompanyType)
	
	Private _MemberCoreGroupTypeTasks As EntitySet(Of MemberCoreGroupTypeTask)
	
	Private _MW_MemberCompanyGroups As EntitySet(Of MW_MemberCompanyGroup)
	
   #Region "Extensibility Method Definitions"
   Partial Private Sub OnLoaded()
   End Sub
   Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
   End Sub
   Partial Private Sub OnCreated()
   End Sub
   Partial Private Sub OnIDChanging(ByVal value As Short)
   End Sub
   Partial Private Sub OnIDChanged()
   End Sub
   Partial Private Sub OnDescriptionChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnDescriptionChanged()
   End Sub
   #End Region

	Public Sub New()
		MyBase.New
		' Each set gets its own callback pair, so adding a child updates that child type's own
		' MW_MemberCoreGroupType1 property.
		Me._BI_MemberCompanyTypes = New EntitySet(Of BI_MemberCompanyType)(AddressOf Me.attach_BI_MemberCompanyTypes, AddressOf Me.detach_BI_MemberCompanyTypes)
		Me._MemberCoreGroupTypeTasks = New EntitySet(Of MemberCoreGroupTypeTask)(AddressOf Me.attach_MemberCoreGroupTypeTasks, AddressOf Me.detach_MemberCoreGroupTypeTasks)
		Me._MW_MemberCompanyGroups = New EntitySet(Of MW_MemberCompanyGroup)(AddressOf Me.attach_MW_MemberCompanyGroups, AddressOf Me.detach_MW_MemberCompanyGroups)
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Same change guard as the other lookup classes: an equal Short makes the setter
			' return without any notification.
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Equality here is ordinal and case-sensitive, so only an exact match suppresses the
			' hooks and events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreGroupType_BI_MemberCompanyType", Storage:="_BI_MemberCompanyTypes", ThisKey:="ID", OtherKey:="MW_MemberCoreGroupType")>  _
	Public Property BI_MemberCompanyTypes() As EntitySet(Of BI_MemberCompanyType)
		Get
			Return Me._BI_MemberCompanyTypes
		End Get
		Set
			' Items present in the old contents but not in value trigger
			' detach_BI_MemberCompanyTypes, and new items trigger attach_BI_MemberCompanyTypes.
			Me._BI_MemberCompanyTypes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreGroupType_MemberCoreGroupTypeTask", Storage:="_MemberCoreGroupTypeTasks", ThisKey:="ID", OtherKey:="MW_MemberCoreGroupType")>  _
	Public Property MemberCoreGroupTypeTasks() As EntitySet(Of MemberCoreGroupTypeTask)
		Get
			Return Me._MemberCoreGroupTypeTasks
		End Get
		Set
			Me._MemberCoreGroupTypeTasks.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreGroupType_MW_MemberCompanyGroup", Storage:="_MW_MemberCompanyGroups", ThisKey:="ID", OtherKey:="MW_MemberCoreGroupType")>  _
	Public Property MW_MemberCompanyGroups() As EntitySet(Of MW_MemberCompanyGroup)
		Get
			Return Me._MW_MemberCompanyGroups
		End Get
		Set
			Me._MW_MemberCompanyGroups.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_BI_MemberCompanyTypes(ByVal entity As BI_MemberCompanyType)
		Me.SendPropertyChanging
		' A company type added to BI_MemberCompanyTypes takes this group type as its parent
		' through its back-reference property.
		entity.MW_MemberCoreGroupType1 = Me
	End Sub
	
	Private Sub detach_BI_MemberCompanyTypes(ByVal entity As BI_MemberCompanyType)
		Me.SendPropertyChanging
		entity.MW_MemberCoreGroupType1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreGroupTypeTasks(ByVal entity As MemberCoreGroupTypeTask)
		Me.SendPropertyChanging
		' A task added to MemberCoreGroupTypeTasks is linked back to this group type after the
		' changing notice.
		entity.MW_MemberCoreGroupType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreGroupTypeTasks(ByVal entity As MemberCoreGroupTypeTask)
		Me.SendPropertyChanging
		entity.MW_MemberCoreGroupType1 = Nothing
	End Sub
	
	Private Sub attach_MW_MemberCompanyGroups(ByVal entity As MW_MemberCompanyGroup)
		Me.SendPropertyChanging
		' A company group added to MW_MemberCompanyGroups is linked back to this group type in the
		' same way.
		entity.MW_MemberCoreGroupType1 = Me
	End Sub
	
	Private Sub detach_MW_MemberCompanyGroups(ByVal entity As MW_MemberCompanyGroup)
		Me.SendPropertyChanging
		' Removal sets the company group's back-reference to Nothing, leaving it with no group
		' type on the child side.
		entity.MW_MemberCoreGroupType1 = Nothing
	End Sub
End Class
