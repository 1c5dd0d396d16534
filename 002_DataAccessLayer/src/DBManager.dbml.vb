' Maps three database tables to LINQ to SQL entity classes whose properties read and write private
' fields. Each real change raises PropertyChanging before the write and PropertyChanged after it,
' so a DataContext can record edits. One-to-many links are EntitySet collections whose attach and
' detach callbacks set the child's back-reference. BI_CondemnationKhandeDetail shows the child
' side of such a link: its BI_CondemnationKhande1 reference and its nullable BI_CondemnationKhande
' key column are kept in step. The reference setter also updates the parent's collection, and once
' the reference is set, the key column may no longer be set directly.
Option Strict On
Option Explicit On

Imports System.Data.Linq

''' <summary>
''' Row class for dbo.BI_CondemnationKhahan. It holds two text columns and an identity key, and is
''' the parent side of the MemberCoreCondemnations link.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_CondemnationKhahan")>  _
Public Class BI_CondemnationKhahan
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared, read-only instance with an empty property name is reused for every
    ''' PropertyChanging event in this class, so no allocation happens per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    ''' <summary>
    ''' Created once in the constructor and never replaced, because the property setter copies items
    ''' into it. That keeps the attach and detach callbacks wired for the life of the object.
    ''' </summary>
    Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)
    
    Public Sub New()
        MyBase.New
        ' The callbacks run whenever an item is added to or removed from the set, so the child's
        ' back-reference follows the collection.
        Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
    End Sub
    
    ''' <summary>
    ''' The database assigns the key on insert, and AutoSync.OnInsert copies the new value back into
    ''' _ID after the insert. Before that, a new object holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Events are raised only when the value actually differs. Assigning 5 over 5 is a
            ' no-op, so the change tracker sees no edit.
            If ((Me._ID = value)  _
                        = false) Then
                ' Raised before the field is written, so a listener can still read the old value.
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
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively. Two Nothing values count as equal, while "a" and "A" count as
            ' different.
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
    
    ''' <summary>
    ''' The link pairs this row's ID with the BI_CondemnationKhahan column on MemberCoreCondemnation
    ''' rows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhahan_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="BI_CondemnationKhahan")>  _
    Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
        Get
            Return Me._MemberCoreCondemnations
        End Get
        Set
            ' Assign swaps the contents and keeps the EntitySet instance, so each item added or
            ' dropped passes through attach_ or detach_MemberCoreCondemnations.
            Me._MemberCoreCondemnations.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's hidden backing delegate. It is Nothing while no
        ' handler is attached, and then nothing is raised.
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
    
    ''' <summary>
    ''' Runs when an item enters MemberCoreCondemnations. It marks this object as changing and
    ''' points the child's BI_CondemnationKhahan1 reference at this row.
    ''' </summary>
    Private Sub attach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhahan1 = Me
    End Sub
    
    ''' <summary>
    ''' The counterpart of attach: it clears the child's back-reference when the child leaves the
    ''' set.
    ''' </summary>
    Private Sub detach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhahan1 = Nothing
    End Sub
End Class

