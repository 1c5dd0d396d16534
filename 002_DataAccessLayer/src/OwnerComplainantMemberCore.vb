' LINQ to SQL entity for one row of dbo.OwnerComplainantMemberCore, holding two cost figures,
' creator and modifier ids with their date strings, and a free-text comment. Each setter compares
' the new value with the stored one and, only on a difference, raises PropertyChanging, writes the
' field and raises PropertyChanged, which is how a DataContext sees the edit. The row owns an
' EntitySet of MemberCoreSessionCourtMemberCoreCollection rows whose attach and detach callbacks
' set or clear each child's OwnerComplainantMemberCore1 reference. OwnerComplainant is kept only
' as a plain nullable column, with no entity reference of its own here.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices
''' <summary>
''' Storage names in the column attributes let LINQ to SQL fill the private fields directly when
''' reading rows, without running the setters.
''' </summary>
<Table(Name:="dbo.OwnerComplainantMemberCore")>  _
Public Class OwnerComplainantMemberCore
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every PropertyChanging raise; its empty property name tells listeners only that
    ''' the row is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _OwnerComplainant As System.Nullable(Of Decimal)
    
    Private _PreCost As System.Nullable(Of Long)
    
    Private _FinlCost As System.Nullable(Of Long)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _UserComment As String
    
    ''' <summary>
    ''' Created in the constructor with both callbacks so each instance starts with an empty,
    ''' tracked collection.
    ''' </summary>
    Private _MemberCoreSessionCourtMemberCoreCollections As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)
    
    Public Sub New()
        MyBase.New
        Me._MemberCoreSessionCourtMemberCoreCollections = New EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)(AddressOf Me.attach_MemberCoreSessionCourtMemberCoreCollections, AddressOf Me.detach_MemberCoreSessionCourtMemberCoreCollections)
    End Sub
    
    ''' <summary>
    ''' The identity is produced by the database and refreshed into _ID on insert, so new rows carry
    ''' 0 until they are submitted.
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
    
    ''' <summary>
    ''' A bare key column: changing it raises only its own events and touches no loaded entity, so
    ''' it can change freely, unlike a key backed by an EntityRef.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComplainant", DbType:="Decimal(36,0)")>  _
    Public Property OwnerComplainant() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerComplainant
        End Get
        Set
            ' Nullable Equals makes Nothing equal Nothing and Nothing differ from 0, so clearing a
            ' value of 0 still raises both events.
            If (Me._OwnerComplainant.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._OwnerComplainant = value
                Me.SendPropertyChanged("OwnerComplainant")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PreCost", DbType:="BigInt")>  _
    Public Property PreCost() As System.Nullable(Of Long)
        Get
            Return Me._PreCost
        End Get
        Set
            If (Me._PreCost.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PreCost = value
                Me.SendPropertyChanged("PreCost")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinlCost", DbType:="BigInt")>  _
    Public Property FinlCost() As System.Nullable(Of Long)
        Get
            Return Me._FinlCost
        End Get
        Set
            If (Me._FinlCost.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FinlCost = value
                Me.SendPropertyChanged("FinlCost")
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
    
    ''' <summary>
    ''' NChar(10) is fixed length in the database, so a shorter string is padded with spaces there
    ''' and read back padded, and assigning the unpadded text again then counts as a change.
    ''' </summary>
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
    
    ''' <summary>
    ''' String.Equals is the shared overload, so Nothing on either side compares without throwing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(4000)")>  _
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
    
    ''' <summary>
    ''' Joins this row's ID to the child table's OwnerComplainantMemberCore column; the children
    ''' hold the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerComplainantMemberCore_MemberCoreSessionCourtMemberCoreCollection", Storage:="_MemberCoreSessionCourtMemberCoreCollections", ThisKey:="ID", OtherKey:="OwnerComplainantMemberCore")>  _
    Public Property MemberCoreSessionCourtMemberCoreCollections() As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)
        Get
            Return Me._MemberCoreSessionCourtMemberCoreCollections
        End Get
        Set
            ' Assign copies the given items into the existing set instead of replacing it, so the
            ' attach and detach callbacks keep firing for them.
            Me._MemberCoreSessionCourtMemberCoreCollections.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The null check skips raising when nothing has subscribed; change tracking usually subscribes
    ''' once the row is attached to a DataContext.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new argument object is built per call because each carries the changed property's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Marks this parent as changing, then sets the added child's back-reference to it.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourtMemberCoreCollections(ByVal entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging
        entity.OwnerComplainantMemberCore1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the removed child's back-reference after announcing the change on this parent.
    ''' </summary>
    Private Sub detach_MemberCoreSessionCourtMemberCoreCollections(ByVal entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging
        entity.OwnerComplainantMemberCore1 = Nothing
    End Sub
End Class
