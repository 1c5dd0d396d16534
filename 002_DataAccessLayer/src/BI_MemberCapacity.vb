' Maps each row of the dbo.BI_MemberCapacity table to an entity for LINQ to SQL. Scalar properties
' hold the column values. Each foreign-key column is paired with an EntityRef-backed association
' property for the related row. Every setter raises PropertyChanging before it writes and
' PropertyChanged after, so a DataContext tracking this object can record original values before
' they are lost. Association setters keep both ends consistent: they move this object between the
' related entities' BI_MemberCapacities collections and copy the related ID into the matching key
' column. Once a related entity is loaded or assigned, its key column can no longer be set
' directly.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_MemberCapacity")>  _
Public Class BI_MemberCapacity
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance is reused for every PropertyChanging raise, so no allocation happens per
	''' change. Because its property name is empty, listeners learn that something is about to
	''' change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Primary key backing field. The database fills it on insert, and AutoSync copies it back here
	''' afterwards.
	''' </summary>
	Private _ID As Integer
	
	''' <summary>
	''' Raw foreign-key value. It must agree with _MW_MemberDegree1, and the setter and the
	''' association setter enforce that.
	''' </summary>
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MW_ESIType As System.Nullable(Of Short)
	
	''' <summary>
	''' Dates are held as plain strings matching the Char/NChar(10) columns. Nothing here parses,
	''' validates or orders them.
	''' </summary>
	Private _FromDate As String
	
	Private _ToDate As String
	
	Private _DefaultCapacity As System.Nullable(Of Integer)
	
	Private _DefaultTaskCount As System.Nullable(Of Double)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_MemberCapacityHistory As System.Nullable(Of Integer)
	
	''' <summary>
	''' Holders for the related entities, one per foreign-key column above. Each starts with no
	''' loaded or assigned value, and the DataContext can fill it on first access.
	''' </summary>
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _MW_ESIType1 As EntityRef(Of MW_ESIType)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _BI_MemberCapacityHistory1 As EntityRef(Of BI_MemberCapacityHistory)
	
	''' <summary>
	''' Creates an empty EntityRef for every association, so the getters and setters never meet an
	''' uninitialised holder. HasLoadedOrAssignedValue stays False until a related entity is loaded
	''' or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_City1 = New EntityRef(Of BI_City)()
		Me._MW_ESIType1 = New EntityRef(Of MW_ESIType)()
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
		Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
		Me._BI_MemberCapacityHistory1 = New EntityRef(Of BI_MemberCapacityHistory)()
	End Sub
	
	''' <summary>
	''' IsDbGenerated plus AutoSync.OnInsert means callers normally leave this unset on new rows and
	''' read it back after SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Events fire only on a real change. Assigning the current value again is a silent
			' no-op.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			' Nullable Equals treats Nothing as equal to Nothing, so clearing an already-null key
			' raises no events and skips the guard below.
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				' Prevents the raw key from drifting away from a related entity already in memory.
				' For example, if MW_MemberDegree1 holds an entity whose ID is 3, setting this to
				' 4 throws, while setting it to 3 passes the Equals check first and does nothing.
				' To change the link, assign MW_MemberDegree1 instead.
				If (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As System.Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			' Same guard as MW_MemberDegree. Once BI_City1 is loaded or assigned, change the city
			' through that property.
			If (Me._BI_City.Equals(value) = false) Then
				If (Me._BI_City1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			' Same guard. MW_MemberCourse1 must be used once it holds or has loaded a value.
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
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
			' Same guard. MW_MemberTask1 must be used once it holds or has loaded a value.
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If (Me._MW_MemberTask1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ESIType", DbType:="SmallInt")>  _
	Public Property MW_ESIType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ESIType
		End Get
		Set
			' Same guard. MW_ESIType1 must be used once it holds or has loaded a value.
			If (Me._MW_ESIType.Equals(value) = false) Then
				If (Me._MW_ESIType1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ESIType = value
				Me.SendPropertyChanged("MW_ESIType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="Char(10)")>  _
	Public Property FromDate() As String
		Get
			Return Me._FromDate
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side and compares ordinally.
			' Different casing or trailing spaces therefore count as a change.
			If (String.Equals(Me._FromDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FromDate = value
				Me.SendPropertyChanged("FromDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ToDate", DbType:="Char(10)")>  _
	Public Property ToDate() As String
		Get
			Return Me._ToDate
		End Get
		Set
			If (String.Equals(Me._ToDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ToDate = value
				Me.SendPropertyChanged("ToDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacity", DbType:="Int")>  _
	Public Property DefaultCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._DefaultCapacity
		End Get
		Set
			If (Me._DefaultCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DefaultCapacity = value
				Me.SendPropertyChanged("DefaultCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Equals defers to Double.Equals, so NaN compared with NaN counts as unchanged and
	''' raises no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultTaskCount", DbType:="Float")>  _
	Public Property DefaultTaskCount() As System.Nullable(Of Double)
		Get
			Return Me._DefaultTaskCount
		End Get
		Set
			If (Me._DefaultTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DefaultTaskCount = value
				Me.SendPropertyChanged("DefaultTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
	''' Stored as NChar(10), unlike FromDate/ToDate which use Char(10). Comparison and notification
	''' work the same way.
	''' </summary>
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
	''' Same guard as the other keys. BI_MemberCapacityHistory1 must be used once it holds or has
	''' loaded a value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCapacityHistory", DbType:="Int")>  _
	Public Property BI_MemberCapacityHistory() As System.Nullable(Of Integer)
		Get
			Return Me._BI_MemberCapacityHistory
		End Get
		Set
			If (Me._BI_MemberCapacityHistory.Equals(value) = false) Then
				If (Me._BI_MemberCapacityHistory1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_MemberCapacityHistory = value
				Me.SendPropertyChanged("BI_MemberCapacityHistory")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey links the BI_City column to the related row's ID. IsForeignKey marks this side as
	''' the one holding the key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_BI_MemberCapacity", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			' The body runs when the entity actually differs, or when nothing has been loaded or
			' assigned yet. In the second case even assigning Nothing marks the holder as
			' assigned, and from then on direct sets of BI_City throw.
			If ((Object.Equals(previousValue, value)  _
						= false) _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				' Notification comes before any field, collection or key changes, so the change
				' tracker can still see the old state.
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before removal, so this object no longer points at
					' the old city while it is taken out of that city's collection.
					Me._BI_City1.Entity = Nothing
					previousValue.BI_MemberCapacities.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' For example, assigning a city whose ID is 7 adds this object to that city's
					' BI_MemberCapacities and sets the key to 7. The key is written to the field
					' directly, so the BI_City setter's guard and its notifications are bypassed.
					value.BI_MemberCapacities.Add(Me)
					Me._BI_City = value.ID
				Else
					' Detaching from the city also clears the key column, which is saved as NULL.
					Me._BI_City = Nothing
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Works like BI_City1 but for MW_ESIType. The related ID is written into the SmallInt key
	''' field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIType_BI_MemberCapacity", Storage:="_MW_ESIType1", ThisKey:="MW_ESIType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ESIType1() As MW_ESIType
		Get
			Return Me._MW_ESIType1.Entity
		End Get
		Set
			Dim previousValue As MW_ESIType = Me._MW_ESIType1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false) _
						OrElse (Me._MW_ESIType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ESIType1.Entity = Nothing
					previousValue.BI_MemberCapacities.Remove(Me)
				End If
				Me._MW_ESIType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_MemberCapacities.Add(Me)
					Me._MW_ESIType = value.ID
				Else
					Me._MW_ESIType = Nothing
				End If
				Me.SendPropertyChanged("MW_ESIType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Works like BI_City1 but for MW_MemberCourse. It moves this object between the courses'
	''' BI_MemberCapacities collections and copies the ID into _MW_MemberCourse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_MemberCapacity", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false) _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.BI_MemberCapacities.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_MemberCapacities.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Works like BI_City1 but for MW_MemberDegree. Assigning here is the only way to change the
	''' degree once this reference has a value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_BI_MemberCapacity", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false) _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.BI_MemberCapacities.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_MemberCapacities.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Works like BI_City1 but for MW_MemberTask. It keeps _MW_MemberTask equal to the assigned
	''' task's ID, or Nothing when cleared.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_BI_MemberCapacity", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false) _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.BI_MemberCapacities.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_MemberCapacities.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links to a BI_MemberCapacityHistory row and keeps that row's BI_MemberCapacities collection
	''' in step with the _BI_MemberCapacityHistory key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCapacityHistory_BI_MemberCapacity", Storage:="_BI_MemberCapacityHistory1", ThisKey:="BI_MemberCapacityHistory", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_MemberCapacityHistory1() As BI_MemberCapacityHistory
		Get
			Return Me._BI_MemberCapacityHistory1.Entity
		End Get
		Set
			Dim previousValue As BI_MemberCapacityHistory = Me._BI_MemberCapacityHistory1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false) _
						OrElse (Me._BI_MemberCapacityHistory1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_MemberCapacityHistory1.Entity = Nothing
					previousValue.BI_MemberCapacities.Remove(Me)
				End If
				Me._BI_MemberCapacityHistory1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_MemberCapacities.Add(Me)
					Me._BI_MemberCapacityHistory = value.ID
				Else
					Me._BI_MemberCapacityHistory = Nothing
				End If
				Me.SendPropertyChanged("BI_MemberCapacityHistory1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before every real change, always with the shared empty-name arguments.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after every real change with the property's name. Association properties report their
	''' own names, such as "BI_City1", and do not also report the key column they update.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Does nothing when no handler is attached. Callers invoke it before writing any field, so
	''' listeners still see the old values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, BI_MemberCapacity.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Allocates new arguments on each call, carrying the name passed by the setter. Does nothing
	''' when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
