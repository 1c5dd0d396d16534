' Maps one row of the dbo.CityCollectionForTask table for LINQ to SQL, with an identity key, two
' nullable city keys, a nullable validation key and creator/modifier columns. Each scalar setter
' acts only on a real change. It raises PropertyChanging before storing the value and
' PropertyChanged after, so a listener sees the state both before and after the change. The three
' association properties keep each EntityRef, its raw foreign-key field and the related entity's
' back-collection in step. Once a reference has been loaded or assigned, the matching key can only
' be changed through the association property.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CityCollectionForTask")>  _
Public Class CityCollectionForTask
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and carrying an empty property name, so PropertyChanging handlers
	''' are never told which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Fields"
	Private _ID As Integer
	
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _BI_CityNear As System.Nullable(Of Integer)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Paired with the BI_City key column; _BI_City2 below is paired with BI_CityNear, so one row
	''' can point at two different cities.
	''' </summary>
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _BI_City2 As EntityRef(Of BI_City)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	#End Region

	
	''' <summary>
	''' Starts each association empty, so HasLoadedOrAssignedValue is false and the raw key setters
	''' accept values until a reference is loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_City1 = New EntityRef(Of BI_City)
		Me._BI_City2 = New EntityRef(Of BI_City)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)
	End Sub
	
	''' <summary>
	''' The database generates the identity value, and AutoSync.OnInsert copies it back into _ID
	''' after the insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current value raises no events, so the change tracker only sees real
			' changes.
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
			' Nullable Equals treats Nothing and Nothing as equal, so setting Nothing twice does
			' nothing.
			If (Me._BI_City.Equals(value) = false) Then
				' Once the city reference exists, the key must follow it; for example, after
				' BI_City1 is set to a city with ID 7, assigning BI_City = 8 throws instead of
				' leaving the key and the reference in disagreement.
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityNear", DbType:="Int")>  _
	Public Property BI_CityNear() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CityNear
		End Get
		Set
			If (Me._BI_CityNear.Equals(value) = false) Then
				' Same guard as BI_City, tied to the BI_City2 reference.
				If Me._BI_City2.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_CityNear = value
				Me.SendPropertyChanged("BI_CityNear")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				' Same guard, tied to the MW_Validation1 reference.
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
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
	''' Dates are kept as text in a 10-character column, so any format or parsing is the caller's
	''' job.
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
	''' Links the BI_City key of this row to the ID of a BI_City; the city's CityCollectionForTasks
	''' list is the other side.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_CityCollectionForTask", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			' Also runs when the reference was never loaded, so a first assignment, even of
			' Nothing, still sets the key and raises events.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before this row is removed from the old city's
					' list, so this row no longer points at the old city during the removal.
					Me._BI_City1.Entity = Nothing
					previousValue.CityCollectionForTasks.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If (Not (value) Is Nothing) Then
					value.CityCollectionForTasks.Add(Me)
					' The key follows the entity: assigning a city with ID 12 sets BI_City to 12,
					' and assigning Nothing clears it.
					Me._BI_City = value.ID
				Else
					Me._BI_City = Nothing
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as BI_City1, but it uses the BI_CityNear key and the city's
	''' CityCollectionForTasks1 list, so the same city can hold this row in either role.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_CityCollectionForTask1", Storage:="_BI_City2", ThisKey:="BI_CityNear", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City2() As BI_City
		Get
			Return Me._BI_City2.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City2.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City2.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_City2.Entity = Nothing
					previousValue.CityCollectionForTasks1.Remove(Me)
				End If
				Me._BI_City2.Entity = value
				If (Not (value) Is Nothing) Then
					value.CityCollectionForTasks1.Add(Me)
					Me._BI_CityNear = value.ID
				Else
					Me._BI_CityNear = Nothing
				End If
				Me.SendPropertyChanged("BI_City2")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links the MW_Validation key to the ID of an MW_Validation and keeps that entity's
	''' CityCollectionForTasks list in step.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_CityCollectionForTask", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.CityCollectionForTasks.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.CityCollectionForTasks.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = Nothing
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises the event only when at least one handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Builds new event arguments on each call so that handlers receive the name of the changed
	''' property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
