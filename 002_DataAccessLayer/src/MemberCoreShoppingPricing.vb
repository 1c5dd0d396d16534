' Maps one row of dbo.MemberCoreShoppingPricing to an object that LINQ to SQL can track. The row
' holds an item index, a price, a sell time kept both as text and as a date, and four nullable
' foreign keys. Each key has two views: a scalar property holding the raw ID, and an association
' property holding the related entity through an EntityRef. Setting the entity writes the key, but
' setting the key is refused once the entity has been loaded or assigned. Setters raise
' PropertyChanging before a write and PropertyChanged after it, so a change tracker can capture
' the old state first.
Option Strict On
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

<Table(Name:="dbo.MemberCoreShoppingPricing")>  _
Public Class MemberCoreShoppingPricing
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' PropertyChanging carries no property name here, so one shared empty-name instance is reused
	''' for every notification instead of allocating per call.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCoreShopping As System.Nullable(Of Decimal)
	
	Private _ItemIndex As System.Nullable(Of Short)
	
	Private _MW_MemberCorePricingAccuped As System.Nullable(Of Short)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _SellDateTime As String
	
	Private _ItemPrice As System.Nullable(Of Integer)
	
	Private _MemberCoreSoldShopping As System.Nullable(Of Decimal)
	
	Private _EngSellDateTime As System.Nullable(Of Date)
	
	''' <summary>
	''' The EntityRef fields hold the related parent rows; each pairs with the scalar key field of
	''' the same name without the trailing 1.
	''' </summary>
	Private _MemberCoreShopping1 As EntityRef(Of MemberCoreShopping)
	
	Private _MemberCoreSoldShopping1 As EntityRef(Of MemberCoreSoldShopping)
	
	Private _MW_MemberCorePricingAccuped1 As EntityRef(Of MW_MemberCorePricingAccuped)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Resetting each EntityRef to its default leaves HasLoadedOrAssignedValue false, so the scalar
	''' key setters stay usable until an entity is loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MemberCoreShopping1 = CType(Nothing,EntityRef(Of MemberCoreShopping))
		Me._MemberCoreSoldShopping1 = CType(Nothing,EntityRef(Of MemberCoreSoldShopping))
		Me._MW_MemberCorePricingAccuped1 = CType(Nothing,EntityRef(Of MW_MemberCorePricingAccuped))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
	End Sub
	
	''' <summary>
	''' The database generates the key on insert, and AutoSync.OnInsert copies it back into _ID
	''' after SubmitChanges, so a new object reads 0 until then.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(32,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_MemberCoreShopping", DbType:="Decimal(32,0)")>  _
	Public Property MemberCoreShopping() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreShopping
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so writing Nothing over Nothing
			' raises no events.
			If (Me._MemberCoreShopping.Equals(value) = false) Then
				' Once the related entity is loaded or assigned, the raw key may no longer be
				' edited; change MemberCoreShopping1 instead. The check runs before
				' SendPropertyChanging, so a refused write fires no events.
				If (Me._MemberCoreShopping1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreShopping = value
				Me.SendPropertyChanged("MemberCoreShopping")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ItemIndex", DbType:="SmallInt")>  _
	Public Property ItemIndex() As System.Nullable(Of Short)
		Get
			Return Me._ItemIndex
		End Get
		Set
			If (Me._ItemIndex.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ItemIndex = value
				Me.SendPropertyChanged("ItemIndex")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberCorePricingAccuped", DbType:="SmallInt")>  _
	Public Property MW_MemberCorePricingAccuped() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCorePricingAccuped
		End Get
		Set
			If (Me._MW_MemberCorePricingAccuped.Equals(value) = false) Then
				If (Me._MW_MemberCorePricingAccuped1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCorePricingAccuped = value
				Me.SendPropertyChanged("MW_MemberCorePricingAccuped")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This key column is declared Decimal(36,0), unlike the Decimal(32,0) keys beside it.
	''' </summary>
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				If (Me._MemberCore1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The sell time is stored as free text of up to 250 characters, and String.Equals compares it
	''' ordinally and case-sensitively, so a value differing only in case counts as a change.
	''' </summary>
	<Column(Storage:="_SellDateTime", DbType:="NVarChar(250)")>  _
	Public Property SellDateTime() As String
		Get
			Return Me._SellDateTime
		End Get
		Set
			If (String.Equals(Me._SellDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SellDateTime = value
				Me.SendPropertyChanged("SellDateTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ItemPrice", DbType:="Int")>  _
	Public Property ItemPrice() As System.Nullable(Of Integer)
		Get
			Return Me._ItemPrice
		End Get
		Set
			If (Me._ItemPrice.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ItemPrice = value
				Me.SendPropertyChanged("ItemPrice")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCoreSoldShopping", DbType:="Decimal(32,0)")>  _
	Public Property MemberCoreSoldShopping() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSoldShopping
		End Get
		Set
			If (Me._MemberCoreSoldShopping.Equals(value) = false) Then
				If (Me._MemberCoreSoldShopping1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSoldShopping = value
				Me.SendPropertyChanged("MemberCoreSoldShopping")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The same moment as a real DateTime column, separate from the text in SellDateTime; neither
	''' property updates the other.
	''' </summary>
	<Column(Storage:="_EngSellDateTime", DbType:="DateTime")>  _
	Public Property EngSellDateTime() As System.Nullable(Of Date)
		Get
			Return Me._EngSellDateTime
		End Get
		Set
			If (Me._EngSellDateTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EngSellDateTime = value
				Me.SendPropertyChanged("EngSellDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setting this property rewires both sides: the entity leaves the old parent's
	''' MemberCoreShoppingPricings collection, joins the new parent's, and gets the parent ID copied
	''' into the key.
	''' </summary>
	<Association(Name:="MemberCoreShopping_MemberCoreShoppingPricing", Storage:="_MemberCoreShopping1", ThisKey:="MemberCoreShopping", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreShopping1() As MemberCoreShopping
		Get
			Return Me._MemberCoreShopping1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreShopping = Me._MemberCoreShopping1.Entity
			' The second test lets the first assignment through even when the value equals the
			' current (empty) entity, so assigning Nothing to an unloaded reference still marks it
			' as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreShopping1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the old parent's collection drops this
					' object, so the object no longer points at that parent while it is removed.
					Me._MemberCoreShopping1.Entity = Nothing
					previousValue.MemberCoreShoppingPricings.Remove(Me)
				End If
				Me._MemberCoreShopping1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreShoppingPricings.Add(Me)
					' The backing field is written directly because the MemberCoreShopping setter
					' would throw now that the reference is assigned. For example, a parent with
					' ID 42 sets the key to 42, and no separate event is raised for the key
					' property.
					Me._MemberCoreShopping = value.ID
				Else
					' Assigning Nothing detaches the row and also clears the stored key.
					Me._MemberCoreShopping = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("MemberCoreShopping1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same rewiring as MemberCoreShopping1, but against MemberCoreSoldShopping; that parent also
	''' exposes its children as MemberCoreShoppingPricings.
	''' </summary>
	<Association(Name:="MemberCoreSoldShopping_MemberCoreShoppingPricing", Storage:="_MemberCoreSoldShopping1", ThisKey:="MemberCoreSoldShopping", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSoldShopping1() As MemberCoreSoldShopping
		Get
			Return Me._MemberCoreSoldShopping1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSoldShopping = Me._MemberCoreSoldShopping1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSoldShopping1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreSoldShopping1.Entity = Nothing
					previousValue.MemberCoreShoppingPricings.Remove(Me)
				End If
				Me._MemberCoreSoldShopping1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreShoppingPricings.Add(Me)
					Me._MemberCoreSoldShopping = value.ID
				Else
					Me._MemberCoreSoldShopping = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("MemberCoreSoldShopping1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This parent's ID is a Short, matching the SmallInt key column, so the cleared value is a
	''' Short? rather than a Decimal?.
	''' </summary>
	<Association(Name:="MW_MemberCorePricingAccuped_MemberCoreShoppingPricing", Storage:="_MW_MemberCorePricingAccuped1", ThisKey:="MW_MemberCorePricingAccuped", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCorePricingAccuped1() As MW_MemberCorePricingAccuped
		Get
			Return Me._MW_MemberCorePricingAccuped1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCorePricingAccuped = Me._MW_MemberCorePricingAccuped1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCorePricingAccuped1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCorePricingAccuped1.Entity = Nothing
					previousValue.MemberCoreShoppingPricings.Remove(Me)
				End If
				Me._MW_MemberCorePricingAccuped1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreShoppingPricings.Add(Me)
					Me._MW_MemberCorePricingAccuped = value.ID
				Else
					Me._MW_MemberCorePricingAccuped = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberCorePricingAccuped1")
			End If
		End Set
	End Property
	
	<Association(Name:="MemberCore_MemberCoreShoppingPricing", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreShoppingPricings.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreShoppingPricings.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a subclass can hook notifications. The null test reads the hidden event
	''' backing field and skips raising when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, this one names the property, giving the scalar name for column
	''' setters and the association name such as MemberCore1 for entity setters.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
