' Maps a row of the Education.Term table to an object for LINQ to SQL, exposing each column as a
' property. Each setter raises PropertyChanging before storing a new value and PropertyChanged
' after it, so a DataContext tracking the object can record edits. A setter skips both events when
' the incoming value equals the stored one. ClassRooms is the one-to-many link to ClassRoom rows
' matched on TermID. Its attach and detach callbacks, wired in the constructor, keep each room's
' Term reference in step with the collection.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Education.Term")> _
Public Class Term
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name is reused for every PropertyChanging
	''' event, so listeners learn only that the object is about to change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As  System.ComponentModel.PropertyChangingEventArgs = New  System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _TermID As Integer
	
	Private _Name As String
	
	Private _Description As String
	
	Private _BeginDate As System.Nullable(Of Date)
	
	Private _EndDate As System.Nullable(Of Date)
	
	Private _FACreateDate As String
	
	Private _CreateDate As System.Nullable(Of Date)
	
	Private _CreateTime As System.Nullable(Of System.TimeSpan)
	
	Private _CreateUser As System.Nullable(Of Integer)
	
	Private _Delr As System.Nullable(Of Boolean)
	
	Private _ClassRooms As EntitySet(Of ClassRoom)
	
	Public Sub New()
		' The two callbacks run when a ClassRoom is added to or removed from the set; without them
		' the room's Term reference would not follow the collection.
		_ClassRooms = New EntitySet(Of ClassRoom)(AddressOf attach_ClassRooms, AddressOf detach_ClassRooms)
	End Sub
	
	''' <summary>
	''' The database generates this key on insert, and AutoSync.OnInsert copies it back into _TermID
	''' after the insert, so a new unsaved Term holds 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TermID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property [TermID]() As Integer
		Get
			Return Me._TermID
		End Get
		Set
			' Comparing first means assigning the current value raises no events, so a tracker
			' sees no edit.
			If ((Me._TermID = Value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._TermID = Value
				Me.SendPropertyChanged("TermID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(150)")>  _
	Public Property [Name]() As String
		Get
			Return Me._Name
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side: Nothing against Nothing
			' counts as equal and raises nothing, while Nothing against an empty string differs
			' and raises both events.
			If (String.Equals(Me._Name, Value) = false) Then
				Me.SendPropertyChanging
				Me._Name = Value
				Me.SendPropertyChanged("Name")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(MAX)")>  _
	Public Property [Description]() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, Value) = false) Then
				Me.SendPropertyChanging
				Me._Description = Value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeginDate", DbType:="Date")>  _
	Public Property [BeginDate]() As System.Nullable(Of Date)
		Get
			Return Me._BeginDate
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so setting Nothing on a date that
			' is already empty is a no-op.
			If (Me._BeginDate.Equals(Value) = false) Then
				Me.SendPropertyChanging
				Me._BeginDate = Value
				Me.SendPropertyChanged("BeginDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="Date")>  _
	Public Property [EndDate]() As System.Nullable(Of Date)
		Get
			Return Me._EndDate
		End Get
		Set
			If (Me._EndDate.Equals(Value) = false) Then
				Me.SendPropertyChanging
				Me._EndDate = Value
				Me.SendPropertyChanged("EndDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>  _
	Public Property [FACreateDate]() As String
		Get
			Return Me._FACreateDate
		End Get
		Set
			If (String.Equals(Me._FACreateDate, Value) = false) Then
				Me.SendPropertyChanging
				Me._FACreateDate = Value
				Me.SendPropertyChanged("FACreateDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")>  _
	Public Property [CreateDate]() As System.Nullable(Of Date)
		Get
			Return Me._CreateDate
		End Get
		Set
			If (Me._CreateDate.Equals(Value) = false) Then
				Me.SendPropertyChanging
				Me._CreateDate = Value
				Me.SendPropertyChanged("CreateDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")>  _
	Public Property [CreateTime]() As System.Nullable(Of TimeSpan)
		Get
			Return Me._CreateTime
		End Get
		Set
			If (Me._CreateTime.Equals(Value) = false) Then
				Me.SendPropertyChanging
				Me._CreateTime = Value
				Me.SendPropertyChanged("CreateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")>  _
	Public Property [CreateUser]() As System.Nullable(Of Integer)
		Get
			Return Me._CreateUser
		End Get
		Set
			If (Me._CreateUser.Equals(Value) = false) Then
				Me.SendPropertyChanging
				Me._CreateUser = Value
				Me.SendPropertyChanged("CreateUser")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")>  _
	Public Property [Delr]() As System.Nullable(Of Boolean)
		Get
			Return Me._Delr
		End Get
		Set
			If (Me._Delr.Equals(Value) = false) Then
				Me.SendPropertyChanging
				Me._Delr = Value
				Me.SendPropertyChanged("Delr")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey and OtherKey pair this TermID with the TermID column on ClassRoom.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Term_ClassRoom", Storage:="_ClassRooms", ThisKey:="TermID", OtherKey:="TermID")>  _
	Public Property [ClassRooms]() As EntitySet(Of ClassRoom)
		Get
			Return Me._ClassRooms
		End Get
		Set
			' Assign replaces the contents of the existing set rather than swapping in the given
			' object, so the callbacks wired in the constructor stay attached.
			Me._ClassRooms.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The event is raised before the field changes, so a listener can still read the old value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, Term.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, a fresh args object is built on each call so the property name
	''' travels with it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' SendPropertyChanging runs first to mark this Term as changing, then the room's Term is
	''' pointed back at this instance.
	''' </summary>
	Private Sub attach_ClassRooms(ByVal entity As ClassRoom)
		Me.SendPropertyChanging
		entity.Term = Me
	End Sub
	
	''' <summary>
	''' Clearing the room's Term reference undoes the link made in attach_ClassRooms.
	''' </summary>
	Private Sub detach_ClassRooms(ByVal entity As ClassRoom)
		Me.SendPropertyChanging
		entity.Term = Nothing
	End Sub
	
End Class
