' Maps one row of dbo.MemberCoreActivityRequestConfirmToPay to a LINQ to SQL entity with a
' database-generated key, two nullable foreign keys, two text timestamps and a value to pay. Each
' column property compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging, write the field and then raise PropertyChanged with the property's name. The
' two association properties keep a foreign-key column, its EntityRef and the parent's
' MemberCoreActivityRequestConfirmToPays collection in step. A raw key can be written only while
' the matching reference is still neither loaded nor assigned.
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityRequestConfirmToPay")>  _
Public Class MemberCoreActivityRequestConfirmToPay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared args instance with no property name is reused for every PropertyChanging event,
    ''' so handlers learn which object is about to change but not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    
    Private _BI_MemberCoreToPay As System.Nullable(Of Integer)
    
    Private _ConfirmDateTime As String
    
    Private _UserConfirmDateTime As String
    
    Private _MemberCoreValueToPay As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Holds the parent row matched on this BI_MemberCoreToPay column against the parent's ID; the
    ''' association setter below keeps this reference and the raw key field in agreement.
    ''' </summary>
    Private _BI_MemberCoreToPay1 As EntityRef(Of BI_MemberCoreToPay)
    
    Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)
    
    Public Sub New()
        MyBase.New
        ' EntityRef is a structure, so this yields an empty reference with no loaded or assigned
        ' value. That state lets the key setters run and lets the first association assignment go
        ' through even when it passes Nothing.
        Me._BI_MemberCoreToPay1 = CType(Nothing,EntityRef(Of BI_MemberCoreToPay))
        Me._MemberCoreActivityRequest1 = CType(Nothing,EntityRef(Of MemberCoreActivityRequest))
    End Sub
    
    ''' <summary>
    ''' The database fills this identity on insert, and AutoSync.OnInsert copies it back into _ID
    ''' afterwards, so a new object reads 0 until it has been inserted.
    ''' </summary>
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so writing Nothing over Nothing
            ' raises no events.
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                ' Once MemberCoreActivityRequest1 has been loaded or assigned, this key may change
                ' only through that reference; writing the number directly would let key and
                ' object disagree, so it throws instead.
                If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCoreToPay", DbType:="Int")>  _
    Public Property BI_MemberCoreToPay() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberCoreToPay
        End Get
        Set
            If (Me._BI_MemberCoreToPay.Equals(value) = false) Then
                ' Same guard as MemberCoreActivityRequest: after BI_MemberCoreToPay1 is loaded or
                ' assigned, change the parent through that property.
                If Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_MemberCoreToPay = value
                Me.SendPropertyChanged("BI_MemberCoreToPay")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDateTime", DbType:="NVarChar(250)")>  _
    Public Property ConfirmDateTime() As String
        Get
            Return Me._ConfirmDateTime
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive, so a change in letter case alone counts
            ' as a change and raises both events.
            If (String.Equals(Me._ConfirmDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmDateTime = value
                Me.SendPropertyChanged("ConfirmDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")>  _
    Public Property UserConfirmDateTime() As String
        Get
            Return Me._UserConfirmDateTime
        End Get
        Set
            If (String.Equals(Me._UserConfirmDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._UserConfirmDateTime = value
                Me.SendPropertyChanged("UserConfirmDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValueToPay", DbType:="BigInt")>  _
    Public Property MemberCoreValueToPay() As System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValueToPay
        End Get
        Set
            If (Me._MemberCoreValueToPay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreValueToPay = value
                Me.SendPropertyChanged("MemberCoreValueToPay")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreToPay_MemberCoreActivityRequestConfirmToPay", Storage:="_BI_MemberCoreToPay1", ThisKey:="BI_MemberCoreToPay", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_MemberCoreToPay1() As BI_MemberCoreToPay
        Get
            Return Me._BI_MemberCoreToPay1.Entity
        End Get
        Set
            Dim previousValue As BI_MemberCoreToPay = Me._BI_MemberCoreToPay1.Entity
            ' The body also runs when the reference has never been loaded or assigned, even if
            ' both sides are Nothing. The first assignment therefore always marks the reference as
            ' assigned, and later raw writes to BI_MemberCoreToPay then throw.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove so that if removal calls back into
                    ' this setter, it finds Nothing already in place and returns without repeating
                    ' the work.
                    Me._BI_MemberCoreToPay1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestConfirmToPays.Remove(Me)
                End If
                Me._BI_MemberCoreToPay1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding to the new parent's collection and copying its ID keeps both sides of
                    ' the link and the column consistent. For example, assigning a parent whose ID
                    ' is 7 sets BI_MemberCoreToPay to 7 without a separate event for that column.
                    value.MemberCoreActivityRequestConfirmToPays.Add(Me)
                    Me._BI_MemberCoreToPay = value.ID
                Else
                    ' Clearing the parent sets the nullable key to Nothing, so the row is saved
                    ' with a null foreign key.
                    Me._BI_MemberCoreToPay = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_MemberCoreToPay1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_MemberCoreActivityRequestConfirmToPay", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            ' Works like BI_MemberCoreToPay1: it detaches from the old request's collection and
            ' attaches to the new one. It then copies the new request's Decimal ID into
            ' _MemberCoreActivityRequest, or Nothing when value is Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestConfirmToPays.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityRequestConfirmToPays.Add(Me)
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' The event is raised only when at least one handler is attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, MemberCoreActivityRequestConfirmToPay.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike SendPropertyChanging, this builds new args carrying the property's name, so listeners
    ''' can tell which member was written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