''' <summary>
''' Row class for dbo.BI_CondemnationKhande. It is the parent of three child collections, each keyed
''' by this row's ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_CondemnationKhande")>  _
Public Class BI_CondemnationKhande
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _BI_CondemnationKhandeDetails As EntitySet(Of BI_CondemnationKhandeDetail)
    
    Private _BI_CondemnationKhandeDetailSeconds As EntitySet(Of BI_CondemnationKhandeDetailSecond)
    
    Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)
    
    ''' <summary>
    ''' All three sets are built here, so each property getter returns a set that is never Nothing
    ''' and is already wired to this object's callbacks.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_CondemnationKhandeDetails = New EntitySet(Of BI_CondemnationKhandeDetail)(AddressOf Me.attach_BI_CondemnationKhandeDetails, AddressOf Me.detach_BI_CondemnationKhandeDetails)
        Me._BI_CondemnationKhandeDetailSeconds = New EntitySet(Of BI_CondemnationKhandeDetailSecond)(AddressOf Me.attach_BI_CondemnationKhandeDetailSeconds, AddressOf Me.detach_BI_CondemnationKhandeDetailSeconds)
        Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    ''' <summary>
    ''' Pairs with the reference property BI_CondemnationKhande1 on BI_CondemnationKhandeDetail.
    ''' Both sides name the same association, so each can update the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhande_BI_CondemnationKhandeDetail", Storage:="_BI_CondemnationKhandeDetails", ThisKey:="ID", OtherKey:="BI_CondemnationKhande")>  _
    Public Property BI_CondemnationKhandeDetails() As EntitySet(Of BI_CondemnationKhandeDetail)
        Get
            Return Me._BI_CondemnationKhandeDetails
        End Get
        Set
            Me._BI_CondemnationKhandeDetails.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Second-level detail rows also point straight at this row through their BI_CondemnationKhande
    ''' column, alongside any link they have through a BI_CondemnationKhandeDetail.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhande_BI_CondemnationKhandeDetailSecond", Storage:="_BI_CondemnationKhandeDetailSeconds", ThisKey:="ID", OtherKey:="BI_CondemnationKhande")>  _
    Public Property BI_CondemnationKhandeDetailSeconds() As EntitySet(Of BI_CondemnationKhandeDetailSecond)
        Get
            Return Me._BI_CondemnationKhandeDetailSeconds
        End Get
        Set
            Me._BI_CondemnationKhandeDetailSeconds.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhande_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="BI_CondemnationKhande")>  _
    Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
        Get
            Return Me._MemberCoreCondemnations
        End Get
        Set
            Me._MemberCoreCondemnations.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    
    ''' <summary>
    ''' Adding detail d to this set sets d.BI_CondemnationKhande1 = Me. That setter then calls Add
    ''' on this set again for d, and the EntitySet itself keeps d from being added twice.
    ''' </summary>
    Private Sub attach_BI_CondemnationKhandeDetails(ByVal entity As BI_CondemnationKhandeDetail)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhande1 = Me
    End Sub
    
    ''' <summary>
    ''' Setting the reference to Nothing also sets d's key column to Nothing, as that property's
    ''' setter does for a Nothing value.
    ''' </summary>
    Private Sub detach_BI_CondemnationKhandeDetails(ByVal entity As BI_CondemnationKhandeDetail)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhande1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same pattern as for the detail rows. It only assigns the child's BI_CondemnationKhande1
    ''' property.
    ''' </summary>
    Private Sub attach_BI_CondemnationKhandeDetailSeconds(ByVal entity As BI_CondemnationKhandeDetailSecond)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhande1 = Me
    End Sub
    
    Private Sub detach_BI_CondemnationKhandeDetailSeconds(ByVal entity As BI_CondemnationKhandeDetailSecond)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhande1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Adding to this set also raises this object's PropertyChanging with an empty name before the
    ''' child is changed.
    ''' </summary>
    Private Sub attach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhande1 = Me
    End Sub
    
    Private Sub detach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhande1 = Nothing
    End Sub
End Class

