' Maps two database tables to LINQ to SQL entity classes that report every property change through
' INotifyPropertyChanging and INotifyPropertyChanged. Each column setter follows the same
' sequence: compare with the stored value, raise PropertyChanging, write the field, then raise
' PropertyChanged with the property name. Foreign keys exist twice, as a scalar column and as an
' EntityRef reference, and the setters keep the two in agreement. Association setters also keep
' both ends of a relationship in sync by removing this object from the old parent's collection and
' adding it to the new one. MW_RefrenceType is also a parent, holding an EntitySet whose attach
' and detach callbacks point each child back at it.
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Linq.Expressions
''' <summary>
''' Row class whose five foreign keys (project, request, course, task, exception sanad) each pair a
''' nullable scalar column with an EntityRef of the same name plus "1"; once the reference side is
''' loaded or assigned, only the reference setter may change the key.
''' </summary>
<Table(Name:="dbo.MemberCoreActivityRequestProjectNIDException")>  _
Public Class MemberCoreActivityRequestProjectNIDException
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging raise,
	''' so nothing is allocated per change, but listeners cannot tell which property is about to
	''' change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Filled by the database identity; AutoSync.OnInsert copies the generated value back into this
	''' field after an insert, so it stays at its default until then.
	''' </summary>
	Private _ID As Decimal
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Dates are kept as fixed-length NChar(10) text, not DateTime, so the setter compares them as
	''' plain strings and does no date parsing or validation.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
	
	Private _FileUrl As String
	
	Private _UserComment As String
	
	Private _FileNo As String
	
	Private _FileDate As String
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MW_ExceptionSanad As System.Nullable(Of Short)
	
	Private _Metraj As System.Nullable(Of Integer)
	
	''' <summary>
	''' The EntityRef fields hold the related objects; HasLoadedOrAssignedValue on each is what the
	''' scalar key setters test before allowing a change.
	''' </summary>
	Private _MW_ExceptionSanad1 As EntityRef(Of MW_ExceptionSanad)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Creates every EntityRef up front; the property setters call members on them without null
	''' checks, and a fresh EntityRef reports nothing loaded, so the scalar keys stay writable until
	''' a reference is set.
	''' </summary>
	Public Sub New()
		Me._MW_ExceptionSanad1 = New EntityRef(Of MW_ExceptionSanad)
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)
		Me._MemberCoreActivityRequest1 = New EntityRef(Of MemberCoreActivityRequest)
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Skipping equal values prevents change events, and a change-tracker entry, when a
			' caller re-sets the same ID.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and compares the numbers
			' otherwise, so setting Nothing over Nothing raises no events.
			If (Me._ProjectNID.Equals(value) = false) Then
				' Once ProjectNID1 is loaded or assigned, changing only the scalar would leave it
				' pointing at a different project than the key says, so the change has to go
				' through ProjectNID1 instead.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				' PropertyChanging fires before the write so a listener can still see the old
				' value, and PropertyChanged fires after it.
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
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
	
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, so clearing a value that is
			' already Nothing raises nothing, while Nothing and an empty string count as
			' different.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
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
	
	<Column(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivityRequest
		End Get
		Set
			If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
				' Same guard as ProjectNID: after the request reference is loaded or assigned, set
				' MemberCoreActivityRequest1 to change the link.
				If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreActivityRequest = value
				Me.SendPropertyChanged("MemberCoreActivityRequest")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The 500-character limit is declared only in the mapping; the setter stores any length it is
	''' given.
	''' </summary>
	<Column(Storage:="_FileUrl", DbType:="NVarChar(500)")>  _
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
	
	<Column(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FileNo", DbType:="NVarChar(500)")>  _
	Public Property FileNo() As String
		Get
			Return Me._FileNo
		End Get
		Set
			If (String.Equals(Me._FileNo, value) = false) Then
				Me.SendPropertyChanging
				Me._FileNo = value
				Me.SendPropertyChanged("FileNo")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FileDate", DbType:="NVarChar(250)")>  _
	Public Property FileDate() As String
		Get
			Return Me._FileDate
		End Get
		Set
			If (String.Equals(Me._FileDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FileDate = value
				Me.SendPropertyChanged("FileDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' Same guard as the other foreign keys: use MW_MemberCourse1 once that reference
				' is loaded or assigned.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_ExceptionSanad", DbType:="SmallInt")>  _
	Public Property MW_ExceptionSanad() As System.Nullable(Of Short)
		Get
			Return Me._MW_ExceptionSanad
		End Get
		Set
			If (Me._MW_ExceptionSanad.Equals(value) = false) Then
				If Me._MW_ExceptionSanad1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ExceptionSanad = value
				Me.SendPropertyChanged("MW_ExceptionSanad")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain nullable integer with no association, so it has no reference guard.
	''' </summary>
	<Column(Storage:="_Metraj", DbType:="Int")>  _
	Public Property Metraj() As System.Nullable(Of Integer)
		Get
			Return Me._Metraj
		End Get
		Set
			If (Me._Metraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Metraj = value
				Me.SendPropertyChanged("Metraj")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Many-to-one link: this row's MW_ExceptionSanad column matches the parent's ID, and this side
	''' holds the foreign key.
	''' </summary>
	<Association(Name:="MW_ExceptionSanad_MemberCoreActivityRequestProjectNIDException", Storage:="_MW_ExceptionSanad1", ThisKey:="MW_ExceptionSanad", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ExceptionSanad1() As MW_ExceptionSanad
		Get
			Return Me._MW_ExceptionSanad1.Entity
		End Get
		Set
			Dim previousValue As MW_ExceptionSanad = Me._MW_ExceptionSanad1.Entity
			' The second test lets an assignment go through even when it equals the current value,
			' as long as nothing has been loaded yet, so setting Nothing on a fresh object still
			' marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ExceptionSanad1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before Remove runs, so if the parent's collection
					' callback sets this property back to Nothing, the re-entered setter finds an
					' equal, loaded value and returns instead of looping.
					Me._MW_ExceptionSanad1.Entity = Nothing
					previousValue.MemberCoreActivityRequestProjectNIDExceptions.Remove(Me)
				End If
				Me._MW_ExceptionSanad1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityRequestProjectNIDExceptions.Add(Me)
					' The key field is written directly, not through the MW_ExceptionSanad
					' property, whose setter would throw now that the reference is assigned; for
					' example, assigning a sanad with ID 7 stores 7 without a separate change
					' event for the key.
					Me._MW_ExceptionSanad = value.ID
				Else
					' Detaching from every sanad also clears the nullable key, so the row is saved
					' with no sanad rather than the old ID.
					Me._MW_ExceptionSanad = Nothing
				End If
				Me.SendPropertyChanged("MW_ExceptionSanad1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same two-sided update as MW_ExceptionSanad1, for the course link through MW_MemberCourse and
	''' its collection of these rows.
	''' </summary>
	<Association(Name:="MW_MemberCourse_MemberCoreActivityRequestProjectNIDException", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.MemberCoreActivityRequestProjectNIDExceptions.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityRequestProjectNIDExceptions.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same two-sided update, for the task link through MW_MemberTask.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivityRequestProjectNIDException", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.MemberCoreActivityRequestProjectNIDExceptions.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityRequestProjectNIDExceptions.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same two-sided update, for the project link; the key is copied into _ProjectNID, bypassing
	''' the guarded ProjectNID setter.
	''' </summary>
	<Association(Name:="ProjectNID_MemberCoreActivityRequestProjectNIDException", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.MemberCoreActivityRequestProjectNIDExceptions.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityRequestProjectNIDExceptions.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = Nothing
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same two-sided update, for the request link through MemberCoreActivityRequest.
	''' </summary>
	<Association(Name:="MemberCoreActivityRequest_MemberCoreActivityRequestProjectNIDException", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
		Get
			Return Me._MemberCoreActivityRequest1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreActivityRequest1.Entity = Nothing
					previousValue.MemberCoreActivityRequestProjectNIDExceptions.Remove(Me)
				End If
				Me._MemberCoreActivityRequest1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityRequestProjectNIDExceptions.Add(Me)
					Me._MemberCoreActivityRequest = value.ID
				Else
					Me._MemberCoreActivityRequest = Nothing
				End If
				Me.SendPropertyChanged("MemberCoreActivityRequest1")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		' The backing event field is Nothing when nobody has subscribed, so no event is raised for
		' an entity that is not being tracked or bound.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Allocates new event args only when there is a subscriber, carrying the name of the
		' property that changed.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

End Class

''' <summary>
''' Lookup row that is a parent of MemberCoreActivitySanad rows through an EntitySet and a child of
''' MW_MemberTask through a non-nullable key.
''' </summary>
<Table(Name:="dbo.MW_RefrenceType")>  _
Public Class MW_RefrenceType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Non-nullable key, unlike the nullable keys in the class above, so clearing the reference
	''' cannot leave it empty.
	''' </summary>
	Private _MW_MemberTask As Short
	
	Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		' The EntitySet calls attach when a sanad is added and detach when one is removed, which
		' keeps each child's back-reference in step with this collection.
		Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
	End Sub
	
	''' <summary>
	''' SmallInt identity, generated by the database and copied back on insert.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	<Column(Storage:="_MW_MemberTask", DbType:="SmallInt NOT NULL")>  _
	Public Property MW_MemberTask() As Short
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If ((Me._MW_MemberTask = value)  _
						= false) Then
				' Once MW_MemberTask1 is loaded or assigned, the key may only change through that
				' reference.
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link with no IsForeignKey: the key lives on the child as its MW_RefrenceType
	''' column and matches this ID.
	''' </summary>
	<Association(Name:="MW_RefrenceType_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="MW_RefrenceType")>  _
	Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
		Get
			Return Me._MemberCoreActivitySanads
		End Get
		Set
			' Assign fills the existing set instead of replacing the field, so the attach and
			' detach callbacks set in the constructor stay attached.
			Me._MemberCoreActivitySanads.Assign(value)
		End Set
	End Property
	
	<Association(Name:="MW_MemberTask_MW_RefrenceType", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			' Same test as the other association setters: proceed on a different value, or on any
			' value while nothing is loaded yet.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					' The reference is cleared before Remove, so a callback on the old task's
					' collection that sets it back to Nothing ends at the equality test.
					previousValue.MW_RefrenceTypes.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MW_RefrenceTypes.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					' Assigning Nothing to a Short stores 0, so removing the task leaves the key
					' at 0 rather than empty.
					Me._MW_MemberTask = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Raises PropertyChanging on this parent, then points the added child at it through its
	''' MW_RefrenceType1 reference.
	''' </summary>
	Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.MW_RefrenceType1 = Me
	End Sub
	
	''' <summary>
	''' The reverse of attach: the removed child's MW_RefrenceType1 reference is set to Nothing.
	''' </summary>
	Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.MW_RefrenceType1 = Nothing
	End Sub

End Class
