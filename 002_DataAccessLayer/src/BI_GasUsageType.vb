' Maps rows of the dbo.BI_GasUsageType table to objects for LINQ to SQL, with one property per
' column and three child collections keyed by ID. Each scalar setter compares the new value with
' the stored one, and only when they differ raises PropertyChanging, writes the field, then raises
' PropertyChanged. The three EntitySet fields get attach and detach callbacks in the constructor.
' Adding a child points its BI_GasUsageType1 at this instance, and removing it sets that reference
' to Nothing.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasUsageType")>  _
Public Class BI_GasUsageType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so no allocation is made. Listeners learn only that something on this entity is about to
    ''' change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _EntityCode As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Integer

    Private _CreatedDate As String

    ''' <summary>
    ''' Holds children whose BI_GasUsageType column equals this ID. Through the callbacks wired in
    ''' New, each child's reverse reference follows its membership in the set.
    ''' </summary>
    Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)

    Private _GasModules As EntitySet(Of GasModule)

    Private _BI_GasUsageTypeTariffs As EntitySet(Of BI_GasUsageTypeTariff)

    Public Sub New()
        MyBase.New
        ' The callbacks are bound before any child can be added, because EntitySet calls attach on
        ' every add and detach on every remove, including those made by Assign.
        Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
        Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
        Me._BI_GasUsageTypeTariffs = New EntitySet(Of BI_GasUsageTypeTariff)(AddressOf Me.attach_BI_GasUsageTypeTariffs, AddressOf Me.detach_BI_GasUsageTypeTariffs)
    End Sub

    ''' <summary>
    ''' The database assigns the identity value on insert, and AutoSync.OnInsert copies it back into
    ''' _ID after SubmitChanges, so a new instance reads 0 until it has been inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Setting the value already held, e.g. 5 to 5, raises no events and records no change.
            If ((Me._ID = value)  _
                        = false) Then
                ' Changing is raised before the field is overwritten so a tracker can capture the
                ' old value; Changed follows the write.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
    Public Property Description As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals treats two Nothing values as equal and does not throw when
            ' the stored value is Nothing.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
    Public Property EntityCode As String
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable.Equals treats Nothing and Nothing as equal: Nothing to Nothing raises no
            ' events, while Nothing to 7 or 7 to Nothing raises both.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dates are held as strings in a fixed-width NChar(10) column. SQL Server pads a shorter value
    ''' with spaces, so it reads back unequal to the string that was written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate As String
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

    ''' <summary>
    ''' Not nullable, so a new instance carries 0 until a caller sets it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
    Public Property Creator As Integer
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
    Public Property CreatedDate As String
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
    ''' Joins this row's ID to the BI_GasUsageType column of each UserApplicationGasModule; the two
    ''' associations below use the same key pattern.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasUsageType_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="BI_GasUsageType")>  _
    Public Property UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)
        Get
            Return Me._UserApplicationGasModules
        End Get
        Set
            ' Assign replaces the contents, not the EntitySet object, so the callbacks stay in
            ' place and fire for each removed and added child.
            Me._UserApplicationGasModules.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasUsageType_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="BI_GasUsageType")>  _
    Public Property GasModules As EntitySet(Of GasModule)
        Get
            Return Me._GasModules
        End Get
        Set
            Me._GasModules.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasUsageType_BI_GasUsageTypeTariff", Storage:="_BI_GasUsageTypeTariffs", ThisKey:="ID", OtherKey:="BI_GasUsageType")>  _
    Public Property BI_GasUsageTypeTariffs As EntitySet(Of BI_GasUsageTypeTariff)
        Get
            Return Me._BI_GasUsageTypeTariffs
        End Get
        Set
            Me._BI_GasUsageTypeTariffs.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's backing delegate and is Nothing while nobody
        ' subscribes, so the raise is skipped in that case.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, BI_GasUsageType.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' A new args object per call carries the property name, e.g. "Description", so
            ' listeners know which column changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        ' The parent raises PropertyChanging before the child's back-reference moves, so listeners
        ' hear of the change before it happens.
        Me.SendPropertyChanging
        entity.BI_GasUsageType1 = Me
    End Sub

    Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        Me.SendPropertyChanging
        entity.BI_GasUsageType1 = Nothing
    End Sub

    Private Sub attach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging
        entity.BI_GasUsageType1 = Me
    End Sub

    Private Sub detach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging
        entity.BI_GasUsageType1 = Nothing
    End Sub

    Private Sub attach_BI_GasUsageTypeTariffs(ByVal entity As BI_GasUsageTypeTariff)
        Me.SendPropertyChanging
        entity.BI_GasUsageType1 = Me
    End Sub

    Private Sub detach_BI_GasUsageTypeTariffs(ByVal entity As BI_GasUsageTypeTariff)
        Me.SendPropertyChanging
        entity.BI_GasUsageType1 = Nothing
    End Sub
End Class
