' Maps one row of the dbo.MemberCoreActivityFreeDoc table to an object for LINQ to SQL, with a
' column property for each field and a reference property for each of six parent rows. Each setter
' compares the new value with the stored one and, only when they differ, raises PropertyChanging,
' writes the field and then raises PropertyChanged. Each foreign key is held twice: as a nullable
' key field and as an EntityRef to the parent object. The reference setters keep the two in step
' and also update the parent's MemberCoreActivityFreeDocs collection; once a reference has been
' loaded or assigned, its key can only be changed through the reference property.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.MemberCoreActivityFreeDoc")>  _
Public Class MemberCoreActivityFreeDoc
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument object with an empty property name is reused for every PropertyChanging
	''' event, so handlers learn that the object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _ProjectCapacity As System.Nullable(Of Integer)
	
	Private _ProjectTaskCoff As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _ProjectNIDCopy As System.Nullable(Of Decimal)
	
	Private _IP As String
	
	Private _FileUrl As String
	
	Private _UserComment As String
	
	Private _ActionDateAndTime As String
	
	Private _LetterNo As String
	
	''' <summary>
	''' Parent references behind the six association properties. Each pairs with the key field of
	''' the same name without the trailing 1, and that key field holds the parent's ID.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Every reference starts empty, so HasLoadedOrAssignedValue is false and the key properties
	''' can still be set directly until a parent is loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
		Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)
		Me._ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
	End Sub
	
	''' <summary>
	''' Identity primary key generated by the database. AutoSync.OnInsert makes LINQ to SQL copy the
	''' generated value back after an insert, so the property reads 0 on a new, unsaved object.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Events are raised only when the value actually differs, so assigning the same value
			' again raises nothing.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable key to the ProjectNID parent. Nullable Equals treats two Nothing values as equal,
	''' so setting Nothing when the key is already Nothing raises no events.
	''' </summary>
	<Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				' Once ProjectNID1 has been loaded or assigned, changing this key directly would
				' let it disagree with the referenced object. The setter therefore throws, and the
				' change must go through ProjectNID1; the other five key setters carry the same
				' guard.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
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
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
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
	
	''' <summary>
	''' Plain column with no parent reference, so unlike the key properties it can be set at any
	''' time.
	''' </summary>
	<Column(Storage:="_ProjectCapacity", DbType:="Int")>  _
	Public Property ProjectCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._ProjectCapacity
		End Get
		Set
			If (Me._ProjectCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectCapacity = value
				Me.SendPropertyChanged("ProjectCapacity")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ProjectTaskCoff", DbType:="Decimal(18,2)")>  _
	Public Property ProjectTaskCoff() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectTaskCoff
		End Get
		Set
			If (Me._ProjectTaskCoff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectTaskCoff = value
				Me.SendPropertyChanged("ProjectTaskCoff")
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
	
	''' <summary>
	''' NChar(10) is fixed length, so SQL Server pads shorter strings with trailing spaces. A value
	''' read back can therefore differ from the unpadded string that was written, and the
	''' String.Equals check treats that difference as a change.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDCopy
		End Get
		Set
			If (Me._ProjectNIDCopy.Equals(value) = false) Then
				If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNIDCopy = value
				Me.SendPropertyChanged("ProjectNIDCopy")
			End If
		End Set
	End Property
	
	<Column(Storage:="_IP", DbType:="NVarChar(50)")>  _
	Public Property IP() As String
		Get
			Return Me._IP
		End Get
		Set
			If (String.Equals(Me._IP, value) = false) Then
				Me.SendPropertyChanging
				Me._IP = value
				Me.SendPropertyChanged("IP")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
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
	
	<Column(Storage:="_ActionDateAndTime", DbType:="NVarChar(250)")>  _
	Public Property ActionDateAndTime() As String
		Get
			Return Me._ActionDateAndTime
		End Get
		Set
			If (String.Equals(Me._ActionDateAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ActionDateAndTime = value
				Me.SendPropertyChanged("ActionDateAndTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_LetterNo", DbType:="NVarChar(250)")>  _
	Public Property LetterNo() As String
		Get
			Return Me._LetterNo
		End Get
		Set
			If (String.Equals(Me._LetterNo, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterNo = value
				Me.SendPropertyChanged("LetterNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference to the MW_MemberCourse parent, matched by this row's MW_MemberCourse key against
	''' the parent's ID.
	''' </summary>
	<Association(Name:="MW_MemberCourse_MemberCoreActivityFreeDoc", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' The body also runs when the value is unchanged but the reference has never been
			' loaded or assigned. For example, setting Nothing on a new object still marks the
			' reference as assigned and writes Nothing to the key, after which the MW_MemberCourse
			' setter throws on direct changes.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the old parent's collection drops this row.
					' A set of this property to Nothing made during that Remove then finds equal
					' values in an assigned reference and does nothing, instead of recursing.
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.MemberCoreActivityFreeDocs.Remove(Me)
				End If
				' The new parent is stored before it is added to its collection, so the row
				' already points at it when the collection sees the addition.
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeDocs.Add(Me)
					' The key is written to the field directly rather than through
					' MW_MemberCourse, whose guard would throw now that the reference holds a
					' value. Example: assigning a parent whose ID is 3 makes MW_MemberCourse read
					' 3.
					Me._MW_MemberCourse = value.ID
				Else
					' Removing the parent also clears the key, so MW_MemberCourse reads Nothing
					' afterwards.
					Me._MW_MemberCourse = Nothing
				End If
				' Only the reference property is named in the Changed event; the key field's
				' change raises no event of its own.
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_MemberCourse1, applied to the MW_MemberTask parent and the MW_MemberTask
	''' key.
	''' </summary>
	<Association(Name:="MW_MemberTask_MemberCoreActivityFreeDoc", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityFreeDocs.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeDocs.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_MemberDegree_MemberCoreActivityFreeDoc", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityFreeDocs.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeDocs.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	<Association(Name:="ProjectNIDCopy_MemberCoreActivityFreeDoc", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNIDCopy1() As ProjectNIDCopy
		Get
			Return Me._ProjectNIDCopy1.Entity
		End Get
		Set
			Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNIDCopy1.Entity = Nothing
					previousValue.MemberCoreActivityFreeDocs.Remove(Me)
				End If
				Me._ProjectNIDCopy1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeDocs.Add(Me)
					Me._ProjectNIDCopy = value.ID
				Else
					Me._ProjectNIDCopy = Nothing
				End If
				Me.SendPropertyChanged("ProjectNIDCopy1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_MemberCourse1; assigning a ProjectNID object here is the only way to change
	''' the ProjectNID key once this reference holds a value.
	''' </summary>
	<Association(Name:="ProjectNID_MemberCoreActivityFreeDoc", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.MemberCoreActivityFreeDocs.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeDocs.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = Nothing
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as MW_MemberCourse1, keeping the MemberCore key equal to the assigned parent's
	''' ID, or Nothing when the parent is removed.
	''' </summary>
	<Association(Name:="MemberCore_MemberCoreActivityFreeDoc", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityFreeDocs.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeDocs.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before every field write with the shared empty-name arguments. Nothing is raised when
	''' no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the write with a new argument object carrying the property name; association
	''' setters pass the reference property's name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' No Column attribute, so LINQ to SQL does not map this property: it is neither loaded nor
	''' saved, and setting it raises no change events.
	''' </summary>
	Public Property Extra_MemberCoreActivityID As String
	
End Class
