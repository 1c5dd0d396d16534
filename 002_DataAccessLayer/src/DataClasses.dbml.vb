' Maps four database tables to LINQ to SQL entity classes: ElectricRequestFile, which holds two
' foreign keys, and three lookup tables, each with a numeric ID, a Description and a collection of
' OwnerProject rows. Each scalar setter skips unchanged values, calls the partial Changing hook,
' raises PropertyChanging, writes the field, raises PropertyChanged and calls the Changed hook, so
' a DataContext can track edits. The reference setters on ElectricRequestFile and the
' attach/detach callbacks on the lookup classes keep both sides of each relationship in step. They
' also copy the parent's ID into the child's raw key column.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ElectricRequestFile")>  _
Partial Public Class ElectricRequestFile
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused by every SendPropertyChanging
	''' call, so the changing event never says which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity primary key filled by the database; AutoSync.OnInsert copies the generated value
	''' back into this field after the row is inserted.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Raw foreign-key value behind ElectricRequest1; Nothing lets a file row exist with no
	''' request, and the ElectricRequest1 setter writes this field directly.
	''' </summary>
	Private _ElectricRequest As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Raw SmallInt foreign key behind BI_ArchiveFileType, kept in step by that property's setter.
	''' </summary>
	Private _BI_ArchiveFile As System.Nullable(Of Short)
	
	Private _FileUrl As String
	
	Private _Comment As String
	
	''' <summary>
	''' The EntityRef holds the related entity once it is loaded or assigned; its
	''' HasLoadedOrAssignedValue flag drives the foreign-key guards below.
	''' </summary>
	Private _BI_ArchiveFileType As EntityRef(Of BI_ArchiveFileType)
	
	Private _ElectricRequest1 As EntityRef(Of ElectricRequest)
	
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
	Partial Private Sub OnElectricRequestChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnElectricRequestChanged()
	End Sub
	Partial Private Sub OnBI_ArchiveFileChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnBI_ArchiveFileChanged()
	End Sub
	Partial Private Sub OnFileUrlChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnFileUrlChanged()
	End Sub
	Partial Private Sub OnCommentChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnCommentChanged()
	End Sub
	#End Region
	
	''' <summary>
	''' Both EntityRef fields are reset to their empty default before OnCreated runs, so a
	''' partial-class hook sees no related entities yet.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_ArchiveFileType = CType(Nothing,EntityRef(Of BI_ArchiveFileType))
		Me._ElectricRequest1 = CType(Nothing,EntityRef(Of ElectricRequest))
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Equal values are ignored: setting ID to 5 when it is already 5 raises no events and
			' calls no hooks.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectricRequest", DbType:="Decimal(36,0)")>  _
	Public Property ElectricRequest() As System.Nullable(Of Decimal)
		Get
			Return Me._ElectricRequest
		End Get
		Set
			' Nullable Equals treats Nothing and Nothing as equal, and 3 and Nothing as different,
			' so clearing a set key still counts as a change.
			If (Me._ElectricRequest.Equals(value) = false) Then
				' Once the related ElectricRequest has been loaded or assigned, changing only the
				' raw key would leave the two out of step, so this throws; change the relationship
				' through ElectricRequest1 instead.
				If Me._ElectricRequest1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnElectricRequestChanging(value)
				' PropertyChanging is raised before the field is written so a tracker can still
				' read the old value, and PropertyChanged after.
				Me.SendPropertyChanging
				Me._ElectricRequest = value
				Me.SendPropertyChanged("ElectricRequest")
				Me.OnElectricRequestChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ArchiveFile", DbType:="SmallInt")>  _
	Public Property BI_ArchiveFile() As System.Nullable(Of Short)
		Get
			Return Me._BI_ArchiveFile
		End Get
		Set
			If (Me._BI_ArchiveFile.Equals(value) = false) Then
				If Me._BI_ArchiveFileType.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_ArchiveFileChanging(value)
				Me.SendPropertyChanging
				Me._BI_ArchiveFile = value
				Me.SendPropertyChanged("BI_ArchiveFile")
				Me.OnBI_ArchiveFileChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
	Public Property FileUrl() As String
		Get
			Return Me._FileUrl
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
			' count as different, so switching between them raises events. No length check against
			' the column size is done here.
			If (String.Equals(Me._FileUrl, value) = false) Then
				Me.OnFileUrlChanging(value)
				Me.SendPropertyChanging
				Me._FileUrl = value
				Me.SendPropertyChanged("FileUrl")
				Me.OnFileUrlChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set
			' Same comparison rule as FileUrl; the 2500-character column limit is not checked by
			' this setter.
			If (String.Equals(Me._Comment, value) = false) Then
				Me.OnCommentChanging(value)
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
				Me.OnCommentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key association: BI_ArchiveFile on this row matches ID on BI_ArchiveFileType.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_ElectricRequestFile", Storage:="_BI_ArchiveFileType", ThisKey:="BI_ArchiveFile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ArchiveFileType() As BI_ArchiveFileType
		Get
			Return Me._BI_ArchiveFileType.Entity
		End Get
		Set
			Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType.Entity
			' This runs when a different entity is assigned, or on the first assignment even of
			' Nothing, so the reference is marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ArchiveFileType.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before Remove. If that collection calls back into this
				' setter with Nothing, as the detach handlers in this file do for their own
				' children, Nothing equals Nothing and the call returns without recursing.
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ArchiveFileType.Entity = Nothing
					previousValue.ElectricRequestFiles.Remove(Me)
				End If
				Me._BI_ArchiveFileType.Entity = value
				' The new parent's collection gets this row, then its ID is copied straight into
				' the field. For example, a type with ID 4 sets _BI_ArchiveFile to 4, bypassing
				' the raw-key setter's guard and hooks.
				If (Not (value) Is Nothing) Then
					value.ElectricRequestFiles.Add(Me)
					Me._BI_ArchiveFile = value.ID
				Else
					' Assigning Nothing also clears the raw key, so the column is written as NULL.
					Me._BI_ArchiveFile = CType(Nothing, Nullable(Of Short))
				End If
				' Only the association name is reported; no separate event is raised for the
				' BI_ArchiveFile key that changed with it.
				Me.SendPropertyChanged("BI_ArchiveFileType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key association: ElectricRequest on this row matches ID on ElectricRequest.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ElectricRequest_ElectricRequestFile", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ElectricRequest1() As ElectricRequest
		Get
			Return Me._ElectricRequest1.Entity
		End Get
		Set
			Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity
			' Same rule as BI_ArchiveFileType: a new entity or a never-assigned reference lets the
			' body run.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The old request is detached first, with the reference emptied before Remove
					' to stop a callback from re-entering here.
					Me._ElectricRequest1.Entity = Nothing
					previousValue.ElectricRequestFiles.Remove(Me)
				End If
				Me._ElectricRequest1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ElectricRequestFiles.Add(Me)
					' The new request's ID is written straight to _ElectricRequest; setting the
					' ElectricRequest property instead would throw, because the reference now has
					' a value.
					Me._ElectricRequest = value.ID
				Else
					Me._ElectricRequest = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ElectricRequest1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field behind the event; it is Nothing until
		' a handler subscribes, so the event is raised only when someone listens.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new args object is built on each call to carry the changed property's name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_OwnerProjectIncludeUnderFloor")>  _
Partial Public Class MW_OwnerProjectIncludeUnderFloor
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Holds the OwnerProject rows whose MW_OwnerProjectIncludeUnderFloor key equals this ID.
	''' </summary>
	Private _OwnerProjects As EntitySet(Of OwnerProject)
	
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
		' The set is created with attach and detach callbacks, which run when items are added or
		' removed, so each child's back-reference follows its membership.
		Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' Unlike ElectricRequestFile.ID, this key is not generated by the database, so it must be set
	''' before insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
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
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIncludeUnderFloor_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="MW_OwnerProjectIncludeUnderFloor")>  _
	Public Property OwnerProjects() As EntitySet(Of OwnerProject)
		Get
			Return Me._OwnerProjects
		End Get
		Set
			' Assign replaces the set's contents with the given sequence; removed items go through
			' detach_OwnerProjects and added ones through attach_OwnerProjects.
			Me._OwnerProjects.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Raises this entity's changing event, then points the child at this row; the child's
	''' reference setter is expected to copy this ID into its key.
	''' </summary>
	Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_OwnerProjectIncludeUnderFloor1 = Me
	End Sub
	
	''' <summary>
	''' Sets the child's reference to Nothing, which is expected to clear its key column as well.
	''' </summary>
	Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_OwnerProjectIncludeUnderFloor1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_OwnerProjectIsBuild")>  _
Partial Public Class MW_OwnerProjectIsBuild
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Holds the OwnerProject rows whose MW_OwnerProjectIsBuild key equals this ID.
	''' </summary>
	Private _OwnerProjects As EntitySet(Of OwnerProject)
	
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
		' The attach and detach callbacks keep each child's MW_OwnerProjectIsBuild1 reference in
		' step with this set.
		Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' Hand-assigned SmallInt key; it is not generated by the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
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
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIsBuild_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="MW_OwnerProjectIsBuild")>  _
	Public Property OwnerProjects() As EntitySet(Of OwnerProject)
		Get
			Return Me._OwnerProjects
		End Get
		Set
			' Assign routes every removed and added item through the detach and attach callbacks
			' below.
			Me._OwnerProjects.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Links an added child back to this row.
	''' </summary>
	Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_OwnerProjectIsBuild1 = Me
	End Sub
	
	''' <summary>
	''' Unlinks a removed child by clearing its reference.
	''' </summary>
	Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_OwnerProjectIsBuild1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_OwnerProjectIsLic")>  _
Partial Public Class MW_OwnerProjectIsLic
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Holds the OwnerProject rows whose MW_OwnerProjectIsLic key equals this ID.
	''' </summary>
	Private _OwnerProjects As EntitySet(Of OwnerProject)
	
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
		' The callbacks keep each child's MW_OwnerProjectIsLic1 reference matching membership in
		' this set.
		Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' Hand-assigned SmallInt key, not generated by the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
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
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIsLic_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="MW_OwnerProjectIsLic")>  _
	Public Property OwnerProjects() As EntitySet(Of OwnerProject)
		Get
			Return Me._OwnerProjects
		End Get
		Set
			' Replacing the set sends each removed item to detach and each added item to attach.
			Me._OwnerProjects.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Links an added child to this row; PropertyChanging fires first for change tracking.
	''' </summary>
	Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_OwnerProjectIsLic1 = Me
	End Sub
	
	''' <summary>
	''' Clears the removed child's reference to this row.
	''' </summary>
	Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_OwnerProjectIsLic1 = Nothing
	End Sub
End Class
