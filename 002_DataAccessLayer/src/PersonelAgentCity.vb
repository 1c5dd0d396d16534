' Maps one row of dbo.PersonelAgentCity for LINQ to SQL, linking a PersonelAgent to a BI_City and
' recording who created and last modified the row. Scalar properties guard against no-op writes
' and wrap each real write in PropertyChanging and PropertyChanged notifications for change
' tracking. The PersonelAgent and BI_City keys each share state with an EntityRef: assigning
' through PersonelAgent1 or BI_City1 writes the key field itself, while the plain key setter
' throws once that reference is loaded or assigned. The association setters also update the
' related entity's PersonelAgentCities collection on both the old and new side.
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports Persia

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PersonelAgentCity")>  _
Public Class PersonelAgentCity
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single empty-named argument object is reused for every PropertyChanging event, so handlers
	''' cannot tell which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Filled from the database identity on insert through AutoSync.OnInsert; values assigned
	''' before an insert are overwritten.
	''' </summary>
	Private _ID As Decimal
	
	Private _PersonelAgent As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' Integer key, unlike the Decimal PersonelAgent key; BI_City1 copies the related entity's ID
	''' into it.
	''' </summary>
	Private _BI_City As Global.System.Nullable(Of Integer)
	
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Global.System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _PersonelAgent1 As EntityRef(Of PersonelAgent)
	
	Public Sub New()
		MyBase.New
		' Both references start as default structures with nothing loaded or assigned, which keeps
		' the raw key setters usable until an association is touched.
		Me._BI_City1 = CType(Nothing, EntityRef(Of BI_City))
		Me._PersonelAgent1 = CType(Nothing, EntityRef(Of PersonelAgent))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")>  _
	Public Property PersonelAgent() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._PersonelAgent
		End Get
		Set
			If (Me._PersonelAgent.Equals(value) = false) Then
				' Throws before any notification, so a rejected key change leaves the entity and
				' its listeners untouched; the key must then be changed through PersonelAgent1.
				If Me._PersonelAgent1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._PersonelAgent = value
				Me.SendPropertyChanged("PersonelAgent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As Global.System.Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				' Same rule for the city key: once BI_City1 holds a loaded or assigned entity,
				' only BI_City1 may change this column.
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Global.System.Nullable(Of Integer)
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
	''' NChar(10) is fixed-length, so SQL Server pads shorter stored text with trailing spaces and a
	''' value read back may not equal the string written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' Nullable strings are compared with the shared String.Equals, so Nothing is handled
			' without a null check.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_PersonelAgentCity", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			' The second condition makes a first assignment go through even when value equals the
			' current Nothing, marking the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The old reference is cleared first, then this row is taken out of the old
					' city's collection, before the new city is attached.
					Me._BI_City1.Entity = Nothing
					previousValue.PersonelAgentCities.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentCities.Add(Me)
					' Example: assigning a BI_City with ID 12 sets the BI_City column to 12, and
					' only BI_City1 is named in the change notification.
					Me._BI_City = value.ID
				Else
					Me._BI_City = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PersonelAgent_PersonelAgentCity", Storage:="_PersonelAgent1", ThisKey:="PersonelAgent", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property PersonelAgent1() As PersonelAgent
		Get
			Return Me._PersonelAgent1.Entity
		End Get
		Set
			Dim previousValue As PersonelAgent = Me._PersonelAgent1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._PersonelAgent1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._PersonelAgent1.Entity = Nothing
					' The old agent's PersonelAgentCities loses this row before the new agent's
					' collection gains it, so moving a row never lists it under both.
					previousValue.PersonelAgentCities.Remove(Me)
				End If
				Me._PersonelAgent1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentCities.Add(Me)
					Me._PersonelAgent = value.ID
				Else
					' Setting PersonelAgent1 to Nothing clears the PersonelAgent key as well.
					Me._PersonelAgent = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("PersonelAgent1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging() 
		' Raises only when a handler is attached.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A fresh argument object carrying the property name is built for each changed
			' notification.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
