' Maps one row of table dbo.BI_GasUsageTypeTariff for LINQ to SQL and reports every property
' change through PropertyChanging and PropertyChanged, which lets a DataContext track edits. Three
' key columns are paired with EntityRef associations: BI_GasUsageType with BI_GasUsageType1,
' MW_GasUsageTariff with MW_GasTariffType, and BI_GasPipeType with BI_GasPipeType1. Setting an
' association object also writes the matching key and updates the parent's BI_GasUsageTypeTariffs
' collection. Once an association is loaded or assigned, setting its raw key throws, so after that
' point related rows must be changed through the object property.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasUsageTypeTariff")>  _
Public Class BI_GasUsageTypeTariff
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and reused for each PropertyChanging raise, so that event never
	''' carries a property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _BI_GasUsageType As Short
	
	''' <summary>
	''' Stored as NChar(10), so SQL Server pads shorter values with spaces when they are read back.
	''' </summary>
	Private _EffectiveDate As String
	
	Private _MW_GasUsageTariff As Short
	
	Private _PerUnitForTariff As Integer
	
	Private _PerValueForTariff As Integer
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_GasPipeType As System.Nullable(Of Short)
	
	''' <summary>
	''' Holds the BI_GasPipeType row that the nullable key _BI_GasPipeType refers to, either loaded
	''' on demand or assigned in code.
	''' </summary>
	Private _BI_GasPipeType1 As EntityRef(Of BI_GasPipeType)
	
	Private _BI_GasUsageType1 As EntityRef(Of BI_GasUsageType)
	
	Private _MW_GasTariffType As EntityRef(Of MW_GasTariffType)
	
	''' <summary>
	''' Each association starts as an empty EntityRef with HasLoadedOrAssignedValue false, so the
	''' key column setters work until an association is read or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_GasPipeType1 = New EntityRef(Of BI_GasPipeType)()
		Me._BI_GasUsageType1 = New EntityRef(Of BI_GasUsageType)()
		Me._MW_GasTariffType = New EntityRef(Of MW_GasTariffType)()
	End Sub
	
	''' <summary>
	''' The database generates this identity value, and AutoSync.OnInsert reads it back into _ID
	''' after an insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
		Get
			Return Me._ID
		End Get
		Set
			' The equality guard means that assigning the current value raises no events and does
			' not mark the row as changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasUsageType", DbType:="SmallInt NOT NULL")>  _
	Public Property BI_GasUsageType() As Short
		Get
			Return Me._BI_GasUsageType
		End Get
		Set
			If ((Me._BI_GasUsageType = value)  _
						= false) Then
				' Changing the key while the referenced object is already present would leave the
				' two out of step, so this throws ForeignKeyReferenceAlreadyHasValueException;
				' assign BI_GasUsageType1 instead.
				If Me._BI_GasUsageType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_GasUsageType = value
				Me.SendPropertyChanged("BI_GasUsageType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EffectiveDate", DbType:="NChar(10)")>  _
	Public Property EffectiveDate() As String
		Get
			Return Me._EffectiveDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, so a change between Nothing
			' and a string is still detected.
			If (String.Equals(Me._EffectiveDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EffectiveDate = value
				Me.SendPropertyChanged("EffectiveDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasUsageTariff", DbType:="SmallInt NOT NULL")>  _
	Public Property MW_GasUsageTariff() As Short
		Get
			Return Me._MW_GasUsageTariff
		End Get
		Set
			If ((Me._MW_GasUsageTariff = value)  _
						= false) Then
				' According to the association attribute, this key is tied to the MW_GasTariffType
				' reference, not to a property named after the column.
				If Me._MW_GasTariffType.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_GasUsageTariff = value
				Me.SendPropertyChanged("MW_GasUsageTariff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PerUnitForTariff", DbType:="Int NOT NULL")>  _
	Public Property PerUnitForTariff() As Integer
		Get
			Return Me._PerUnitForTariff
		End Get
		Set
			If ((Me._PerUnitForTariff = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._PerUnitForTariff = value
				Me.SendPropertyChanged("PerUnitForTariff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PerValueForTariff", DbType:="Int NOT NULL")>  _
	Public Property PerValueForTariff() As Integer
		Get
			Return Me._PerValueForTariff
		End Get
		Set
			If ((Me._PerValueForTariff = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._PerValueForTariff = value
				Me.SendPropertyChanged("PerValueForTariff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal but treats Nothing and 0 as
			' different, so clearing a value of 0 still notifies.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasPipeType", DbType:="SmallInt")>  _
	Public Property BI_GasPipeType() As System.Nullable(Of Short)
		Get
			Return Me._BI_GasPipeType
		End Get
		Set
			' The key is optional, so a tariff row may exist with no pipe type.
			If (Me._BI_GasPipeType.Equals(value) = false) Then
				If Me._BI_GasPipeType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_GasPipeType = value
				Me.SendPropertyChanged("BI_GasPipeType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_BI_GasUsageTypeTariff", Storage:="_BI_GasPipeType1", ThisKey:="BI_GasPipeType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasPipeType1() As BI_GasPipeType
		Get
			Return Me._BI_GasPipeType1.Entity
		End Get
		Set
			Dim previousValue As BI_GasPipeType = Me._BI_GasPipeType1.Entity
			' The second test lets the first assignment run even when the value is unchanged, such
			' as Nothing onto an unloaded reference, which marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GasPipeType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before the old parent's collection drops this row, so
				' during that removal this side already reads Nothing.
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GasPipeType1.Entity = Nothing
					previousValue.BI_GasUsageTypeTariffs.Remove(Me)
				End If
				Me._BI_GasPipeType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_GasUsageTypeTariffs.Add(Me)
					' The key is written to the field directly because the BI_GasPipeType setter
					' would throw now that the reference is assigned; no separate change event is
					' raised for the key.
					Me._BI_GasPipeType = value.ID
				Else
					' Clearing the reference sets the nullable key to Nothing, which is stored as
					' NULL.
					Me._BI_GasPipeType = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("BI_GasPipeType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasUsageType_BI_GasUsageTypeTariff", Storage:="_BI_GasUsageType1", ThisKey:="BI_GasUsageType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GasUsageType1() As BI_GasUsageType
		Get
			Return Me._BI_GasUsageType1.Entity
		End Get
		Set
			Dim previousValue As BI_GasUsageType = Me._BI_GasUsageType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GasUsageType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GasUsageType1.Entity = Nothing
					' The same detach order is used as for the pipe type: clear the reference
					' first, then remove this row from the old parent's BI_GasUsageTypeTariffs.
					previousValue.BI_GasUsageTypeTariffs.Remove(Me)
				End If
				Me._BI_GasUsageType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_GasUsageTypeTariffs.Add(Me)
					Me._BI_GasUsageType = value.ID
				Else
					' The column is NOT NULL, so CType(Nothing, Short) yields 0. Setting
					' BI_GasUsageType1 to Nothing therefore leaves the key at 0, not NULL, and any
					' foreign key check happens only when the row is saved.
					Me._BI_GasUsageType = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("BI_GasUsageType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_BI_GasUsageTypeTariff", Storage:="_MW_GasTariffType", ThisKey:="MW_GasUsageTariff", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasTariffType() As MW_GasTariffType
		Get
			Return Me._MW_GasTariffType.Entity
		End Get
		Set
			Dim previousValue As MW_GasTariffType = Me._MW_GasTariffType.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_GasTariffType.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_GasTariffType.Entity = Nothing
					previousValue.BI_GasUsageTypeTariffs.Remove(Me)
				End If
				Me._MW_GasTariffType.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_GasUsageTypeTariffs.Add(Me)
					' The key MW_GasUsageTariff takes the ID of the assigned MW_GasTariffType.
					Me._MW_GasUsageTariff = value.ID
				Else
					' As with the usage type, clearing this reference sets the non-nullable key to
					' 0.
					Me._MW_GasUsageTariff = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("MW_GasTariffType")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate that Visual Basic creates for the event; it
		' is Nothing when there are no subscribers, and raising is skipped in that case.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' A new PropertyChangedEventArgs is built on each call so that it carries the name of
			' the property that changed.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
