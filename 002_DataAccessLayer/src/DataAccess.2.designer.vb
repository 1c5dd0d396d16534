Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Linq.Expressions
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.UserApplicationGasUnit")>  _
Public Class UserApplicationGasUnit
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _UserApplicationGasModule As System.Nullable(Of Decimal)
	
	Private _ModuleCapacity As System.Nullable(Of Double)
	
	Private _CountFloor As System.Nullable(Of Integer)
	
	Private _UnitCount As String
	
	Private _ModuleMetraj As System.Nullable(Of Double)
	
	Private _UnitNo As System.Nullable(Of Short)
	
	Private _IdenUser As System.Nullable(Of Decimal)
	
	Private _BI_GasModuleType As System.Nullable(Of Short)
	
	Private _MW_GasUnitModuleRequestType As System.Nullable(Of Short)
	
	Private _UserApplicationGasModule1 As EntityRef(Of UserApplicationGasModule)
	
	Public Sub New()
		MyBase.New
		Me._UserApplicationGasModule1 = CType(Nothing,EntityRef(Of UserApplicationGasModule))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserApplicationGasModule", DbType:="Decimal(36,0)")>  _
	Public Property UserApplicationGasModule() As System.Nullable(Of Decimal)
		Get
			Return Me._UserApplicationGasModule
		End Get
		Set
			If (Me._UserApplicationGasModule.Equals(value) = false) Then
				If Me._UserApplicationGasModule1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._UserApplicationGasModule = value
				Me.SendPropertyChanged("UserApplicationGasModule")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModuleCapacity", DbType:="Float")>  _
	Public Property ModuleCapacity() As System.Nullable(Of Double)
		Get
			Return Me._ModuleCapacity
		End Get
		Set
			If (Me._ModuleCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ModuleCapacity = value
				Me.SendPropertyChanged("ModuleCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountFloor", DbType:="Int")>  _
	Public Property CountFloor() As System.Nullable(Of Integer)
		Get
			Return Me._CountFloor
		End Get
		Set
			If (Me._CountFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CountFloor = value
				Me.SendPropertyChanged("CountFloor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitCount", DbType:="NVarChar(250)")>  _
	Public Property UnitCount() As String
		Get
			Return Me._UnitCount
		End Get
		Set
			If (String.Equals(Me._UnitCount, value) = false) Then
				Me.SendPropertyChanging
				Me._UnitCount = value
				Me.SendPropertyChanged("UnitCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModuleMetraj", DbType:="Float")>  _
	Public Property ModuleMetraj() As System.Nullable(Of Double)
		Get
			Return Me._ModuleMetraj
		End Get
		Set
			If (Me._ModuleMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ModuleMetraj = value
				Me.SendPropertyChanged("ModuleMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitNo", DbType:="SmallInt")>  _
	Public Property UnitNo() As System.Nullable(Of Short)
		Get
			Return Me._UnitNo
		End Get
		Set
			If (Me._UnitNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._UnitNo = value
				Me.SendPropertyChanged("UnitNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdenUser", DbType:="Decimal(36,0)")>  _
	Public Property IdenUser() As System.Nullable(Of Decimal)
		Get
			Return Me._IdenUser
		End Get
		Set
			If (Me._IdenUser.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IdenUser = value
				Me.SendPropertyChanged("IdenUser")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasModuleType", DbType:="SmallInt")>  _
	Public Property BI_GasModuleType() As System.Nullable(Of Short)
		Get
			Return Me._BI_GasModuleType
		End Get
		Set
			If (Me._BI_GasModuleType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_GasModuleType = value
				Me.SendPropertyChanged("BI_GasModuleType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasUnitModuleRequestType", DbType:="SmallInt")>  _
	Public Property MW_GasUnitModuleRequestType() As System.Nullable(Of Short)
		Get
			Return Me._MW_GasUnitModuleRequestType
		End Get
		Set
			If (Me._MW_GasUnitModuleRequestType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_GasUnitModuleRequestType = value
				Me.SendPropertyChanged("MW_GasUnitModuleRequestType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="UserApplicationGasModule_UserApplicationGasUnit", Storage:="_UserApplicationGasModule1", ThisKey:="UserApplicationGasModule", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property UserApplicationGasModule1() As UserApplicationGasModule
		Get
			Return Me._UserApplicationGasModule1.Entity
		End Get
		Set
			Dim previousValue As UserApplicationGasModule = Me._UserApplicationGasModule1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._UserApplicationGasModule1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._UserApplicationGasModule1.Entity = Nothing
					previousValue.UserApplicationGasUnits.Remove(Me)
				End If
				Me._UserApplicationGasModule1.Entity = value
				If (Not (value) Is Nothing) Then
					value.UserApplicationGasUnits.Add(Me)
					Me._UserApplicationGasModule = value.ID
				Else
					Me._UserApplicationGasModule = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("UserApplicationGasModule1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasLetter")>  _
Public Class GasLetter
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _LetterDate As String
	
	Private _Description As String
	
	Private _LetterComment As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Integer
	
	Private _CreatedDate As String
	
	Private _OwnerGasRequests As EntitySet(Of OwnerGasRequest)
	
	Public Sub New()
		MyBase.New
		Me._OwnerGasRequests = New EntitySet(Of OwnerGasRequest)(AddressOf Me.attach_OwnerGasRequests, AddressOf Me.detach_OwnerGasRequests)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property LetterDate() As String
		Get
			Return Me._LetterDate
		End Get
		Set
			If (String.Equals(Me._LetterDate, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterDate = value
				Me.SendPropertyChanged("LetterDate")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterComment", DbType:="NVarChar(MAX)")>  _
	Public Property LetterComment() As String
		Get
			Return Me._LetterComment
		End Get
		Set
			If (String.Equals(Me._LetterComment, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterComment = value
				Me.SendPropertyChanged("LetterComment")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
	Public Property Creator() As Integer
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasLetter_OwnerGasRequest", Storage:="_OwnerGasRequests", ThisKey:="ID", OtherKey:="GasLetter")>  _
	Public Property OwnerGasRequests() As EntitySet(Of OwnerGasRequest)
		Get
			Return Me._OwnerGasRequests
		End Get
		Set
			Me._OwnerGasRequests.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
		Me.SendPropertyChanging
		entity.GasLetter1 = Me
	End Sub
	
	Private Sub detach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
		Me.SendPropertyChanging
		entity.GasLetter1 = Nothing
	End Sub
End Class
