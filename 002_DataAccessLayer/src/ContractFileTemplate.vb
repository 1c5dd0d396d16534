' Maps three database tables to LINQ to SQL entity classes whose properties mirror table columns
' and whose association properties link to related entity objects. Every property setter compares
' the old and new values and does nothing when they are equal. Otherwise it raises
' PropertyChanging before writing the field and PropertyChanged after it, which lets a change
' tracker record edits. Each foreign-key column shares state with a reference property: setting
' the reference writes the key, and once the reference is loaded or assigned, setting the key
' directly throws. Reference setters also remove this object from the old related object's
' collection and add it to the new one, while MW_SmsStatuse holds a collection whose attach and
' detach callbacks set each child's reference back.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' Entity for dbo.Announcement, with four nullable key columns, each paired with an EntityRef that
''' holds the related object.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Announcement")>  _
Public Class Announcement
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	''' <summary>
	''' One shared argument object with an empty property name is reused for every PropertyChanging
	''' raise, so the event never says which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _Description As String
	
	Private _MW_AnnouncementType As System.Nullable(Of Short)
	
	Private _Announcement As String
	
	''' <summary>
	''' ExpireDate, ModifiedDate and CreatedDate are plain strings mapped to NChar(10), so no date
	''' parsing or checking happens in this class.
	''' </summary>
	Private _ExpireDate As String
	
	Private _BaseFormTemplate As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	''' <summary>
	''' Holds the related MW_AnnouncementType object; its key is kept in _MW_AnnouncementType, and
	''' the setters below keep the two in step.
	''' </summary>
	Private _MW_AnnouncementType1 As EntityRef(Of MW_AnnouncementType)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)
	#End Region
	
	''' <summary>
	''' Resetting each EntityRef to its default leaves it with nothing loaded or assigned, so
	''' HasLoadedOrAssignedValue starts False and the raw key setters are usable until a reference
	''' is set.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MW_AnnouncementType1 = CType(Nothing, EntityRef(Of MW_AnnouncementType))
		Me._MW_MemberCourse1 = CType(Nothing, EntityRef(Of MW_MemberCourse))
		Me._MW_MemberTask1 = CType(Nothing, EntityRef(Of MW_MemberTask))
		Me._BaseFormTemplate1 = CType(Nothing, EntityRef(Of BaseFormTemplate))
	End Sub
	
	''' <summary>
	''' The database generates ID as an identity, and AutoSync.OnInsert reads the generated value
	''' back after insert, so any value set before insert is replaced.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' An equal value skips both events, so assigning the current ID records no change.
			If ((Me._ID = value) _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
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
			' The shared String.Equals treats two Nothing values as equal and compares ordinally,
			' so a change only in letter case still counts as a change.
			If (String.Equals(Me._Description, value) _
						= false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_AnnouncementType", DbType:="SmallInt")>  _
	Public Property MW_AnnouncementType() As System.Nullable(Of Short)
		Get
			Return Me._MW_AnnouncementType
		End Get
		Set
			' Nullable Equals treats Nothing and Nothing as equal, but Nothing and 0 as different,
			' so clearing a key of 0 to Nothing raises the events.
			If (Me._MW_AnnouncementType.Equals(value) _
						= false) Then
				' Once the reference has been loaded or assigned, changing the raw key would make
				' key and object disagree, so it throws; change MW_AnnouncementType1 instead.
				' Setting the same value still passes because the equality test comes first.
				If (Me._MW_AnnouncementType1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_AnnouncementType = value
				Me.SendPropertyChanged("MW_AnnouncementType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Announcement", DbType:="NVarChar(4000)")>  _
	Public Property Announcement() As String
		Get
			Return Me._Announcement
		End Get
		Set
			If (String.Equals(Me._Announcement, value) _
						= false) Then
				Me.SendPropertyChanging
				Me._Announcement = value
				Me.SendPropertyChanged("Announcement")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDate", DbType:="NChar(10)")>  _
	Public Property ExpireDate() As String
		Get
			Return Me._ExpireDate
		End Get
		Set
			If (String.Equals(Me._ExpireDate, value) _
						= false) Then
				Me.SendPropertyChanging
				Me._ExpireDate = value
				Me.SendPropertyChanged("ExpireDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
	Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseFormTemplate
		End Get
		Set
			If (Me._BaseFormTemplate.Equals(value) _
						= false) Then
				' Same guard as the other key columns: once BaseFormTemplate1 is set or loaded,
				' this Decimal key can only change through that reference.
				If (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BaseFormTemplate = value
				Me.SendPropertyChanged("BaseFormTemplate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Modifier has no paired reference, so unlike the key columns it can always be set.
			If (Me._Modifier.Equals(value) _
						= false) Then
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
			If (String.Equals(Me._ModifiedDate, value) _
						= false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			' Creator, like Modifier, has no paired reference and no guard.
			If (Me._Creator.Equals(value) _
						= false) Then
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
			If (String.Equals(Me._CreatedDate, value) _
						= false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) _
						= false) Then
				' Same guard: the course key is locked once MW_MemberCourse1 is loaded or
				' assigned.
				If (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) _
						= false) Then
				If (Me._MW_MemberTask1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference side of the link to MW_AnnouncementType: ThisKey names the local key property and
	''' OtherKey the related object's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_AnnouncementType_Announcement", Storage:="_MW_AnnouncementType1", ThisKey:="MW_AnnouncementType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_AnnouncementType1() As MW_AnnouncementType
		Get
			Return Me._MW_AnnouncementType1.Entity
		End Get
		Set
			Dim previousValue As MW_AnnouncementType = Me._MW_AnnouncementType1.Entity
			' The setter runs when the new object differs from the current one, or when nothing
			' has been loaded or assigned yet, so assigning Nothing to an untouched reference
			' still runs and marks it assigned.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_AnnouncementType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before Remove, so if the old object's removal callback
				' sets this property back to Nothing, that inner call sees Nothing equal to
				' Nothing with a value assigned and returns without recursing.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_AnnouncementType1.Entity = Nothing
					previousValue.Announcements.Remove(Me)
				End If
				' The new object is stored before Add for the same reason: a callback that sets
				' this property to value finds it already equal and does nothing.
				Me._MW_AnnouncementType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Announcements.Add(Me)
					' The key field is written directly because the key property setter would now
					' throw; for example, value.ID = 5 leaves _MW_AnnouncementType = 5.
					Me._MW_AnnouncementType = value.ID
				Else
					' Assigning Nothing also clears the key, so the row is saved with a NULL link
					' rather than the old ID.
					Me._MW_AnnouncementType = CType(Nothing,Short?)
				End If
				' Only the reference's name is reported; the key field changes silently, with no
				' PropertyChanged of its own.
				Me.SendPropertyChanged("MW_AnnouncementType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_Announcement", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' Same flow as MW_AnnouncementType1: detach from the old course, attach to the new
			' one, then copy its ID into _MW_MemberCourse.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.Announcements.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Announcements.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_Announcement", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			' Same flow for the task link; the key becomes value.ID or Nothing.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.Announcements.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Announcements.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_Announcement", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseFormTemplate1() As BaseFormTemplate
		Get
			Return Me._BaseFormTemplate1.Entity
		End Get
		Set
			Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
			' Same flow for the form template link, with a Decimal key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BaseFormTemplate1.Entity = Nothing
					previousValue.Announcements.Remove(Me)
				End If
				Me._BaseFormTemplate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Announcements.Add(Me)
					Me._BaseFormTemplate = value.ID
				Else
					' Decimal? matches the nullable Decimal(36,0) key column.
					Me._BaseFormTemplate = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("BaseFormTemplate1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before any field write, so a listener can capture the entity while it still holds its
	''' old values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, a new argument object is built for each call so it can carry the
	''' property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class


''' <summary>
''' Entity for dbo.MW_SmsStatuse, the one side of its link to ApplicationSettingEvent; ID is not
''' database generated, so it must be set before insert.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SmsStatuse")>  _
Public Class MW_SmsStatuse
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _ApplicationSettingEvents As EntitySet(Of ApplicationSettingEvent)
	#End Region
	
	Public Sub New()
		MyBase.New
		' The set is built with the attach and detach callbacks, so adding or removing a child
		' through the collection also updates that child's reference and key.
		Me._ApplicationSettingEvents = New EntitySet(Of ApplicationSettingEvent)(AddressOf Me.attach_ApplicationSettingEvents, AddressOf Me.detach_ApplicationSettingEvents)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) _
						= false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not a foreign key here: ThisKey is this ID, and OtherKey names the child's MW_SmsStatuse
	''' column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SmsStatuse_ApplicationSettingEvent", Storage:="_ApplicationSettingEvents", ThisKey:="ID", OtherKey:="MW_SmsStatuse")>  _
	Public Property ApplicationSettingEvents() As EntitySet(Of ApplicationSettingEvent)
		Get
			Return Me._ApplicationSettingEvents
		End Get
		Set
			' Assign replaces the set's contents instead of swapping the set object, so this
			' instance and its callbacks stay in place.
			Me._ApplicationSettingEvents.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Raises this parent's changing event, then points the child at this object; the child's
	''' setter copies this ID into its own key.
	''' </summary>
	Private Sub attach_ApplicationSettingEvents(ByVal entity As ApplicationSettingEvent)
		Me.SendPropertyChanging
		entity.MW_SmsStatuse1 = Me
	End Sub
	
	''' <summary>
	''' Clearing the child's reference also sets the child's key to Nothing through its setter.
	''' </summary>
	Private Sub detach_ApplicationSettingEvents(ByVal entity As ApplicationSettingEvent)
		Me.SendPropertyChanging
		entity.MW_SmsStatuse1 = Nothing
	End Sub
End Class

''' <summary>
''' Entity for dbo.MemberCoreSanadExceptionTemplateRegion, a row with two nullable links: one to a
''' region and one to an exception template.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSanadExceptionTemplateRegion")>  _
Public Class MemberCoreSanadExceptionTemplateRegion
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCoreSanadExceptionTemplate As System.Nullable(Of Decimal)
	
	Private _BI_EsRegion As System.Nullable(Of Integer)
	
	Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
	
	Private _MemberCoreSanadExceptionTemplate1 As EntityRef(Of MemberCoreSanadExceptionTemplate)
	#End Region
	
	''' <summary>
	''' Both references start empty, so the two key setters are usable until a related object is
	''' loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_EsRegion1 = CType(Nothing, EntityRef(Of BI_EsRegion))
		Me._MemberCoreSanadExceptionTemplate1 = CType(Nothing, EntityRef(Of MemberCoreSanadExceptionTemplate))
	End Sub
	
	''' <summary>
	''' Database-generated Decimal(36,0) identity, read back on insert just like Announcement.ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSanadExceptionTemplate", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSanadExceptionTemplate() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSanadExceptionTemplate
		End Get
		Set
			' Nullable Decimal comparison; an unchanged value skips both the guard and the events.
			If (Me._MemberCoreSanadExceptionTemplate.Equals(value) _
						= false) Then
				If (Me._MemberCoreSanadExceptionTemplate1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSanadExceptionTemplate = value
				Me.SendPropertyChanged("MemberCoreSanadExceptionTemplate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")>  _
	Public Property BI_EsRegion() As System.Nullable(Of Integer)
		Get
			Return Me._BI_EsRegion
		End Get
		Set
			If (Me._BI_EsRegion.Equals(value) _
						= false) Then
				' Region key is locked once BI_EsRegion1 is loaded or assigned.
				If (Me._BI_EsRegion1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EsRegion = value
				Me.SendPropertyChanged("BI_EsRegion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MemberCoreSanadExceptionTemplateRegion", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EsRegion1() As BI_EsRegion
		Get
			Return Me._BI_EsRegion1.Entity
		End Get
		Set
			Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
			' Same detach, attach and key-copy sequence as the Announcement references, using the
			' region's MemberCoreSanadExceptionTemplateRegions collection.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_EsRegion1.Entity = Nothing
					previousValue.MemberCoreSanadExceptionTemplateRegions.Remove(Me)
				End If
				Me._BI_EsRegion1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSanadExceptionTemplateRegions.Add(Me)
					Me._BI_EsRegion = value.ID
				Else
					' Clearing the region leaves BI_EsRegion as Nothing, so the column is saved as
					' NULL.
					Me._BI_EsRegion = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("BI_EsRegion1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSanadExceptionTemplate_MemberCoreSanadExceptionTemplateRegion", Storage:="_MemberCoreSanadExceptionTemplate1", ThisKey:="MemberCoreSanadExceptionTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSanadExceptionTemplate1() As MemberCoreSanadExceptionTemplate
		Get
			Return Me._MemberCoreSanadExceptionTemplate1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSanadExceptionTemplate = Me._MemberCoreSanadExceptionTemplate1.Entity
			' Same sequence for the template link; its ID is copied into
			' _MemberCoreSanadExceptionTemplate, or Nothing when value is Nothing.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MemberCoreSanadExceptionTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreSanadExceptionTemplate1.Entity = Nothing
					previousValue.MemberCoreSanadExceptionTemplateRegions.Remove(Me)
				End If
				Me._MemberCoreSanadExceptionTemplate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSanadExceptionTemplateRegions.Add(Me)
					Me._MemberCoreSanadExceptionTemplate = value.ID
				Else
					Me._MemberCoreSanadExceptionTemplate = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("MemberCoreSanadExceptionTemplate1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Skips the raise when no handler is attached; the shared empty-name arguments are used
		' again here.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Builds the argument object only when a handler is attached, so unobserved entities
		' allocate nothing per change.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
