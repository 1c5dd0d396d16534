Option Strict Off
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreProperty")>  _
Public Class MemberCoreProperty
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Decimal
	
    Private _MemberCore As System.Nullable(Of Decimal)
	
    Private _MainPlak As String
	
    Private _SubPlak As String
	
    Private _GhatePlak As String
	
    Private _BakhshPlak As String
	
    Private _Modifier As System.Nullable(Of Integer)
	
    Private _ModifiedDate As String
	
    Private _Creator As System.Nullable(Of Integer)
	
    Private _CreatedDate As String
	
    Private _NationalCode As String
	
    Private _MemberCoreCompany As System.Nullable(Of Decimal)
	
    Private _OzvHogugiLab As System.Nullable(Of Decimal)
	
    Private _MW_MemberCorePropertyType As System.Nullable(Of Short)
	
    Private _MoneyValue As System.Nullable(Of Long)
	
    Private _Bank As String
	
    Private _UserComment As String
	
    Private _MemberCoreCompany1 As System.Data.Linq.EntityRef(Of MemberCoreCompany)
	
    Private _MW_MemberCorePropertyType1 As System.Data.Linq.EntityRef(Of MW_MemberCorePropertyType)
	
    Private _OzvHogugiLab1 As System.Data.Linq.EntityRef(Of OzvHogugiLab)
	
    Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
	
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Public Sub New()
        MyBase.New
        Me._MemberCoreCompany1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCoreCompany))
        Me._MW_MemberCorePropertyType1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_MemberCorePropertyType))
        Me._OzvHogugiLab1 = CType(Nothing,System.Data.Linq.EntityRef(Of OzvHogugiLab))
        Me._MemberCore1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCore))
    End Sub
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
            Return Me._MemberCore
		End Get
		Set
            If (Me._MemberCore.Equals(value) = false) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainPlak", DbType:="NVarChar(250)")>  _
    Public Property MainPlak() As String
		Get
            Return Me._MainPlak
		End Get
		Set
            If (String.Equals(Me._MainPlak, value) = false) Then
                Me.SendPropertyChanging
                Me._MainPlak = value
                Me.SendPropertyChanged("MainPlak")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubPlak", DbType:="NVarChar(250)")>  _
    Public Property SubPlak() As String
		Get
            Return Me._SubPlak
		End Get
		Set
            If (String.Equals(Me._SubPlak, value) = false) Then
                Me.SendPropertyChanging
                Me._SubPlak = value
                Me.SendPropertyChanged("SubPlak")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GhatePlak", DbType:="NVarChar(250)")>  _
    Public Property GhatePlak() As String
		Get
            Return Me._GhatePlak
		End Get
		Set
            If (String.Equals(Me._GhatePlak, value) = false) Then
                Me.SendPropertyChanging
                Me._GhatePlak = value
                Me.SendPropertyChanged("GhatePlak")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BakhshPlak", DbType:="NVarChar(250)")>  _
    Public Property BakhshPlak() As String
		Get
            Return Me._BakhshPlak
		End Get
		Set
            If (String.Equals(Me._BakhshPlak, value) = false) Then
                Me.SendPropertyChanging
                Me._BakhshPlak = value
                Me.SendPropertyChanged("BakhshPlak")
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NVarChar(250)")>  _
    Public Property NationalCode() As String
		Get
            Return Me._NationalCode
		End Get
		Set
            If (String.Equals(Me._NationalCode, value) = false) Then
                Me.SendPropertyChanging
                Me._NationalCode = value
                Me.SendPropertyChanged("NationalCode")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreCompany", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreCompany() As System.Nullable(Of Decimal)
		Get
            Return Me._MemberCoreCompany
		End Get
		Set
            If (Me._MemberCoreCompany.Equals(value) = false) Then
                If Me._MemberCoreCompany1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreCompany = value
                Me.SendPropertyChanged("MemberCoreCompany")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OzvHogugiLab", DbType:="Decimal(36,0)")>  _
    Public Property OzvHogugiLab() As System.Nullable(Of Decimal)
		Get
            Return Me._OzvHogugiLab
		End Get
		Set
            If (Me._OzvHogugiLab.Equals(value) = false) Then
                If Me._OzvHogugiLab1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._OzvHogugiLab = value
                Me.SendPropertyChanged("OzvHogugiLab")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCorePropertyType", DbType:="SmallInt")>  _
    Public Property MW_MemberCorePropertyType() As System.Nullable(Of Short)
		Get
            Return Me._MW_MemberCorePropertyType
		End Get
		Set
            If (Me._MW_MemberCorePropertyType.Equals(value) = false) Then
                If Me._MW_MemberCorePropertyType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCorePropertyType = value
                Me.SendPropertyChanged("MW_MemberCorePropertyType")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MoneyValue", DbType:="BigInt")>  _
    Public Property MoneyValue() As System.Nullable(Of Long)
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Bank", DbType:="NVarChar(250)")>  _
    Public Property Bank() As String
		Get
            Return Me._Bank
		End Get
		Set
            If (String.Equals(Me._Bank, value) = false) Then
                Me.SendPropertyChanging
                Me._Bank = value
                Me.SendPropertyChanged("Bank")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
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
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreCompany_MemberCoreProperty", Storage:="_MemberCoreCompany1", ThisKey:="MemberCoreCompany", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreCompany1() As MemberCoreCompany
		Get
            Return Me._MemberCoreCompany1.Entity
		End Get
		Set
            Dim previousValue As MemberCoreCompany = Me._MemberCoreCompany1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreCompany1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreCompany1.Entity = Nothing
                    previousValue.MemberCoreProperties.Remove(Me)
                End If
                Me._MemberCoreCompany1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreProperties.Add(Me)
                    Me._MemberCoreCompany = value.ID
                Else
                    Me._MemberCoreCompany = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreCompany1")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCorePropertyType_MemberCoreProperty", Storage:="_MW_MemberCorePropertyType1", ThisKey:="MW_MemberCorePropertyType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCorePropertyType1() As MW_MemberCorePropertyType
		Get
            Return Me._MW_MemberCorePropertyType1.Entity
		End Get
		Set
            Dim previousValue As MW_MemberCorePropertyType = Me._MW_MemberCorePropertyType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCorePropertyType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCorePropertyType1.Entity = Nothing
                    previousValue.MemberCoreProperties.Remove(Me)
                End If
                Me._MW_MemberCorePropertyType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreProperties.Add(Me)
                    Me._MW_MemberCorePropertyType = value.ID
                Else
                    Me._MW_MemberCorePropertyType = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCorePropertyType1")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OzvHogugiLab_MemberCoreProperty", Storage:="_OzvHogugiLab1", ThisKey:="OzvHogugiLab", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OzvHogugiLab1() As OzvHogugiLab
		Get
            Return Me._OzvHogugiLab1.Entity
		End Get
		Set
            Dim previousValue As OzvHogugiLab = Me._OzvHogugiLab1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OzvHogugiLab1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._OzvHogugiLab1.Entity = Nothing
                    previousValue.MemberCoreProperties.Remove(Me)
                End If
                Me._OzvHogugiLab1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreProperties.Add(Me)
                    Me._OzvHogugiLab = value.ID
                Else
                    Me._OzvHogugiLab = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("OzvHogugiLab1")
            End If
		End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreProperty", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
		Get
            Return Me._MemberCore1.Entity
		End Get
		Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreProperties.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreProperties.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
		End Set
    End Property
	
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCorePropertyType")>  _
Public Class MW_MemberCorePropertyType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Short
	
    Private _Description As String
	
    Private _MemberCoreProperties As System.Data.Linq.EntitySet(Of MemberCoreProperty)
	
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Public Sub New()
        MyBase.New
        Me._MemberCoreProperties = New System.Data.Linq.EntitySet(Of MemberCoreProperty)(AddressOf Me.attach_MemberCoreProperties, AddressOf Me.detach_MemberCoreProperties)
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
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCorePropertyType_MemberCoreProperty", Storage:="_MemberCoreProperties", ThisKey:="ID", OtherKey:="MW_MemberCorePropertyType")>  _
    Public Property MemberCoreProperties() As System.Data.Linq.EntitySet(Of MemberCoreProperty)
		Get
            Return Me._MemberCoreProperties
		End Get
		Set
            Me._MemberCoreProperties.Assign(value)
		End Set
    End Property
	
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
    Private Sub attach_MemberCoreProperties(ByVal entity As MemberCoreProperty)
        Me.SendPropertyChanging
        entity.MW_MemberCorePropertyType1 = Me
    End Sub
	
    Private Sub detach_MemberCoreProperties(ByVal entity As MemberCoreProperty)
        Me.SendPropertyChanging
        entity.MW_MemberCorePropertyType1 = Nothing
    End Sub
End Class
