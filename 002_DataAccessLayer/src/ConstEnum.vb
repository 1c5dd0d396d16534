' Maps three SQL Server tables to LINQ to SQL entity classes, and each column property's setter
' follows the same sequence: compare with the stored field, raise PropertyChanging, assign, then
' raise PropertyChanged with the property name. The DataContext listens to these events to track
' edits, so a value written straight into a backing field is not seen as a change.
' BI_ProfileCourse and MW_ProfileStatuse own EntitySet collections whose attach and detach
' callbacks set or clear the child's back-reference. MemberProfileRequest has no associations; its
' MemberProfile and MW_ProfileStatuse properties hold only raw key values.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Parent row for MemberProfileCourse children, linked by this row's ID through the
''' MemberProfileCourses association.
''' </summary>
<Table(Name:="dbo.BI_ProfileCourse")>
Public Class BI_ProfileCourse
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' One shared instance is reused by every entity of this class, so PropertyChanging listeners
	''' get an empty property name and cannot tell which column is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _ID As Integer

	Private _Description As String

	Private _Course As String

	Private _Degree As String

	Private _Modifier As System.Nullable(Of Integer)

	Private _ModifiedDate As String

	Private _Creator As System.Nullable(Of Integer)

	Private _CreatedDate As String

	''' <summary>
	''' Created in the constructor and never replaced, so the attach and detach callbacks passed to
	''' it stay bound to this instance.
	''' </summary>
	Private _MemberProfileCourses As EntitySet(Of MemberProfileCourse)

	Public Sub New()
		MyBase.New()
		' Passing the callbacks here means each add to the collection sets the child's
		' back-reference, and each remove clears it.
		Me._MemberProfileCourses = New EntitySet(Of MemberProfileCourse)(AddressOf Me.attach_MemberProfileCourses, AddressOf Me.detach_MemberProfileCourses)
	End Sub

	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means SQL Server assigns the value, and it is copied
	''' back into _ID after SubmitChanges inserts the row. A value set by hand before insert is not
	''' sent.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Integer)
			' Setting the same value again raises no events, so assigning an unchanged ID does not
			' mark the entity as modified.
			If ((Me._ID = value) = False) Then
				' Raised before the field is written, so the change tracker can record the
				' original value. Raising it after the assignment would let the old value be lost.
				Me.SendPropertyChanging()
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	<Column(Storage:="_Description", DbType:="NVarChar(250)")>
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set(ByVal value As String)
			' String.Equals handles Nothing on either side and compares ordinally. Nothing to
			' Nothing raises nothing, but "Math" to "math" counts as a change.
			If (String.Equals(Me._Description, value) = False) Then
				Me.SendPropertyChanging()
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property

	<Column(Storage:="_Course", DbType:="NVarChar(250)")>
	Public Property Course() As String
		Get
			Return Me._Course
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Course, value) = False) Then
				Me.SendPropertyChanging()
				Me._Course = value
				Me.SendPropertyChanged("Course")
			End If
		End Set
	End Property

	<Column(Storage:="_Degree", DbType:="NVarChar(250)")>
	Public Property Degree() As String
		Get
			Return Me._Degree
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Degree, value) = False) Then
				Me.SendPropertyChanging()
				Me._Degree = value
				Me.SendPropertyChanged("Degree")
			End If
		End Set
	End Property

	<Column(Storage:="_Modifier", DbType:="Int")>
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' Nullable Equals treats two empty values as equal. With _Modifier empty, setting
			' Nothing does nothing, while setting 5 compares unequal and raises both events.
			If (Me._Modifier.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property

	''' <summary>
	''' NChar(10) is fixed length, so SQL Server pads a shorter string with spaces. A value read
	''' back can therefore differ from the one written and trigger a change on the next compare.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._ModifiedDate, value) = False) Then
				Me.SendPropertyChanging()
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property

	<Column(Storage:="_Creator", DbType:="Int")>
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._Creator.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property

	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._CreatedDate, value) = False) Then
				Me.SendPropertyChanging()
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property

	''' <summary>
	''' Children are matched where their BI_ProfileCourse column equals this row's ID.
	''' </summary>
	<Association(Name:="BI_ProfileCourse_MemberProfileCourse", Storage:="_MemberProfileCourses", ThisKey:="ID", OtherKey:="BI_ProfileCourse")>
	Public Property MemberProfileCourses() As EntitySet(Of MemberProfileCourse)
		Get
			Return Me._MemberProfileCourses
		End Get
		Set(ByVal value As EntitySet(Of MemberProfileCourse))
			' Assign replaces the contents of the existing set rather than the reference, so the
			' attach and detach callbacks keep firing for each added or removed child.
			Me._MemberProfileCourses.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Skips raising when no handler is attached. Overridable, so a subclass can add its own
	''' handling while keeping the tracker notified.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = False) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' A new args object is built on each call because, unlike the changing event, the name is
	''' passed on.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing) = False) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Signals a pending change on this parent, then points the child's reference property at this
	''' instance so both sides of the link agree.
	''' </summary>
	Private Sub attach_MemberProfileCourses(ByVal entity As MemberProfileCourse)
		Me.SendPropertyChanging()
		entity.BI_ProfileCourse1 = Me
	End Sub

	''' <summary>
	''' Clears the child's reference so a child removed from the set no longer points at this
	''' parent.
	''' </summary>
	Private Sub detach_MemberProfileCourses(ByVal entity As MemberProfileCourse)
		Me.SendPropertyChanging()
		entity.BI_ProfileCourse1 = Nothing
	End Sub
End Class

''' <summary>
''' Status lookup row referenced by both MemberProfileEvent and MemberProfile through their
''' MW_ProfileStatuse column.
''' </summary>
<Table(Name:="dbo.MW_ProfileStatuse")>
Public Class MW_ProfileStatuse
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _ID As Short

	Private _Description As String

	Private _StepNo As System.Nullable(Of Integer)

	Private _MemberProfileEvents As EntitySet(Of MemberProfileEvent)

	Private _MemberProfiles As EntitySet(Of MemberProfile)

	Public Sub New()
		MyBase.New()
		' Each of the two collections gets its own pair of callbacks, so a child of one type is
		' never routed to the other type's handler.
		Me._MemberProfileEvents = New EntitySet(Of MemberProfileEvent)(AddressOf Me.attach_MemberProfileEvents, AddressOf Me.detach_MemberProfileEvents)
		Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
	End Sub

	''' <summary>
	''' Not database-generated, unlike the identity keys in the other two classes, so the caller
	''' must set ID before inserting a new status row.
	''' </summary>
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Short)
			If ((Me._ID = value) = False) Then
				Me.SendPropertyChanging()
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	<Column(Storage:="_Description", DbType:="NVarChar(250)")>
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Description, value) = False) Then
				Me.SendPropertyChanging()
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property

	<Column(Storage:="_StepNo", DbType:="Int")>
	Public Property StepNo() As System.Nullable(Of Integer)
		Get
			Return Me._StepNo
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' Same nullable comparison as Modifier: changing from empty to 1 raises events, and 1
			' to 1 raises none.
			If (Me._StepNo.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._StepNo = value
				Me.SendPropertyChanged("StepNo")
			End If
		End Set
	End Property

	''' <summary>
	''' Events whose MW_ProfileStatuse column equals this ID appear here.
	''' </summary>
	<Association(Name:="MW_ProfileStatuse_MemberProfileEvent", Storage:="_MemberProfileEvents", ThisKey:="ID", OtherKey:="MW_ProfileStatuse")>
	Public Property MemberProfileEvents() As EntitySet(Of MemberProfileEvent)
		Get
			Return Me._MemberProfileEvents
		End Get
		Set(ByVal value As EntitySet(Of MemberProfileEvent))
			Me._MemberProfileEvents.Assign(value)
		End Set
	End Property

	''' <summary>
	''' Second association keyed on the same ID, for MemberProfile rows instead of events.
	''' </summary>
	<Association(Name:="MW_ProfileStatuse_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="MW_ProfileStatuse")>
	Public Property MemberProfiles() As EntitySet(Of MemberProfile)
		Get
			Return Me._MemberProfiles
		End Get
		Set(ByVal value As EntitySet(Of MemberProfile))
			Me._MemberProfiles.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = False) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing) = False) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Links an event added to the collection back to this status.
	''' </summary>
	Private Sub attach_MemberProfileEvents(ByVal entity As MemberProfileEvent)
		Me.SendPropertyChanging()
		entity.MW_ProfileStatuse1 = Me
	End Sub

	Private Sub detach_MemberProfileEvents(ByVal entity As MemberProfileEvent)
		Me.SendPropertyChanging()
		entity.MW_ProfileStatuse1 = Nothing
	End Sub

	''' <summary>
	''' Links a profile added to the collection back to this status, just as events are linked.
	''' </summary>
	Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
		Me.SendPropertyChanging()
		entity.MW_ProfileStatuse1 = Me
	End Sub

	Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
		Me.SendPropertyChanging()
		entity.MW_ProfileStatuse1 = Nothing
	End Sub
End Class

''' <summary>
''' Request rows carry no EntitySet or entity reference, so joining to a profile or status has to be
''' done in queries using the raw key values.
''' </summary>
<Table(Name:="dbo.MemberProfileRequest")>
Public Class MemberProfileRequest
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _ID As Decimal

	Private _MemberProfile As System.Nullable(Of Decimal)

	Private _RequestDate As String

	Private _RequestTime As String

	Private _AdminComment As String

	Private _MW_ProfileStatuse As System.Nullable(Of Short)

	Private _UserComment As String

	Private _LogDate As String

	Private _Logtime As String

	Private _LogUser As String

	Private _LogIP As String

	Private _UserFullName As String

	''' <summary>
	''' Nothing to initialise, because the class has no association collections.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Decimal(36,0) holds whole numbers only, and the value is filled in from the database after
	''' insert, just as the integer identity is.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Decimal)
			' Decimal supports <> directly, so no Equals call is needed for this non-nullable key.
			If (Me._ID <> value) Then
				Me.SendPropertyChanging()
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	''' <summary>
	''' Stores a key value only, with no association attribute, so setting it does not load or link
	''' any profile object.
	''' </summary>
	<Column(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>
	Public Property MemberProfile() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set(ByVal value As System.Nullable(Of Decimal))
			If (Me._MemberProfile.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property

	''' <summary>
	''' Dates and times are kept as free-form strings of up to 50 characters, so no format or range
	''' check happens here or in the column type.
	''' </summary>
	<Column(Storage:="_RequestDate", DbType:="NVarChar(50)")>
	Public Property RequestDate() As String
		Get
			Return Me._RequestDate
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._RequestDate, value) = False) Then
				Me.SendPropertyChanging()
				Me._RequestDate = value
				Me.SendPropertyChanged("RequestDate")
			End If
		End Set
	End Property

	<Column(Storage:="_RequestTime", DbType:="NVarChar(50)")>
	Public Property RequestTime() As String
		Get
			Return Me._RequestTime
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._RequestTime, value) = False) Then
				Me.SendPropertyChanging()
				Me._RequestTime = value
				Me.SendPropertyChanged("RequestTime")
			End If
		End Set
	End Property

	''' <summary>
	''' Up to 3500 characters, so longer admin and user comments fit than in the 250-character
	''' description columns.
	''' </summary>
	<Column(Storage:="_AdminComment", DbType:="NVarChar(3500)")>
	Public Property AdminComment() As String
		Get
			Return Me._AdminComment
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._AdminComment, value) = False) Then
				Me.SendPropertyChanging()
				Me._AdminComment = value
				Me.SendPropertyChanged("AdminComment")
			End If
		End Set
	End Property

	''' <summary>
	''' Holds a status ID as a nullable SmallInt, which matches the Short type of
	''' MW_ProfileStatuse.ID.
	''' </summary>
	<Column(Storage:="_MW_ProfileStatuse", DbType:="SmallInt")>
	Public Property MW_ProfileStatuse() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProfileStatuse
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._MW_ProfileStatuse.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._MW_ProfileStatuse = value
				Me.SendPropertyChanged("MW_ProfileStatuse")
			End If
		End Set
	End Property

	<Column(Storage:="_UserComment", DbType:="NVarChar(3500)")>
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._UserComment, value) = False) Then
				Me.SendPropertyChanging()
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property

	<Column(Storage:="_LogDate", DbType:="NVarChar(50)")>
	Public Property LogDate() As String
		Get
			Return Me._LogDate
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._LogDate, value) = False) Then
				Me.SendPropertyChanging()
				Me._LogDate = value
				Me.SendPropertyChanged("LogDate")
			End If
		End Set
	End Property

	<Column(Storage:="_Logtime", DbType:="NVarChar(50)")>
	Public Property Logtime() As String
		Get
			Return Me._Logtime
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Logtime, value) = False) Then
				Me.SendPropertyChanging()
				Me._Logtime = value
				Me.SendPropertyChanged("Logtime")
			End If
		End Set
	End Property

	<Column(Storage:="_LogUser", DbType:="NVarChar(50)")>
	Public Property LogUser() As String
		Get
			Return Me._LogUser
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._LogUser, value) = False) Then
				Me.SendPropertyChanging()
				Me._LogUser = value
				Me.SendPropertyChanged("LogUser")
			End If
		End Set
	End Property

	<Column(Storage:="_LogIP", DbType:="NVarChar(50)")>
	Public Property LogIP() As String
		Get
			Return Me._LogIP
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._LogIP, value) = False) Then
				Me.SendPropertyChanging()
				Me._LogIP = value
				Me.SendPropertyChanged("LogIP")
			End If
		End Set
	End Property

	<Column(Storage:="_UserFullName", DbType:="NVarChar(250)")>
	Public Property UserFullName() As String
		Get
			Return Me._UserFullName
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._UserFullName, value) = False) Then
				Me.SendPropertyChanging()
				Me._UserFullName = value
				Me.SendPropertyChanged("UserFullName")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Same notification helpers as the other classes. Without them, edits to a request would not
	''' be tracked for SubmitChanges.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = False) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing) = False) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
