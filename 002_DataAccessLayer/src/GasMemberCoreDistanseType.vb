' Maps one row of table dbo.GasMemberCoreDistanseType as a LINQ to SQL entity that links a
' GasMemberCoreStart row to an MW_GasDistanseType row. Each foreign key is held twice: as a raw
' scalar column and as an EntityRef association. Setting an association updates the matching
' scalar and moves this object between the parents' GasMemberCoreDistanseTypes collections.
' Setting a scalar while its reference is loaded or assigned throws. Every setter raises
' PropertyChanging before storing a value and PropertyChanged after it, so a DataContext can track
' the change.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasMemberCoreDistanseType")> _
Public Class GasMemberCoreDistanseType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single shared instance with an empty property name is reused for every PropertyChanging
	''' notification, so no object is allocated per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _GasMemberCoreStart As Decimal
	
	Private _MW_GasDistanseType As Short
	
	Private _MW_GasDistanseType1 As EntityRef(Of MW_GasDistanseType)
	
	Private _GasMemberCoreStart1 As EntityRef(Of GasMemberCoreStart)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		' Both references start empty, and HasLoadedOrAssignedValue stays false until a value is
		' loaded or assigned.
		Me._MW_GasDistanseType1 = New EntityRef(Of MW_GasDistanseType)
		Me._GasMemberCoreStart1 = New EntityRef(Of GasMemberCoreStart)
	End Sub
	
	''' <summary>
	''' The database generates the key, and AutoSync.OnInsert copies the generated value back into
	''' _ID after an insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' When the value is unchanged, both notifications are skipped, so no change is
			' recorded.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasMemberCoreStart", DbType:="Decimal(18,0) NOT NULL")>  _
	Public Property GasMemberCoreStart() As Decimal
		Get
			Return Me._GasMemberCoreStart
		End Get
		Set
			If ((Me._GasMemberCoreStart = value)  _
						= false) Then
				' Once GasMemberCoreStart1 holds an entity, the key can only change through that
				' association, which stops the scalar and the reference from disagreeing.
				If Me._GasMemberCoreStart1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._GasMemberCoreStart = value
				Me.SendPropertyChanged("GasMemberCoreStart")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasDistanseType", DbType:="SmallInt NOT NULL")>  _
	Public Property MW_GasDistanseType() As Short
		Get
			Return Me._MW_GasDistanseType
		End Get
		Set
			If ((Me._MW_GasDistanseType = value)  _
						= false) Then
				' This follows the same rule as GasMemberCoreStart, guarded here by
				' MW_GasDistanseType1.
				If Me._MW_GasDistanseType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_GasDistanseType = value
				Me.SendPropertyChanged("MW_GasDistanseType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasDistanseType_GasMemberCoreDistanseType", Storage:="_MW_GasDistanseType1", ThisKey:="MW_GasDistanseType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasDistanseType1() As MW_GasDistanseType
		Get
			Return Me._MW_GasDistanseType1.Entity
		End Get
		Set
			Dim previousValue As MW_GasDistanseType = Me._MW_GasDistanseType1.Entity
			' The second test lets the first assignment through even when the value equals the
			' current entity, as when Nothing is set on an unloaded reference, so that the
			' reference becomes marked as assigned.
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MW_GasDistanseType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Because the reference is cleared first, a call that comes back into this
					' setter with Nothing during the collection removal stops at the equality
					' check.
					Me._MW_GasDistanseType1.Entity = Nothing
					previousValue.GasMemberCoreDistanseTypes.Remove(Me)
				End If
				Me._MW_GasDistanseType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasMemberCoreDistanseTypes.Add(Me)
					' The scalar key follows the new parent. A parent with ID 7 sets it to 7, and
					' Nothing resets it to 0.
					Me._MW_GasDistanseType = value.ID
				Else
					Me._MW_GasDistanseType = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("MW_GasDistanseType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasMemberCoreStart_GasMemberCoreDistanseType", Storage:="_GasMemberCoreStart1", ThisKey:="GasMemberCoreStart", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasMemberCoreStart1() As GasMemberCoreStart
		Get
			Return Me._GasMemberCoreStart1.Entity
		End Get
		Set
			Dim previousValue As GasMemberCoreStart = Me._GasMemberCoreStart1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._GasMemberCoreStart1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The old parent is detached in the same order as in MW_GasDistanseType1.
					Me._GasMemberCoreStart1.Entity = Nothing
					previousValue.GasMemberCoreDistanseTypes.Remove(Me)
				End If
				Me._GasMemberCoreStart1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasMemberCoreDistanseTypes.Add(Me)
					Me._GasMemberCoreStart = value.ID
				Else
					' With no parent, the key falls back to 0D.
					Me._GasMemberCoreStart = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("GasMemberCoreStart1")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		' The check reads the event's backing field, so nothing is raised when there are no
		' handlers.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A new argument object is created on each call because the property name changes from
			' call to call.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
