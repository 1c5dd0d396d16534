Option Strict On
Option Explicit On


Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

<Table(Name:="dbo.MemberCoreRent")>  _
Public Class MemberCoreRent
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _HotelName As String
    
    Private _UserComment As String
    
    Private _RoomNumber As System.Nullable(Of Integer)
    
    Private _RoomType As String
    
    Private _MoneyValue As System.Nullable(Of Integer)
    
    Private _TotalMoneyValue As System.Nullable(Of Integer)
    
    Private _DateIn As String
    
    Private _DateOut As String
    
    Private _ActiveDate As String
    
    Private _ActiveTime As String
    
    Private _Capcity As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MW_MemberRentStatuse As System.Nullable(Of Short)
    
    Private _EngReseveDateTime As System.Nullable(Of Date)
    
    Private _SellDateTime As String
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _RefNopay As String
    
    Private _MemberCoreInfo As System.Nullable(Of Decimal)
    
    Private _CourseNumber As System.Nullable(Of Short)
    
    Private _HLink As String
    
    Private _CityName As String
    
    Private _MemberCoreSoldShoppings As EntitySet(Of MemberCoreSoldShopping)
    
    Private _MemberCoreInfo1 As EntityRef(Of MemberCoreInfo)
    
    Public Sub New()
        MyBase.New
        Me._MemberCoreSoldShoppings = New EntitySet(Of MemberCoreSoldShopping)(AddressOf Me.attach_MemberCoreSoldShoppings, AddressOf Me.detach_MemberCoreSoldShoppings)
        Me._MemberCoreInfo1 = New EntityRef(Of MemberCoreInfo)()
    End Sub
    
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
    
    <Column(Storage:="_HotelName", DbType:="NVarChar(250)")>  _
    Public Property HotelName() As String
        Get
            Return Me._HotelName
        End Get
        Set
            If (String.Equals(Me._HotelName, value) = false) Then
                Me.SendPropertyChanging
                Me._HotelName = value
                Me.SendPropertyChanged("HotelName")
            End If
        End Set
    End Property
    
    <Column(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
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
    
    <Column(Storage:="_RoomNumber", DbType:="Int")>  _
    Public Property RoomNumber() As System.Nullable(Of Integer)
        Get
            Return Me._RoomNumber
        End Get
        Set
            If (Me._RoomNumber.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._RoomNumber = value
                Me.SendPropertyChanged("RoomNumber")
            End If
        End Set
    End Property
    
    <Column(Storage:="_RoomType", DbType:="NVarChar(250)")>  _
    Public Property RoomType() As String
        Get
            Return Me._RoomType
        End Get
        Set
            If (String.Equals(Me._RoomType, value) = false) Then
                Me.SendPropertyChanging
                Me._RoomType = value
                Me.SendPropertyChanged("RoomType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MoneyValue", DbType:="Int")>  _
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
    
    <Column(Storage:="_TotalMoneyValue", DbType:="Int")>  _
    Public Property TotalMoneyValue() As System.Nullable(Of Integer)
        Get
            Return Me._TotalMoneyValue
        End Get
        Set
            If (Me._TotalMoneyValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalMoneyValue = value
                Me.SendPropertyChanged("TotalMoneyValue")
            End If
        End Set
    End Property
    
    <Column(Storage:="_DateIn", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_DateOut", DbType:="NChar(10)")>  _
    Public Property DateOut() As String
        Get
            Return Me._DateOut
        End Get
        Set
            If (String.Equals(Me._DateOut, value) = false) Then
                Me.SendPropertyChanging
                Me._DateOut = value
                Me.SendPropertyChanged("DateOut")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ActiveDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_ActiveTime", DbType:="NChar(5)")>  _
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
    
    <Column(Storage:="_Capcity", DbType:="SmallInt")>  _
    Public Property Capcity() As System.Nullable(Of Short)
        Get
            Return Me._Capcity
        End Get
        Set
            If (Me._Capcity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Capcity = value
                Me.SendPropertyChanged("Capcity")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_Creator", DbType:="Int")>  _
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
    
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_MW_MemberRentStatuse", DbType:="SmallInt")>  _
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
    
    <Column(Storage:="_EngReseveDateTime", DbType:="DateTime")>  _
    Public Property EngReseveDateTime() As System.Nullable(Of Date)
        Get
            Return Me._EngReseveDateTime
        End Get
        Set
            If (Me._EngReseveDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EngReseveDateTime = value
                Me.SendPropertyChanged("EngReseveDateTime")
            End If
        End Set
    End Property
    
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
    
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Column(Storage:="_RefNopay", DbType:="NVarChar(250)")>  _
    Public Property RefNopay() As String
        Get
            Return Me._RefNopay
        End Get
        Set
            If (String.Equals(Me._RefNopay, value) = false) Then
                Me.SendPropertyChanging
                Me._RefNopay = value
                Me.SendPropertyChanged("RefNopay")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MemberCoreInfo", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreInfo() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreInfo
        End Get
        Set
            If (Me._MemberCoreInfo.Equals(value) = false) Then
                If Me._MemberCoreInfo1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreInfo = value
                Me.SendPropertyChanged("MemberCoreInfo")
            End If
        End Set
    End Property
    
    <Column(Storage:="_CourseNumber", DbType:="SmallInt")>  _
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
    
    <Column(Storage:="_HLink", DbType:="NVarChar(500)")>  _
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
    
    <Column(Storage:="_CityName", DbType:="NVarChar(500)")>  _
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
    
    <Association(Name:="MemberCoreRent_MemberCoreSoldShopping", Storage:="_MemberCoreSoldShoppings", ThisKey:="ID", OtherKey:="MemberCoreRent")>  _
    Public Property MemberCoreSoldShoppings() As EntitySet(Of MemberCoreSoldShopping)
        Get
            Return Me._MemberCoreSoldShoppings
        End Get
        Set
            Me._MemberCoreSoldShoppings.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MemberCoreInfo_MemberCoreRent", Storage:="_MemberCoreInfo1", ThisKey:="MemberCoreInfo", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreInfo1() As MemberCoreInfo
        Get
            Return Me._MemberCoreInfo1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreInfo = Me._MemberCoreInfo1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreInfo1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreInfo1.Entity = Nothing
                    previousValue.MemberCoreRents.Remove(Me)
                End If
                Me._MemberCoreInfo1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreRents.Add(Me)
                    Me._MemberCoreInfo = value.ID
                Else
                    Me._MemberCoreInfo = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreInfo1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_MemberCoreSoldShoppings(ByVal entity As MemberCoreSoldShopping)
        Me.SendPropertyChanging
        entity.MemberCoreRent1 = Me
    End Sub
    
    Private Sub detach_MemberCoreSoldShoppings(ByVal entity As MemberCoreSoldShopping)
        Me.SendPropertyChanging
        entity.MemberCoreRent1 = Nothing
    End Sub
End Class

<Table(Name:="dbo.ESIGasLimitionPackage")>  _
Public Class ESIGasLimitionPackage
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _FromDate As String
    
    Private _EndDate As String
    
    Private _MaxCap As System.Nullable(Of Integer)
    
    Private _MaxTask As System.Nullable(Of Integer)
    
    Private _MW_MemberDegree As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    Public Sub New()
        MyBase.New
        Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub
    
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Column(Storage:="_FromDate", DbType:="NChar(10)")>  _
    Public Property FromDate() As String
        Get
            Return Me._FromDate
        End Get
        Set
            If (String.Equals(Me._FromDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EndDate", DbType:="NChar(10)")>  _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set
            If (String.Equals(Me._EndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MaxCap", DbType:="Int")>  _
    Public Property MaxCap() As System.Nullable(Of Integer)
        Get
            Return Me._MaxCap
        End Get
        Set
            If (Me._MaxCap.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MaxCap = value
                Me.SendPropertyChanged("MaxCap")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MaxTask", DbType:="Int")>  _
    Public Property MaxTask() As System.Nullable(Of Integer)
        Get
            Return Me._MaxTask
        End Get
        Set
            If (Me._MaxTask.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MaxTask = value
                Me.SendPropertyChanged("MaxTask")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            If (Me._MW_MemberDegree.Equals(value) = false) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_Creator", DbType:="Int")>  _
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
    
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_MemberDegree_ESIGasLimitionPackage", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.ESIGasLimitionPackages.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ESIGasLimitionPackages.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property
    
    <Association(Name:="MemberCore_ESIGasLimitionPackage", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.ESIGasLimitionPackages.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ESIGasLimitionPackages.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
