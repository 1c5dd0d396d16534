' Maps three lookup tables to LINQ to SQL entity classes, each with a key, a description and one
' or more collections of child rows. Every column setter compares the old and new values, raises
' PropertyChanging before writing the field and PropertyChanged after it, and does nothing when
' the value is unchanged. Each child collection is an EntitySet whose attach and detach callbacks
' set or clear the reference on the child entity, so both sides of an association stay in step as
' rows are added or removed. The constructors must create these sets first, because the
' association properties use the fields without any null check.
Option Compare Binary
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The key is an identity column, so the database chooses ID and AutoSync.OnInsert copies the new
''' value back into the object after SubmitChanges inserts the row.
''' </summary>
<Table(Name:="dbo.BI_PaidProjectNIDInMetrajType")>
Public Class BI_PaidProjectNIDInMetrajType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' call, so listeners learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer
    Private _Description As String
    Private _EntityCode As String
    Private _Modifier As Nullable(Of Integer)
    Private _ModifiedDate As String
    Private _Creator As Nullable(Of Integer)
    Private _CreatedDate As String
    ''' <summary>
    ''' Child rows whose BI_PaidProjectNIDInMetrajType column equals this row's ID, per the
    ''' Association attribute below.
    ''' </summary>
    Private _PaidProjectNIDInMetrajs As EntitySet(Of PaidProjectNIDInMetraj)
    Private _PaidProjectNIDInMetrajHistories As EntitySet(Of PaidProjectNIDInMetrajHistory)

    Public Sub New()
        MyBase.New
        ' The callbacks run whenever an entity enters or leaves the set. Both sets are built here
        ' because the association getters return the fields directly and the setters call Assign
        ' on them.
        Me._PaidProjectNIDInMetrajs = New EntitySet(Of PaidProjectNIDInMetraj)(AddressOf Me.attach_PaidProjectNIDInMetrajs, AddressOf Me.detach_PaidProjectNIDInMetrajs)
        Me._PaidProjectNIDInMetrajHistories = New EntitySet(Of PaidProjectNIDInMetrajHistory)(AddressOf Me.attach_PaidProjectNIDInMetrajHistories, AddressOf Me.detach_PaidProjectNIDInMetrajHistories)
    End Sub

    ''' <summary>
    ''' Because IsDbGenerated is True, a value assigned to ID before insert is not what ends up
    ''' stored; the generated one replaces it.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' This guard means that assigning the current value raises no events, so the entity is
            ' not marked as changed.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side: Nothing against Nothing
            ' counts as equal, while Nothing against an empty string counts as a change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EntityCode, value) = False) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal. With _Modifier empty and value 0,
            ' Equals returns False, so the events fire and the field becomes 0.
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is fixed-width NChar(10). SQL Server pads shorter text with spaces, so an
    ''' 8-character value read back has 10 characters and will not String.Equals the unpadded
    ''' string.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Association(Name:="BI_PaidProjectNIDInMetrajType_PaidProjectNIDInMetraj", Storage:="_PaidProjectNIDInMetrajs", ThisKey:="ID", OtherKey:="BI_PaidProjectNIDInMetrajType")>
    Public Property PaidProjectNIDInMetrajs() As EntitySet(Of PaidProjectNIDInMetraj)
        Get
            Return Me._PaidProjectNIDInMetrajs
        End Get
        Set(ByVal value As EntitySet(Of PaidProjectNIDInMetraj))
            ' Assign replaces the contents of the existing set rather than the reference. The
            ' attach and detach callbacks therefore fire for each entity moved in or out, and the
            ' field keeps its callbacks.
            Me._PaidProjectNIDInMetrajs.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_PaidProjectNIDInMetrajType_PaidProjectNIDInMetrajHistory", Storage:="_PaidProjectNIDInMetrajHistories", ThisKey:="ID", OtherKey:="BI_PaidProjectNIDInMetrajType")>
    Public Property PaidProjectNIDInMetrajHistories() As EntitySet(Of PaidProjectNIDInMetrajHistory)
        Get
            Return Me._PaidProjectNIDInMetrajHistories
        End Get
        Set(ByVal value As EntitySet(Of PaidProjectNIDInMetrajHistory))
            Me._PaidProjectNIDInMetrajHistories.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB creates for the event. Raising it
        ' before the field is written lets a change tracker listening here take a copy of the
        ' original values.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing event, each call allocates new args carrying the specific
            ' property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    ''' <summary>
    ''' Runs when a child is added to PaidProjectNIDInMetrajs. It flags this parent as changing,
    ''' then points the child's BI_PaidProjectNIDInMetrajType1 reference at this object so the child
    ''' side agrees with the collection.
    ''' </summary>
    Private Sub attach_PaidProjectNIDInMetrajs(ByVal entity As PaidProjectNIDInMetraj)
        Me.SendPropertyChanging
        entity.BI_PaidProjectNIDInMetrajType1 = Me
    End Sub
    ''' <summary>
    ''' Runs when a child is removed. It clears the child's reference; what that does to the child's
    ''' key column depends on that property's setter.
    ''' </summary>
    Private Sub detach_PaidProjectNIDInMetrajs(ByVal entity As PaidProjectNIDInMetraj)
        Me.SendPropertyChanging
        entity.BI_PaidProjectNIDInMetrajType1 = Nothing
    End Sub
    ''' <summary>
    ''' Same pairing as for PaidProjectNIDInMetrajs, applied to the history rows.
    ''' </summary>
    Private Sub attach_PaidProjectNIDInMetrajHistories(ByVal entity As PaidProjectNIDInMetrajHistory)
        Me.SendPropertyChanging
        entity.BI_PaidProjectNIDInMetrajType1 = Me
    End Sub
    ''' <summary>
    ''' Removing a history row from this set clears its reference to this parent.
    ''' </summary>
    Private Sub detach_PaidProjectNIDInMetrajHistories(ByVal entity As PaidProjectNIDInMetrajHistory)
        Me.SendPropertyChanging
        entity.BI_PaidProjectNIDInMetrajType1 = Nothing
    End Sub
