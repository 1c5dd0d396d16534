' Maps rows of dbo.MemberProfileFile to objects that LINQ to SQL loads, tracks and saves, linked
' to a parent MemberProfile, an optional BI_ArchiveFileType and a set of child MemberProfileTask
' rows. Every setter raises PropertyChanging before it writes and PropertyChanged after, so a
' change tracker listening to these events sees the old value first. Each foreign key is held
' twice, as a raw key field and as an EntityRef, and the reference setters keep both halves and
' the other side's collection in step.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MemberProfileFile")>  _
Public Class MemberProfileFile
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Built once and reused for every PropertyChanging event; its empty property name tells
	''' listeners the object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	Private _Description As String
	
	Private _BI_ArchiveFileType As System.Nullable(Of Short)
	
	Private _FileUrl As String
	
	Private _Comment As String
	
	Private _CreatedDate As String
	
	Private _MemberProfileTasks As EntitySet(Of MemberProfileTask)
	
	Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType)
	
	Private _MemberProfile1 As EntityRef(Of MemberProfile)
	
	Public Sub New()
		MyBase.New
		' The callbacks run whenever a task enters or leaves the set, so the task's reference back
		' to this file follows without the caller setting it.
		Me._MemberProfileTasks = New EntitySet(Of MemberProfileTask)(AddressOf Me.attach_MemberProfileTasks, AddressOf Me.detach_MemberProfileTasks)
		Me._BI_ArchiveFileType1 = New EntityRef(Of BI_ArchiveFileType)()
		Me._MemberProfile1 = New EntityRef(Of MemberProfile)()
	End Sub
	
	''' <summary>
	''' The database fills this identity on insert and AutoSync copies it back, so a new object
	''' reads 0 until its insert is submitted.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Events fire only on a real change; writing the current value again does nothing.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>  _
	Public Property MemberProfile() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set
			' Nullable Equals counts two empty values as equal, so Nothing over Nothing is a no-op
			' while Nothing over 5 is a change.
			If (Me._MemberProfile.Equals(value) = false) Then
				' Once MemberProfile1 has been loaded or assigned, the raw key cannot be changed
				' here, because it would then disagree with the referenced object; assign
				' MemberProfile1 instead.
				If Me._MemberProfile1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(500)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so a
			' case change counts as a change and Nothing differs from an empty string.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
	Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
		Get
			Return Me._BI_ArchiveFileType
		End Get
		Set
			If (Me._BI_ArchiveFileType.Equals(value) = false) Then
				If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ArchiveFileType = value
				Me.SendPropertyChanged("BI_ArchiveFileType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The NVarChar lengths describe the column only; no setter checks them.
	''' </summary>
	<Column(Storage:="_FileUrl", DbType:="NVarChar(2500)")>  _
	Public Property FileUrl() As String
		Get
			Return Me._FileUrl
		End Get
		Set
			If (String.Equals(Me._FileUrl, value) = false) Then
				Me.SendPropertyChanging
				Me._FileUrl = value
				Me.SendPropertyChanged("FileUrl")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Comment", DbType:="NVarChar(3500)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set
			If (String.Equals(Me._Comment, value) = false) Then
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed width, so a shorter date string read back may carry trailing spaces.
	''' </summary>
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Association(Name:="MemberProfileFile_MemberProfileTask", Storage:="_MemberProfileTasks", ThisKey:="ID", OtherKey:="MemberProfileFile")>  _
	Public Property MemberProfileTasks() As EntitySet(Of MemberProfileTask)
		Get
			Return Me._MemberProfileTasks
		End Get
		Set
			' Assign replaces the set's contents, running the attach and detach callbacks for
			' tasks entering or leaving it.
			Me._MemberProfileTasks.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_ArchiveFileType_MemberProfileFile", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
		Get
			Return Me._BI_ArchiveFileType1.Entity
		End Get
		Set
			Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
			' The OrElse lets a first assignment through even when it equals the unloaded Nothing,
			' which marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the old type's collection drops this object,
					' so any call back into this setter finds Nothing stored and stops.
					Me._BI_ArchiveFileType1.Entity = Nothing
					previousValue.MemberProfileFiles.Remove(Me)
				End If
				' Stored before the Add for the same reason: a call back from the new collection
				' sees no change.
				Me._BI_ArchiveFileType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberProfileFiles.Add(Me)
					' The key is written to the field, not through BI_ArchiveFileType, which would
					' throw now that the reference is set; a type with ID 3 makes
					' BI_ArchiveFileType read 3, and Nothing empties it.
					Me._BI_ArchiveFileType = value.ID
				Else
					Me._BI_ArchiveFileType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("BI_ArchiveFileType1")
			End If
		End Set
	End Property
	
	<Association(Name:="MemberProfile_MemberProfileFile", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberProfile1() As MemberProfile
		Get
			Return Me._MemberProfile1.Entity
		End Get
		Set
			Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberProfile1.Entity = Nothing
					previousValue.MemberProfileFiles.Remove(Me)
				End If
				Me._MemberProfile1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberProfileFiles.Add(Me)
					Me._MemberProfile = value.ID
				Else
					Me._MemberProfile = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberProfile1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate behind the event; it is Nothing while no
		' handler is attached, and then nothing is raised.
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
	
	Private Sub attach_MemberProfileTasks(ByVal entity As MemberProfileTask)
		' The change is announced on this file because adding the task alters what this file's set
		' holds.
		Me.SendPropertyChanging
		entity.MemberProfileFile1 = Me
	End Sub
	
	Private Sub detach_MemberProfileTasks(ByVal entity As MemberProfileTask)
		Me.SendPropertyChanging
		entity.MemberProfileFile1 = Nothing
	End Sub
End Class
