' Maps one row of dbo.CityInformationNeighbor for LINQ to SQL, linking two BI_City rows through
' the nullable keys BI_City and BI_CityTwo, along with creator and modifier fields whose dates are
' stored as text. Column setters ignore unchanged values and wrap each write in PropertyChanging
' and PropertyChanged so a DataContext can track edits. Both keys point at the same parent table
' through separate associations. BI_City1 keeps BI_City in step and places the row in the parent's
' CityInformationNeighbors, while BI_City2 keeps BI_CityTwo in step and uses
' CityInformationNeighbors1. After a parent reference is loaded or assigned, its key can only be
' changed through the matching association property.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CityInformationNeighbor")>  _
Public Class CityInformationNeighbor
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging event, so
	''' handlers are not told which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _BI_CityTwo As System.Nullable(Of Integer)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' The two references are independent, each with its own loaded-or-assigned state, and nothing
	''' here stops both from pointing at the same city.
	''' </summary>
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _BI_City2 As EntityRef(Of BI_City)
	
    ''' <summary>
    ''' Both references start empty with HasLoadedOrAssignedValue false, so BI_City and BI_CityTwo
    ''' can be set directly until a parent is loaded or assigned.
    ''' </summary>
    Public Sub New()
		MyBase.New
		Me._BI_City1 = CType(Nothing,EntityRef(Of BI_City))
		Me._BI_City2 = CType(Nothing,EntityRef(Of BI_City))
	End Sub
	
	''' <summary>
	''' The database generates this identity, and AutoSync.OnInsert copies it back after an insert,
	''' so a new object reads 0 until it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As System.Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				' Only _BI_City1 guards this key; changing it while that reference is loaded or
				' assigned throws, so assign BI_City1 instead.
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityTwo", DbType:="Int")>  _
	Public Property BI_CityTwo() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CityTwo
		End Get
		Set
			If (Me._BI_CityTwo.Equals(value) = false) Then
				' This key is guarded by _BI_City2 alone, so a loaded BI_City1 does not block
				' changes to BI_CityTwo.
				If Me._BI_City2.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_CityTwo = value
				Me.SendPropertyChanged("BI_CityTwo")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' String.Equals treats two Nothing values as equal, so clearing an already empty date
			' raises no events.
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_CityInformationNeighbor", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			' The body runs when another city is assigned, or when the reference was never loaded
			' or assigned, so a first assignment of Nothing still marks it as assigned.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the removal so that, if the old city's
					' collection sets this property back to Nothing, the guard above finds nothing
					' changed.
					Me._BI_City1.Entity = Nothing
					previousValue.CityInformationNeighbors.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.CityInformationNeighbors.Add(Me)
					' Assigning a city with ID 12 sets BI_City to 12 without going through its
					' throwing setter and leaves BI_CityTwo untouched; only BI_City1 is reported
					' as changed.
					Me._BI_City = value.ID
				Else
					Me._BI_City = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_CityInformationNeighbor1", Storage:="_BI_City2", ThisKey:="BI_CityTwo", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City2() As BI_City
		Get
			Return Me._BI_City2.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City2.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_City2.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_City2.Entity = Nothing
					' Removal goes to CityInformationNeighbors1 rather than
					' CityInformationNeighbors, so each city tracks separately the rows that point
					' at it through the second key.
					previousValue.CityInformationNeighbors1.Remove(Me)
				End If
				Me._BI_City2.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.CityInformationNeighbors1.Add(Me)
					Me._BI_CityTwo = value.ID
				Else
					' Assigning Nothing clears BI_CityTwo but leaves the reference marked as
					' assigned, so the key setter keeps throwing afterwards.
					Me._BI_CityTwo = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City2")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The raise is skipped when nothing is subscribed; being Overridable, a subclass may send
		' notifications differently.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A fresh argument carries the changed property's name on each call, unlike the shared empty
	''' one used for PropertyChanging.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