End Class
''' <summary>
''' Authentication-mode lookup whose SmallInt key is not database-generated, so the caller must
''' assign a unique ID before inserting.
''' </summary>
<Table(Name:="dbo.MW_AuthenticationMode")>
Public Class MW_AuthenticationMode
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short
    Private _Description As String
    ''' <summary>
    ''' PersonelAgent rows whose MW_AuthenticationMode column matches this ID.
    ''' </summary>
    Private _PersonelAgents As EntitySet(Of PersonelAgent)

    Public Sub New()
        MyBase.New
        ' Created here so that PersonelAgents and its Assign call always have a set with callbacks
        ' to work on.
        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)
    End Sub

    ''' <summary>
    ''' Without IsDbGenerated, the ID value written here is the one sent in the INSERT statement.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Short comparison; equal values skip both notifications.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="MW_AuthenticationMode_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="MW_AuthenticationMode")>
    Public Property PersonelAgents() As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set(ByVal value As EntitySet(Of PersonelAgent))
            ' Copies the given entities into the existing set, firing attach and detach for each
            ' difference.
            Me._PersonelAgents.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    ''' <summary>
    ''' Adding an agent sets its MW_AuthenticationMode1 reference to this mode after notifying
    ''' listeners of a pending change.
    ''' </summary>
    Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_AuthenticationMode1 = Me
    End Sub
    ''' <summary>
    ''' Removing an agent clears its reference to this mode.
    ''' </summary>
    Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_AuthenticationMode1 = Nothing
    End Sub
End Class
''' <summary>
''' Industry lookup with the same shape as the authentication-mode class: a caller-assigned SmallInt
''' key, a description and one child collection.
''' </summary>
<Table(Name:="dbo.MW_CoIndustry")>
Public Class MW_CoIndustry
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short
    Private _Description As String
    ''' <summary>
    ''' MemberCore rows whose MW_CoIndustry column equals this ID.
    ''' </summary>
    Private _MemberCores As EntitySet(Of MemberCore)

    Public Sub New()
        MyBase.New
        ' The attach and detach delegates keep each MemberCore's MW_CoIndustry1 reference in step
        ' with membership in this set.
        Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
    End Sub

    ''' <summary>
    ''' The key is not generated by the database, so two new rows left with the default 0 would
    ''' collide on insert.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="MW_CoIndustry_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_CoIndustry")>
    Public Property MemberCores() As EntitySet(Of MemberCore)
        Get
            Return Me._MemberCores
        End Get
        Set(ByVal value As EntitySet(Of MemberCore))
            ' Assign keeps the callback-bearing set and only changes its contents.
            Me._MemberCores.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    ''' <summary>
    ''' Raises PropertyChanging on this industry, then points the added MemberCore at it.
    ''' </summary>
    Private Sub attach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_CoIndustry1 = Me
    End Sub
    ''' <summary>
    ''' Clears the removed MemberCore's industry reference.
    ''' </summary>
    Private Sub detach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_CoIndustry1 = Nothing
    End Sub
End Class
