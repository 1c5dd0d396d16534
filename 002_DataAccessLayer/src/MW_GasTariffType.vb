' Maps a row of dbo.MW_GasTariffType to a LINQ to SQL entity that sits on both ends of
' associations. It is the parent of five child collections keyed on its ID, and the child of one
' BI_GasPipeType row through the nullable BI_GasPipeType key. The constructor builds each child
' collection as an EntitySet with an attach and a detach callback. Adding an item to a set runs
' attach, which points that item's reference back at this object, and removing an item runs
' detach, which clears that reference. Every setter and callback raises PropertyChanging first, so
' a tracking DataContext can record the object before it changes.
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_GasTariffType")> _
Public Class MW_GasTariffType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance serves every changing notification. Its property name is empty, so
    ''' listeners are not told which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Nothing in the mapping generates this primary key, unlike an identity column. The caller
    ''' must set it before insert, and as a primary key it must be unique in the table.
    ''' </summary>
    Private _ID As Short

    Private _Description As String

    Private _BI_GasPipeType As System.Nullable(Of Short)

    Private _MW_GasBaseStepTariffType As System.Nullable(Of Short)

    Private _DEMIS_ecst_id As System.Nullable(Of Integer)

    Private _MW_GasStepForTariffType As System.Nullable(Of Short)

    Private _GasRequestCoreLogs As EntitySet(Of GasRequestCoreLog)

    Private _GasTariffs As EntitySet(Of GasTariff)

    Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)

    Private _GasModules As EntitySet(Of GasModule)

    Private _BI_GasUsageTypeTariffs As EntitySet(Of BI_GasUsageTypeTariff)

    ''' <summary>
    ''' Reference to the parent pipe-type row. The BI_GasPipeType setter checks it before letting
    ''' the raw key change.
    ''' </summary>
    Private _BI_GasPipeType1 As EntityRef(Of BI_GasPipeType)

    Public Sub New()
        MyBase.New()
        ' Every collection must exist before any load or Add. Each one is paired here with its
        ' attach and detach callbacks, and that pairing is what keeps the child's back-reference
        ' consistent when the set changes.
        _GasRequestCoreLogs = New EntitySet(Of GasRequestCoreLog)(New Action(Of GasRequestCoreLog)(AddressOf attach_GasRequestCoreLogs), New Action(Of GasRequestCoreLog)(AddressOf detach_GasRequestCoreLogs))
        _GasTariffs = New EntitySet(Of GasTariff)(New Action(Of GasTariff)(AddressOf attach_GasTariffs), New Action(Of GasTariff)(AddressOf detach_GasTariffs))
        _UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(New Action(Of UserApplicationGasModule)(AddressOf attach_UserApplicationGasModules), New Action(Of UserApplicationGasModule)(AddressOf detach_UserApplicationGasModules))
        _GasModules = New EntitySet(Of GasModule)(New Action(Of GasModule)(AddressOf attach_GasModules), New Action(Of GasModule)(AddressOf detach_GasModules))
        _BI_GasUsageTypeTariffs = New EntitySet(Of BI_GasUsageTypeTariff)(New Action(Of BI_GasUsageTypeTariff)(AddressOf attach_BI_GasUsageTypeTariffs), New Action(Of BI_GasUsageTypeTariff)(AddressOf detach_BI_GasUsageTypeTariffs))
        ' The reference starts with no entity loaded or assigned, so the raw key can be set freely
        ' until a parent is attached or loaded.
        _BI_GasPipeType1 = Nothing
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasPipeType", DbType:="SmallInt")> _
    Public Property BI_GasPipeType() As System.Nullable(Of Short)
        Get
            Return Me._BI_GasPipeType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable Equals treats two Nothing values as equal, so re-clearing an empty key
            ' raises no events.
            If (Me._BI_GasPipeType.Equals(value) = False) Then
                ' Changing only the key while a parent reference is held would split the key from
                ' the reference. The exception forces callers to go through BI_GasPipeType1, which
                ' updates both.
                If Me._BI_GasPipeType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_GasPipeType = value
                Me.SendPropertyChanged("BI_GasPipeType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasBaseStepTariffType", DbType:="SmallInt")> _
    Public Property MW_GasBaseStepTariffType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasBaseStepTariffType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_GasBaseStepTariffType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_GasBaseStepTariffType = value
                Me.SendPropertyChanged("MW_GasBaseStepTariffType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DEMIS_ecst_id", DbType:="Int")> _
    Public Property DEMIS_ecst_id() As System.Nullable(Of Integer)
        Get
            Return Me._DEMIS_ecst_id
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._DEMIS_ecst_id.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._DEMIS_ecst_id = value
                Me.SendPropertyChanged("DEMIS_ecst_id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasStepForTariffType", DbType:="SmallInt")> _
    Public Property MW_GasStepForTariffType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasStepForTariffType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_GasStepForTariffType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_GasStepForTariffType = value
                Me.SendPropertyChanged("MW_GasStepForTariffType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey and OtherKey state that each child's MW_GasTariffType column holds this row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_GasRequestCoreLog", Storage:="_GasRequestCoreLogs", ThisKey:="ID", OtherKey:="MW_GasTariffType")> _
    Public Property GasRequestCoreLogs() As EntitySet(Of GasRequestCoreLog)
        Get
            Return Me._GasRequestCoreLogs
        End Get
        Set(ByVal value As EntitySet(Of GasRequestCoreLog))
            ' Assign keeps the same EntitySet instance and only replaces its contents. The attach
            ' and detach callbacks wired in the constructor therefore stay in place.
            Me._GasRequestCoreLogs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_GasTariff", Storage:="_GasTariffs", ThisKey:="ID", OtherKey:="MW_GasTariffType")> _
    Public Property GasTariffs() As EntitySet(Of GasTariff)
        Get
            Return Me._GasTariffs
        End Get
        Set(ByVal value As EntitySet(Of GasTariff))
            Me._GasTariffs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="MW_GasTariffType")> _
    Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
        Get
            Return Me._UserApplicationGasModules
        End Get
        Set(ByVal value As EntitySet(Of UserApplicationGasModule))
            Me._UserApplicationGasModules.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="MW_GasTariffType")> _
    Public Property GasModules() As EntitySet(Of GasModule)
        Get
            Return Me._GasModules
        End Get
        Set(ByVal value As EntitySet(Of GasModule))
            Me._GasModules.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other four sets, the child column matched to ID here is MW_GasUsageTariff. The
    ''' callbacks for this set write the child's MW_GasTariffType reference rather than
    ''' MW_GasTariffType1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_BI_GasUsageTypeTariff", Storage:="_BI_GasUsageTypeTariffs", ThisKey:="ID", OtherKey:="MW_GasUsageTariff")> _
    Public Property BI_GasUsageTypeTariffs() As EntitySet(Of BI_GasUsageTypeTariff)
        Get
            Return Me._BI_GasUsageTypeTariffs
        End Get
        Set(ByVal value As EntitySet(Of BI_GasUsageTypeTariff))
            Me._BI_GasUsageTypeTariffs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasPipeType_MW_GasTariffType", Storage:="_BI_GasPipeType1", ThisKey:="BI_GasPipeType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_GasPipeType1() As BI_GasPipeType
        Get
            Return Me._BI_GasPipeType1.Entity
        End Get
        Set(ByVal value As BI_GasPipeType)
            Dim previousValue As BI_GasPipeType = Me._BI_GasPipeType1.Entity
            ' The block also runs for an equal value when nothing has been loaded or assigned yet,
            ' so assigning Nothing then still marks the reference assigned and empties the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_GasPipeType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before this object is removed from the old parent's
                ' MW_GasTariffTypes. A callback from that collection back into this setter then
                ' sees Nothing equal to Nothing on an assigned reference and stops.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasPipeType1.Entity = Nothing
                    previousValue.MW_GasTariffTypes.Remove(Me)
                End If
                Me._BI_GasPipeType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MW_GasTariffTypes.Add(Me)
                    ' The key is taken from the parent's ID; for example, a parent with ID 3 sets
                    ' _BI_GasPipeType to 3. The field is written directly, because the key's
                    ' setter would throw now that the reference is assigned.
                    Me._BI_GasPipeType = value.ID
                Else
                    Me._BI_GasPipeType = Nothing
                End If
                Me.SendPropertyChanged("BI_GasPipeType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The event is raised only when someone has subscribed. PropertyChangingEvent is the
        ' backing field that VB creates implicitly for the event.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A fresh args object carries the property name, unlike the shared empty changing args.
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ' Attach
    Private Sub attach_GasRequestCoreLogs(ByVal entity As GasRequestCoreLog)
        ' This runs when an item is added to GasRequestCoreLogs. This object is marked as
        ' changing, and the link is then handed to the child's own reference setter.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType1 = Me
    End Sub

    ' Detach
    Private Sub detach_GasRequestCoreLogs(ByVal entity As GasRequestCoreLog)
        Me.SendPropertyChanging()
        ' This runs when an item is removed from GasRequestCoreLogs and leaves the child with no
        ' tariff-type reference.
        entity.MW_GasTariffType1 = Nothing
    End Sub

    ' Attach
    Private Sub attach_GasTariffs(ByVal entity As GasTariff)
        ' Same pattern as the GasRequestCoreLogs callbacks, for items added to GasTariffs.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType1 = Me
    End Sub

    ' Detach
    Private Sub detach_GasTariffs(ByVal entity As GasTariff)
        ' Clears the reference of a GasTariff removed from the set.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType1 = Nothing
    End Sub

    ' Attach
    Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        ' This runs when a UserApplicationGasModule is added, pointing its reference at this row.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType1 = Me
    End Sub

    ' Detach
    Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        ' This runs when a UserApplicationGasModule is removed, clearing its reference.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType1 = Nothing
    End Sub

    ' Attach
    Private Sub attach_GasModules(ByVal entity As GasModule)
        ' This runs when a GasModule is added to GasModules, pointing its reference at this row.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType1 = Me
    End Sub

    ' Detach
    Private Sub detach_GasModules(ByVal entity As GasModule)
        ' This runs when a GasModule is removed, clearing its reference.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType1 = Nothing
    End Sub

    ' Attach
    Private Sub attach_BI_GasUsageTypeTariffs(ByVal entity As BI_GasUsageTypeTariff)
        ' The child property written here is MW_GasTariffType, matching the MW_GasUsageTariff key
        ' named in this set's association.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType = Me
    End Sub

    ' Detach
    Private Sub detach_BI_GasUsageTypeTariffs(ByVal entity As BI_GasUsageTypeTariff)
        ' Clears the same MW_GasTariffType reference when an item leaves BI_GasUsageTypeTariffs.
        Me.SendPropertyChanging()
        entity.MW_GasTariffType = Nothing
    End Sub
End Class
