' Maps each row of table dbo.Accbankdaramad to an object whose properties wrap private fields,
' with column and association attributes tying them to the database. Every setter writes its field
' only when the new value differs, raising PropertyChanging before the write and PropertyChanged
' after it. Two nullable key columns are each paired with an EntityRef to the related row. The
' association setters keep the key field, the EntityRef and the related row's Accbankdaramads
' collection in step. Once a related row is loaded or assigned, its raw key column can no longer
' be set directly.
Imports System.Data.Linq.Mapping
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Accbankdaramad")> _
Public Class Accbankdaramad
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging event,
	''' so listeners are not told which property is changing and no new object is made per set.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _MW_ACCKindShenase As System.Nullable(Of Short)
	
	Private _BankName As String
	
	Private _EngNameBank As String
	
	Private _shhesab As String
	
	Private _NameHesab As String
	
	Private _DateSoratHesab As String
	
	Private _ippos As String
	
	Private _OfficeBase As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Holds the related OfficeBase row, while _OfficeBase holds its key; the OfficeBase1 setter
	''' keeps the two consistent.
	''' </summary>
	Private _OfficeBase1 As System.Data.Linq.EntityRef(Of OfficeBase)
	
	Private _MW_ACCKindShenase1 As System.Data.Linq.EntityRef(Of MW_ACCKindShenase)
	
	Public Sub New()
		MyBase.New
		' Both references start as default EntityRefs, so HasLoadedOrAssignedValue is False until
		' a row is loaded or assigned.
		Me._OfficeBase1 = CType(Nothing,System.Data.Linq.EntityRef(Of OfficeBase))
		Me._MW_ACCKindShenase1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_ACCKindShenase))
	End Sub
	
	''' <summary>
	''' The database generates the identity value, and AutoSync.OnInsert copies it back into _ID
	''' after an insert.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current value again does nothing and raises no events.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ACCKindShenase", DbType:="SmallInt")>  _
	Public Property MW_ACCKindShenase() As System.Nullable(Of Short)
		Get
			Return Me._MW_ACCKindShenase
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
			' raises no events.
			If ((Me._MW_ACCKindShenase.Equals(value) = false)  _
						= true) Then
				' Once the related row is loaded or assigned, the key may only change through
				' MW_ACCKindShenase1; setting it here throws instead.
				If (Me._MW_ACCKindShenase1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ACCKindShenase = value
				Me.SendPropertyChanged("MW_ACCKindShenase")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BankName", DbType:="NVarChar(250)")>  _
	Public Property BankName() As String
		Get
			Return Me._BankName
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
			' count as different, so switching between them fires events.
			If ((System.String.Equals(Me._BankName, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._BankName = value
				Me.SendPropertyChanged("BankName")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngNameBank", DbType:="NVarChar(250)")>  _
	Public Property EngNameBank() As String
		Get
			Return Me._EngNameBank
		End Get
		Set
			If ((System.String.Equals(Me._EngNameBank, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._EngNameBank = value
				Me.SendPropertyChanged("EngNameBank")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_shhesab", DbType:="NVarChar(250)")>  _
	Public Property shhesab() As String
		Get
			Return Me._shhesab
		End Get
		Set
			If ((System.String.Equals(Me._shhesab, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._shhesab = value
				Me.SendPropertyChanged("shhesab")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NameHesab", DbType:="NVarChar(250)")>  _
	Public Property NameHesab() As String
		Get
			Return Me._NameHesab
		End Get
		Set
			If ((System.String.Equals(Me._NameHesab, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._NameHesab = value
				Me.SendPropertyChanged("NameHesab")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateSoratHesab", DbType:="NVarChar(250)")>  _
	Public Property DateSoratHesab() As String
		Get
			Return Me._DateSoratHesab
		End Get
		Set
			If ((System.String.Equals(Me._DateSoratHesab, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._DateSoratHesab = value
				Me.SendPropertyChanged("DateSoratHesab")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ippos", DbType:="NVarChar(250)")>  _
	Public Property ippos() As String
		Get
			Return Me._ippos
		End Get
		Set
			If ((System.String.Equals(Me._ippos, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._ippos = value
				Me.SendPropertyChanged("ippos")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OfficeBase", DbType:="Decimal(30,0)")>  _
	Public Property OfficeBase() As System.Nullable(Of Decimal)
		Get
			Return Me._OfficeBase
		End Get
		Set
			If ((Me._OfficeBase.Equals(value) = false)  _
						= true) Then
				' Same rule as the other key: with OfficeBase1 loaded or assigned, change the
				' parent through OfficeBase1, or this throws.
				If (Me._OfficeBase1.HasLoadedOrAssignedValue = true) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._OfficeBase = value
				Me.SendPropertyChanged("OfficeBase")
			End If
		End Set
	End Property
	
	<AssociationAttribute(Name:="OfficeBase_Accbankdaramad", Storage:="_OfficeBase1", ThisKey:="OfficeBase", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OfficeBase1() As OfficeBase
		Get
			Return Me._OfficeBase1.Entity
		End Get
		Set
			Dim previousValue As OfficeBase = Me._OfficeBase1.Entity
			' The body also runs when the reference was never loaded, so assigning Nothing to an
			' unloaded reference still clears the key and raises events.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._OfficeBase1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before Remove is called on the old parent's
					' collection, so anything reading OfficeBase1 during that call already sees
					' Nothing.
					Me._OfficeBase1.Entity = Nothing
					previousValue.Accbankdaramads.Remove(Me)
				End If
				Me._OfficeBase1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Accbankdaramads.Add(Me)
					' The key is written to the field directly, so the guarded OfficeBase setter
					' and its exception are bypassed; assigning a parent whose ID is 5 makes
					' OfficeBase return 5.
					Me._OfficeBase = value.ID
				Else
					' Removing the parent leaves the key empty (HasValue False) rather than zero.
					Me._OfficeBase = New Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("OfficeBase1")
			End If
		End Set
	End Property
	
	<AssociationAttribute(Name:="MW_ACCKindShenase_Accbankdaramad", Storage:="_MW_ACCKindShenase1", ThisKey:="MW_ACCKindShenase", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ACCKindShenase1() As MW_ACCKindShenase
		Get
			Return Me._MW_ACCKindShenase1.Entity
		End Get
		Set
			Dim previousValue As MW_ACCKindShenase = Me._MW_ACCKindShenase1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_ACCKindShenase1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ACCKindShenase1.Entity = Nothing
					previousValue.Accbankdaramads.Remove(Me)
				End If
				Me._MW_ACCKindShenase1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Accbankdaramads.Add(Me)
					' Like OfficeBase1: the parent's ID goes straight into the field, skipping the
					' guarded setter, and Nothing empties the key.
					Me._MW_ACCKindShenase = value.ID
				Else
					Me._MW_ACCKindShenase = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_ACCKindShenase1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The event is raised only when at least one handler is attached.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A new args object carrying the property name is made for each changed notification,
			' unlike the shared changing args.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
