' Maps one row of the dbo.MemberCoreShopping table to an object that LINQ to SQL can load, track
' and save, with one property per column plus three navigation properties. Every column setter
' compares the new value with the stored one and, only when they differ, raises PropertyChanging,
' stores the value and raises PropertyChanged, which lets the DataContext record changes. The two
' EntitySet collections are built with attach and detach callbacks so that adding or removing a
' child also sets or clears the child's reference back to this object. The BI_ShoppingType key
' column and the BI_ShoppingType1 reference are kept in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreShopping")>  _
Public Class MemberCoreShopping
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging
	''' notification, so these events never say which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	''' <summary>
	''' Raw foreign key value; BI_ShoppingType1 overwrites it directly whenever the referenced
	''' entity is set.
	''' </summary>
	Private _BI_ShoppingType As System.Nullable(Of Integer)
	
	Private _MW_DayName As System.Nullable(Of Short)
	
	Private _CourseNumber As System.Nullable(Of Short)
	
	Private _MoneyValue As System.Nullable(Of Integer)
	
	Private _MW_MemberRentStatuse As System.Nullable(Of Short)
	
	''' <summary>
	''' Dates and times are kept as plain text and never parsed here; NChar(10) columns are fixed
	''' length, so in SQL Server a shorter value is stored padded with trailing spaces.
	''' </summary>
	Private _ExpireDate As String
	
	Private _DateIn As String
	
	Private _TimeIn As String
	
	Private _MW_GenderForShopping As System.Nullable(Of Short)
	
	Private _CreatedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _ActiveDate As String
	
	Private _ActiveTime As String
	
	Private _MaxCapacity As System.Nullable(Of Short)
	
	Private _MaxReserveCount As System.Nullable(Of Short)
	
	''' <summary>
	''' Child rows whose MemberCoreShopping column holds this ID; filled lazily or by loading
	''' options, not by this class.
	''' </summary>
	Private _MemberCoreSoldShoppings As EntitySet(Of MemberCoreSoldShopping)
	
	Private _MemberCoreShoppingPricings As EntitySet(Of MemberCoreShoppingPricing)
	
	''' <summary>
	''' Holds the referenced BI_ShoppingType entity; HasLoadedOrAssignedValue turns true once it has
	''' been loaded or set.
	''' </summary>
	Private _BI_ShoppingType1 As EntityRef(Of BI_ShoppingType)
	
	Public Sub New()
		MyBase.New
		' The callbacks run when entities are added to or removed from the set, which keeps the
		' children's back-references in step with the collection.
		Me._MemberCoreSoldShoppings = New EntitySet(Of MemberCoreSoldShopping)(AddressOf Me.attach_MemberCoreSoldShoppings, AddressOf Me.detach_MemberCoreSoldShoppings)
		Me._MemberCoreShoppingPricings = New EntitySet(Of MemberCoreShoppingPricing)(AddressOf Me.attach_MemberCoreShoppingPricings, AddressOf Me.detach_MemberCoreShoppingPricings)
		Me._BI_ShoppingType1 = New EntityRef(Of BI_ShoppingType)
	End Sub
	
	''' <summary>
	''' Identity primary key generated by the database; AutoSync.OnInsert makes LINQ to SQL read the
	''' new value back into this property after an insert, so it stays 0 on a new object until
	''' SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(32,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ShoppingType", DbType:="Int")>  _
	Public Property BI_ShoppingType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ShoppingType
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so setting null over null raises
			' no events.
			If (Me._BI_ShoppingType.Equals(value) = false) Then
				' Once the related entity has been loaded or assigned, the key may only change
				' through BI_ShoppingType1; changing it here would leave the key and the reference
				' out of step.
				If Me._BI_ShoppingType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ShoppingType = value
				Me.SendPropertyChanged("BI_ShoppingType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_DayName", DbType:="SmallInt")>  _
	Public Property MW_DayName() As System.Nullable(Of Short)
		Get
			Return Me._MW_DayName
		End Get
		Set
			If (Me._MW_DayName.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_DayName = value
				Me.SendPropertyChanged("MW_DayName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CourseNumber", DbType:="SmallInt")>  _
	Public Property CourseNumber() As System.Nullable(Of Short)
		Get
			Return Me._CourseNumber
		End Get
		Set
			If (Me._CourseNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CourseNumber = value
				Me.SendPropertyChanged("CourseNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MoneyValue", DbType:="Int")>  _
	Public Property MoneyValue() As System.Nullable(Of Integer)
		Get
			Return Me._MoneyValue
		End Get
		Set
			If (Me._MoneyValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MoneyValue = value
				Me.SendPropertyChanged("MoneyValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberRentStatuse", DbType:="SmallInt")>  _
	Public Property MW_MemberRentStatuse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberRentStatuse
		End Get
		Set
			If (Me._MW_MemberRentStatuse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberRentStatuse = value
				Me.SendPropertyChanged("MW_MemberRentStatuse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDate", DbType:="NChar(10)")>  _
	Public Property ExpireDate() As String
		Get
			Return Me._ExpireDate
		End Get
		Set
			' String.Equals is an ordinal, case-sensitive comparison, and Nothing is not equal to
			' an empty string, so switching between them counts as a change.
			If (String.Equals(Me._ExpireDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ExpireDate = value
				Me.SendPropertyChanged("ExpireDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateIn", DbType:="NChar(10)")>  _
	Public Property DateIn() As String
		Get
			Return Me._DateIn
		End Get
		Set
			If (String.Equals(Me._DateIn, value) = false) Then
				Me.SendPropertyChanging
				Me._DateIn = value
				Me.SendPropertyChanged("DateIn")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(10) is not padded, unlike the NChar date columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TimeIn", DbType:="NVarChar(10)")>  _
	Public Property TimeIn() As String
		Get
			Return Me._TimeIn
		End Get
		Set
			If (String.Equals(Me._TimeIn, value) = false) Then
				Me.SendPropertyChanging
				Me._TimeIn = value
				Me.SendPropertyChanged("TimeIn")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GenderForShopping", DbType:="SmallInt")>  _
	Public Property MW_GenderForShopping() As System.Nullable(Of Short)
		Get
			Return Me._MW_GenderForShopping
		End Get
		Set
			If (Me._MW_GenderForShopping.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_GenderForShopping = value
				Me.SendPropertyChanged("MW_GenderForShopping")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActiveDate", DbType:="NChar(10)")>  _
	Public Property ActiveDate() As String
		Get
			Return Me._ActiveDate
		End Get
		Set
			If (String.Equals(Me._ActiveDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ActiveDate = value
				Me.SendPropertyChanged("ActiveDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActiveTime", DbType:="NVarChar(10)")>  _
	Public Property ActiveTime() As String
		Get
			Return Me._ActiveTime
		End Get
		Set
			If (String.Equals(Me._ActiveTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ActiveTime = value
				Me.SendPropertyChanged("ActiveTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxCapacity", DbType:="SmallInt")>  _
	Public Property MaxCapacity() As System.Nullable(Of Short)
		Get
			Return Me._MaxCapacity
		End Get
		Set
			If (Me._MaxCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxCapacity = value
				Me.SendPropertyChanged("MaxCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxReserveCount", DbType:="SmallInt")>  _
	Public Property MaxReserveCount() As System.Nullable(Of Short)
		Get
			Return Me._MaxReserveCount
		End Get
		Set
			If (Me._MaxReserveCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxReserveCount = value
				Me.SendPropertyChanged("MaxReserveCount")
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link: ThisKey ID is matched against the child's MemberCoreShopping column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreShopping_MemberCoreSoldShopping", Storage:="_MemberCoreSoldShoppings", ThisKey:="ID", OtherKey:="MemberCoreShopping")>  _
	Public Property MemberCoreSoldShoppings() As EntitySet(Of MemberCoreSoldShopping)
		Get
			Return Me._MemberCoreSoldShoppings
		End Get
		Set
			' Assign replaces the set's contents with the given items instead of swapping the
			' collection object, so the attach and detach callbacks still run for each item.
			Me._MemberCoreSoldShoppings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreShopping_MemberCoreShoppingPricing", Storage:="_MemberCoreShoppingPricings", ThisKey:="ID", OtherKey:="MemberCoreShopping")>  _
	Public Property MemberCoreShoppingPricings() As EntitySet(Of MemberCoreShoppingPricing)
		Get
			Return Me._MemberCoreShoppingPricings
		End Get
		Set
			Me._MemberCoreShoppingPricings.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Many-to-one link owning the foreign key; ThisKey BI_ShoppingType is matched against the
	''' other entity's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ShoppingType_MemberCoreShopping", Storage:="_BI_ShoppingType1", ThisKey:="BI_ShoppingType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ShoppingType1() As BI_ShoppingType
		Get
			Return Me._BI_ShoppingType1.Entity
		End Get
		Set
			Dim previousValue As BI_ShoppingType = Me._BI_ShoppingType1.Entity
			' Runs when the entity differs, or when nothing was loaded yet, so a first assignment
			' of Nothing still marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ShoppingType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before removing this object from the old parent's
					' collection, so if that removal calls back into this setter it finds Nothing
					' already stored and does nothing more.
					Me._BI_ShoppingType1.Entity = Nothing
					previousValue.MemberCoreShoppings.Remove(Me)
				End If
				Me._BI_ShoppingType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreShoppings.Add(Me)
					' Writes the field directly rather than through the BI_ShoppingType property,
					' whose guard would throw now that the reference has a value; for example,
					' assigning a type whose ID is 5 stores 5 here.
					Me._BI_ShoppingType = value.ID
				Else
					' Clearing the reference also clears the key column, so the row is saved with
					' a null BI_ShoppingType.
					Me._BI_ShoppingType = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("BI_ShoppingType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Events are raised only when a handler is attached; the DataContext subscribes to track
		' changes.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' Unlike the changing event, each changed notification gets new arguments that carry
			' the property name.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called when an entity is added to MemberCoreSoldShoppings; raising PropertyChanging first
	''' lets change tracking see this parent as modified before the child's back-reference is set to
	''' this object.
	''' </summary>
	Private Sub attach_MemberCoreSoldShoppings(ByVal entity As MemberCoreSoldShopping)
		Me.SendPropertyChanging
		entity.MemberCoreShopping1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSoldShoppings(ByVal entity As MemberCoreSoldShopping)
		Me.SendPropertyChanging
		' Called on removal from the set; the child's reference to this parent is set to Nothing.
		entity.MemberCoreShopping1 = Nothing
	End Sub
	
	''' <summary>
	''' Does the same for pricing rows as the sold-shopping callbacks do for sold rows, pointing the
	''' child's MemberCoreShopping1 at this object.
	''' </summary>
	Private Sub attach_MemberCoreShoppingPricings(ByVal entity As MemberCoreShoppingPricing)
		Me.SendPropertyChanging
		entity.MemberCoreShopping1 = Me
	End Sub
	
	Private Sub detach_MemberCoreShoppingPricings(ByVal entity As MemberCoreShoppingPricing)
		' Change tracking is told of the change before the pricing row's back-reference is
		' cleared.
		Me.SendPropertyChanging
		entity.MemberCoreShopping1 = Nothing
	End Sub
End Class