''' <summary>
''' Row class for dbo.BI_CondemnationKhandeDetail. It is a child of BI_CondemnationKhande and a
''' parent of two collections of its own.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_CondemnationKhandeDetail")>  _
Public Class BI_CondemnationKhandeDetail
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    ''' <summary>
    ''' Raw foreign-key value. It is Nothing when the row has no parent, and it must match
    ''' BI_CondemnationKhande1.ID whenever that reference is set.
    ''' </summary>
    Private _BI_CondemnationKhande As System.Nullable(Of Integer)
    
    Private _BI_CondemnationKhandeDetailSeconds As EntitySet(Of BI_CondemnationKhandeDetailSecond)
    
    Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)
    
    ''' <summary>
    ''' Holds the parent object. It stays empty until first loaded or assigned, and
    ''' HasLoadedOrAssignedValue reports which state it is in.
    ''' </summary>
    Private _BI_CondemnationKhande1 As EntityRef(Of BI_CondemnationKhande)
    
    Public Sub New()
        MyBase.New
        Me._BI_CondemnationKhandeDetailSeconds = New EntitySet(Of BI_CondemnationKhandeDetailSecond)(AddressOf Me.attach_BI_CondemnationKhandeDetailSeconds, AddressOf Me.detach_BI_CondemnationKhandeDetailSeconds)
        Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
        ' CType(Nothing, ...) gives the structure's default value: an empty reference with
        ' HasLoadedOrAssignedValue False, so the key column can still be set directly.
        Me._BI_CondemnationKhande1 = CType(Nothing, EntityRef(Of BI_CondemnationKhande))
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationKhande", DbType:="Int")>  _
    Public Property BI_CondemnationKhande() As System.Nullable(Of Integer)
        Get
            Return Me._BI_CondemnationKhande
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against 7 as
            ' different, so only a real change goes on to the checks below.
            If (Me._BI_CondemnationKhande.Equals(value) = false) Then
                ' Once the parent object is loaded or assigned, the key may be changed only
                ' through BI_CondemnationKhande1. Setting the raw column then throws, which stops
                ' the two from disagreeing.
                If Me._BI_CondemnationKhande1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_CondemnationKhande = value
                Me.SendPropertyChanged("BI_CondemnationKhande")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhandeDetail_BI_CondemnationKhandeDetailSecond", Storage:="_BI_CondemnationKhandeDetailSeconds", ThisKey:="ID", OtherKey:="BI_CondemnationKhandeDetail")>  _
    Public Property BI_CondemnationKhandeDetailSeconds() As EntitySet(Of BI_CondemnationKhandeDetailSecond)
        Get
            Return Me._BI_CondemnationKhandeDetailSeconds
        End Get
        Set
            Me._BI_CondemnationKhandeDetailSeconds.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhandeDetail_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="BI_CondemnationKhandeDetail")>  _
    Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
        Get
            Return Me._MemberCoreCondemnations
        End Get
        Set
            Me._MemberCoreCondemnations.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Child side of the link to BI_CondemnationKhande. ThisKey is the nullable column above, and
    ''' OtherKey is the parent's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhande_BI_CondemnationKhandeDetail", Storage:="_BI_CondemnationKhande1", ThisKey:="BI_CondemnationKhande", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_CondemnationKhande1() As BI_CondemnationKhande
        Get
            Return Me._BI_CondemnationKhande1.Entity
        End Get
        Set
            ' The old parent is read first because it must drop this row from its collection
            ' before the new parent gains it.
            Dim previousValue As BI_CondemnationKhande = Me._BI_CondemnationKhande1.Entity
            ' The OrElse branch also lets Nothing through on a never-assigned reference. That
            ' marks the reference as assigned and sets the key to Nothing, even though the old and
            ' new values are both Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_CondemnationKhande1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before Remove. When Remove calls detach, the detach
                    ' callback sets this property to Nothing again, finds previousValue Nothing
                    ' and the reference already assigned, and returns without doing anything.
                    Me._BI_CondemnationKhande1.Entity = Nothing
                    previousValue.BI_CondemnationKhandeDetails.Remove(Me)
                End If
                ' Stored before Add for the same reason. When Add calls attach, attach assigns the
                ' same parent back, the equality check holds, and the call does nothing.
                Me._BI_CondemnationKhande1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_CondemnationKhandeDetails.Add(Me)
                    ' The key column is copied from the parent's current ID. A parent with ID 7
                    ' sets the key to 7, and a new, unsaved parent still gives 0 at this point.
                    Me._BI_CondemnationKhande = value.ID
                Else
                    ' With no parent, the key column is cleared so it matches the empty reference.
                    Me._BI_CondemnationKhande = CType(Nothing,System.Nullable(Of Integer))
                End If
                ' Reported under the reference property's name only. No PropertyChanged is raised
                ' for the BI_CondemnationKhande column even though it changed too.
                Me.SendPropertyChanged("BI_CondemnationKhande1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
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
    
    ''' <summary>
    ''' Runs when a second-level row is added here. It points that row's
    ''' BI_CondemnationKhandeDetail1 at this row, which is the same pattern this class's own parent
    ''' uses toward it.
    ''' </summary>
    Private Sub attach_BI_CondemnationKhandeDetailSeconds(ByVal entity As BI_CondemnationKhandeDetailSecond)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhandeDetail1 = Me
    End Sub
    
    Private Sub detach_BI_CondemnationKhandeDetailSeconds(ByVal entity As BI_CondemnationKhandeDetailSecond)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhandeDetail1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Keeps MemberCoreCondemnation rows pointing back at this detail row as they enter the
    ''' collection.
    ''' </summary>
    Private Sub attach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhandeDetail1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the back-reference when a MemberCoreCondemnation row leaves the collection, after
    ''' marking this object as changing.
    ''' </summary>
    Private Sub detach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
        Me.SendPropertyChanging
        entity.BI_CondemnationKhandeDetail1 = Nothing
    End Sub
End Class
