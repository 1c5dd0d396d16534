Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreTransfer")> _
Public Class MemberCoreTransfer
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _BI_TransferType As System.Nullable(Of Integer)

    Private _LetterNo As String

    Private _LatterDate As String

    Private _Comment As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _BI_ProvinceFrom As System.Nullable(Of Integer)

    Private _BI_ProvinceEnd As System.Nullable(Of Integer)

    Private _BI_CityFrom As System.Nullable(Of Integer)

    Private _BI_CityEnd As System.Nullable(Of Integer)

    Private _BI_City As EntityRef(Of BI_City)

    Private _BI_City1 As EntityRef(Of BI_City)

    Private _BI_Province As EntityRef(Of BI_Province)

    Private _BI_Province1 As EntityRef(Of BI_Province)

    Private _BI_TransferType1 As EntityRef(Of BI_TransferType)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        Me._BI_City = Nothing
        Me._BI_City1 = Nothing
        Me._BI_Province = Nothing
        Me._BI_Province1 = Nothing
        Me._BI_TransferType1 = Nothing
        Me._MemberCore1 = Nothing
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_TransferType", DbType:="Int")> _
    Public Property BI_TransferType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_TransferType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_TransferType.Equals(value) = False) Then
                If Me._BI_TransferType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_TransferType = value
                Me.SendPropertyChanged("BI_TransferType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(50)")> _
    Public Property LetterNo() As String
        Get
            Return Me._LetterNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LetterNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._LetterNo = value
                Me.SendPropertyChanged("LetterNo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LatterDate", DbType:="NVarChar(10)")> _
    Public Property LatterDate() As String
        Get
            Return Me._LatterDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LatterDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._LatterDate = value
                Me.SendPropertyChanged("LatterDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(4000)")> _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Comment, value) = False) Then
                Me.SendPropertyChanging()
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProvinceFrom", DbType:="Int")> _
    Public Property BI_ProvinceFrom() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProvinceFrom
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_ProvinceFrom.Equals(value) = False) Then
                If Me._BI_Province.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_ProvinceFrom = value
                Me.SendPropertyChanged("BI_ProvinceFrom")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProvinceEnd", DbType:="Int")> _
    Public Property BI_ProvinceEnd() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProvinceEnd
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_ProvinceEnd.Equals(value) = False) Then
                If Me._BI_Province1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_ProvinceEnd = value
                Me.SendPropertyChanged("BI_ProvinceEnd")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityFrom", DbType:="Int")> _
    Public Property BI_CityFrom() As System.Nullable(Of Integer)
        Get
            Return Me._BI_CityFrom
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_CityFrom.Equals(value) = False) Then
                If Me._BI_City.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_CityFrom = value
                Me.SendPropertyChanged("BI_CityFrom")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityEnd", DbType:="Int")> _
    Public Property BI_CityEnd() As System.Nullable(Of Integer)
        Get
            Return Me._BI_CityEnd
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_CityEnd.Equals(value) = False) Then
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_CityEnd = value
                Me.SendPropertyChanged("BI_CityEnd")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_MemberCoreTransfer", Storage:="_BI_City", ThisKey:="BI_CityFrom", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_City() As BI_City
        Get
            Return Me._BI_City.Entity
        End Get
        Set(ByVal value As BI_City)
            Dim previousValue As BI_City = Me._BI_City.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_City.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_City.Entity = Nothing
                    previousValue.MemberCoreTransfers.Remove(Me)
                End If
                Me._BI_City.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransfers.Add(Me)
                    Me._BI_CityFrom = value.ID
                Else
                    Me._BI_CityFrom = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_MemberCoreTransfer1", Storage:="_BI_City1", ThisKey:="BI_CityEnd", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set(ByVal value As BI_City)
            Dim previousValue As BI_City = Me._BI_City1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.MemberCoreTransfers1.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransfers1.Add(Me)
                    Me._BI_CityEnd = value.ID
                Else
                    Me._BI_CityEnd = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreTransfer", Storage:="_BI_Province", ThisKey:="BI_ProvinceFrom", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Province() As BI_Province
        Get
            Return Me._BI_Province.Entity
        End Get
        Set(ByVal value As BI_Province)
            Dim previousValue As BI_Province = Me._BI_Province.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_Province.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province.Entity = Nothing
                    previousValue.MemberCoreTransfers.Remove(Me)
                End If
                Me._BI_Province.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransfers.Add(Me)
                    Me._BI_ProvinceFrom = value.ID
                Else
                    Me._BI_ProvinceFrom = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_Province")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreTransfer1", Storage:="_BI_Province1", ThisKey:="BI_ProvinceEnd", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Province1() As BI_Province
        Get
            Return Me._BI_Province1.Entity
        End Get
        Set(ByVal value As BI_Province)
            Dim previousValue As BI_Province = Me._BI_Province1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_Province1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province1.Entity = Nothing
                    previousValue.MemberCoreTransfers1.Remove(Me)
                End If
                Me._BI_Province1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransfers1.Add(Me)
                    Me._BI_ProvinceEnd = value.ID
                Else
                    Me._BI_ProvinceEnd = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_Province1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TransferType_MemberCoreTransfer", Storage:="_BI_TransferType1", ThisKey:="BI_TransferType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_TransferType1() As BI_TransferType
        Get
            Return Me._BI_TransferType1.Entity
        End Get
        Set(ByVal value As BI_TransferType)
            Dim previousValue As BI_TransferType = Me._BI_TransferType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_TransferType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_TransferType1.Entity = Nothing
                    previousValue.MemberCoreTransfers.Remove(Me)
                End If
                Me._BI_TransferType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransfers.Add(Me)
                    Me._BI_TransferType = value.ID
                Else
                    Me._BI_TransferType = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_TransferType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreTransfer", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreTransfers.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransfers.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
