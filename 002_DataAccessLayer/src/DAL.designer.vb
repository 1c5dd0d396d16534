Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


#Region "Classes"
''' <summary>
''' شیوه خرید
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_ShoppingType")>  _
Public Class BI_ShoppingType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _AddessPlace As String
	
	Private _PhonePlace As String
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _CityName As String
	
	Private _HLink As String
	
	Private _CreatedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _UserComment As String
	
	Private _MW_ShoppingType As System.Nullable(Of Short)
	
	Private _BeginContractDate As String
	
	Private _EndContractDate As String
	
	Private _BI_ShoppingGroupOffType As System.Nullable(Of Integer)
	
	Private _MemberCoreShoppings As EntitySet(Of MemberCoreShopping)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	Private _BI_ShoppingGroupOffType1 As EntityRef(Of BI_ShoppingGroupOffType)
	
	Private _MW_ShoppingType1 As EntityRef(Of MW_ShoppingType)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreShoppings = New EntitySet(Of MemberCoreShopping)(AddressOf Me.attach_MemberCoreShoppings, AddressOf Me.detach_MemberCoreShoppings)
		Me._MW_Validation1 = CType(Nothing, EntityRef(Of MW_Validation))
		Me._BI_ShoppingGroupOffType1 = CType(Nothing, EntityRef(Of BI_ShoppingGroupOffType))
		Me._MW_ShoppingType1 = CType(Nothing, EntityRef(Of MW_ShoppingType))
	End Sub
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddessPlace", DbType:="NVarChar(2500)")>  _
	Public Property AddessPlace() As String
		Get
			Return Me._AddessPlace
		End Get
		Set
			If (String.Equals(Me._AddessPlace, value) = false) Then
				Me.SendPropertyChanging
				Me._AddessPlace = value
				Me.SendPropertyChanged("AddessPlace")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PhonePlace", DbType:="NVarChar(2500)")>  _
	Public Property PhonePlace() As String
		Get
			Return Me._PhonePlace
		End Get
		Set
			If (String.Equals(Me._PhonePlace, value) = false) Then
				Me.SendPropertyChanging
				Me._PhonePlace = value
				Me.SendPropertyChanged("PhonePlace")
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
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CityName", DbType:="NVarChar(500)")>  _
	Public Property CityName() As String
		Get
			Return Me._CityName
		End Get
		Set
			If (String.Equals(Me._CityName, value) = false) Then
				Me.SendPropertyChanging
				Me._CityName = value
				Me.SendPropertyChanged("CityName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HLink", DbType:="NVarChar(500)")>  _
	Public Property HLink() As String
		Get
			Return Me._HLink
		End Get
		Set
			If (String.Equals(Me._HLink, value) = false) Then
				Me.SendPropertyChanging
				Me._HLink = value
				Me.SendPropertyChanged("HLink")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(3500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ShoppingType", DbType:="SmallInt")>  _
	Public Property MW_ShoppingType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ShoppingType
		End Get
		Set
			If (Me._MW_ShoppingType.Equals(value) = false) Then
				If Me._MW_ShoppingType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ShoppingType = value
				Me.SendPropertyChanged("MW_ShoppingType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeginContractDate", DbType:="NChar(10)")>  _
	Public Property BeginContractDate() As String
		Get
			Return Me._BeginContractDate
		End Get
		Set
			If (String.Equals(Me._BeginContractDate, value) = false) Then
				Me.SendPropertyChanging
				Me._BeginContractDate = value
				Me.SendPropertyChanged("BeginContractDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndContractDate", DbType:="NChar(10)")>  _
	Public Property EndContractDate() As String
		Get
			Return Me._EndContractDate
		End Get
		Set
			If (String.Equals(Me._EndContractDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EndContractDate = value
				Me.SendPropertyChanged("EndContractDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ShoppingGroupOffType", DbType:="Int")>  _
	Public Property BI_ShoppingGroupOffType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ShoppingGroupOffType
		End Get
		Set
			If (Me._BI_ShoppingGroupOffType.Equals(value) = false) Then
				If Me._BI_ShoppingGroupOffType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_ShoppingGroupOffType = value
				Me.SendPropertyChanged("BI_ShoppingGroupOffType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ShoppingType_MemberCoreShopping", Storage:="_MemberCoreShoppings", ThisKey:="ID", OtherKey:="BI_ShoppingType")>  _
	Public Property MemberCoreShoppings() As EntitySet(Of MemberCoreShopping)
		Get
			Return Me._MemberCoreShoppings
		End Get
		Set
			Me._MemberCoreShoppings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_BI_ShoppingType", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue Is Nothing)) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.BI_ShoppingTypes.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ShoppingTypes.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = Nothing
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ShoppingGroupOffType_BI_ShoppingType", Storage:="_BI_ShoppingGroupOffType1", ThisKey:="BI_ShoppingGroupOffType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ShoppingGroupOffType1() As BI_ShoppingGroupOffType
		Get
			Return Me._BI_ShoppingGroupOffType1.Entity
		End Get
		Set
			Dim previousValue As BI_ShoppingGroupOffType = Me._BI_ShoppingGroupOffType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ShoppingGroupOffType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue Is Nothing)) Then
					Me._BI_ShoppingGroupOffType1.Entity = Nothing
					previousValue.BI_ShoppingTypes.Remove(Me)
				End If
				Me._BI_ShoppingGroupOffType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ShoppingTypes.Add(Me)
					Me._BI_ShoppingGroupOffType = value.ID
				Else
					Me._BI_ShoppingGroupOffType = Nothing
				End If
				Me.SendPropertyChanged("BI_ShoppingGroupOffType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ShoppingType_BI_ShoppingType", Storage:="_MW_ShoppingType1", ThisKey:="MW_ShoppingType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ShoppingType1() As MW_ShoppingType
		Get
			Return Me._MW_ShoppingType1.Entity
		End Get
		Set
			Dim previousValue As MW_ShoppingType = Me._MW_ShoppingType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ShoppingType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue Is Nothing)) Then
					Me._MW_ShoppingType1.Entity = Nothing
					previousValue.BI_ShoppingTypes.Remove(Me)
				End If
				Me._MW_ShoppingType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ShoppingTypes.Add(Me)
					Me._MW_ShoppingType = value.ID
				Else
					Me._MW_ShoppingType = Nothing
				End If
				Me.SendPropertyChanged("MW_ShoppingType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreShoppings(ByVal entity As MemberCoreShopping)
		Me.SendPropertyChanging
		entity.BI_ShoppingType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreShoppings(ByVal entity As MemberCoreShopping)
		Me.SendPropertyChanging
		entity.BI_ShoppingType1 = Nothing
	End Sub
	
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_ShoppingGroupOffType")>  _
Public Class BI_ShoppingGroupOffType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _MW_ShoppingType As System.Nullable(Of Short)
	
	Private _BI_ShoppingTypes As EntitySet(Of BI_ShoppingType)
	
	Public Sub New()
		MyBase.New
		Me._BI_ShoppingTypes = New EntitySet(Of BI_ShoppingType)(AddressOf Me.attach_BI_ShoppingTypes, AddressOf Me.detach_BI_ShoppingTypes)
	End Sub
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ShoppingType", DbType:="SmallInt")>  _
	Public Property MW_ShoppingType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ShoppingType
		End Get
		Set
			If (Me._MW_ShoppingType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ShoppingType = value
				Me.SendPropertyChanged("MW_ShoppingType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ShoppingGroupOffType_BI_ShoppingType", Storage:="_BI_ShoppingTypes", ThisKey:="ID", OtherKey:="BI_ShoppingGroupOffType")>  _
	Public Property BI_ShoppingTypes() As EntitySet(Of BI_ShoppingType)
		Get
			Return Me._BI_ShoppingTypes
		End Get
		Set
			Me._BI_ShoppingTypes.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_BI_ShoppingTypes(ByVal entity As BI_ShoppingType)
		Me.SendPropertyChanging
		entity.BI_ShoppingGroupOffType1 = Me
	End Sub
	
	Private Sub detach_BI_ShoppingTypes(ByVal entity As BI_ShoppingType)
		Me.SendPropertyChanging
		entity.BI_ShoppingGroupOffType1 = Nothing
	End Sub
	
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ShoppingType")>  _
Public Class MW_ShoppingType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _BI_ShoppingTypes As EntitySet(Of BI_ShoppingType)
	
	Public Sub New()
		MyBase.New
		Me._BI_ShoppingTypes = New EntitySet(Of BI_ShoppingType)(AddressOf Me.attach_BI_ShoppingTypes, AddressOf Me.detach_BI_ShoppingTypes)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ShoppingType_BI_ShoppingType", Storage:="_BI_ShoppingTypes", ThisKey:="ID", OtherKey:="MW_ShoppingType")>  _
	Public Property BI_ShoppingTypes() As EntitySet(Of BI_ShoppingType)
		Get
			Return Me._BI_ShoppingTypes
		End Get
		Set
			Me._BI_ShoppingTypes.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_BI_ShoppingTypes(ByVal entity As BI_ShoppingType)
		Me.SendPropertyChanging
		entity.MW_ShoppingType1 = Me
	End Sub
	
	Private Sub detach_BI_ShoppingTypes(ByVal entity As BI_ShoppingType)
		Me.SendPropertyChanging
		entity.MW_ShoppingType1 = Nothing
	End Sub
	
End Class
#End Region
