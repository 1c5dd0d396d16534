' Maps three lookup tables to LINQ to SQL entity classes, each with a SmallInt key, text columns
' and one or more one-to-many child collections. When LINQ to SQL loads rows it writes the private
' fields named by each Column's Storage directly, so loading raises no events. Application code
' that sets a property goes through a setter that ignores equal values and otherwise raises
' PropertyChanging before the write and PropertyChanged after it, which is how a DataContext
' learns that an entity is dirty. Each child collection is an EntitySet built in the constructor
' with a pair of callbacks: adding a child points the child's back-reference at the parent, and
' removing it clears that reference, so both ends of the relation stay in step. All three classes
' follow the same pattern with different columns and children.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
''' <summary>
''' The Table attribute binds this class to dbo.MW_MemberSanadValue, and the class is the parent
''' side of seven one-to-many relations that are all keyed on ID.
''' </summary>
<Table(Name:="dbo.MW_MemberSanadValue")> _
Public Class MW_MemberSanadValue
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args instance with an empty property name is reused for every PropertyChanging
    ''' raise in this class, so notifying before a write allocates nothing; listeners therefore
    ''' cannot tell from these args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _SanadTitle As String

    ''' <summary>
    ''' Each EntitySet field holds the children whose foreign key matches ID; the sets are created
    ''' once in the constructor and never replaced, because the property setters copy into them with
    ''' Assign.
    ''' </summary>
    Private _BI_DisjunctionSanadTypes As EntitySet(Of BI_DisjunctionSanadType)

    Private _MemberCoreActivityRequestSanads As EntitySet(Of MemberCoreActivityRequestSanad)

    Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)

    Private _BI_MemberSanadTypes As EntitySet(Of BI_MemberSanadType)

    Private _BI_MemberSanadTariffs As EntitySet(Of BI_MemberSanadTariff)

    Private _MemberCoreSpecializationSanadTotals As EntitySet(Of MemberCoreSpecializationSanadTotal)

    Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)

    ''' <summary>
    ''' The constructor must create every EntitySet before LINQ to SQL or callers touch the
    ''' collection properties, since the getters return the fields without any null check.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' The two AddressOf arguments are the add and remove callbacks; the EntitySet invokes the
        ' first when a child enters the set and the second when it leaves, keeping the child's
        ' back-reference consistent without callers setting it by hand.
        Me._BI_DisjunctionSanadTypes = New EntitySet(Of BI_DisjunctionSanadType)(AddressOf Me.attach_BI_DisjunctionSanadTypes, AddressOf Me.detach_BI_DisjunctionSanadTypes)
        Me._MemberCoreActivityRequestSanads = New EntitySet(Of MemberCoreActivityRequestSanad)(AddressOf Me.attach_MemberCoreActivityRequestSanads, AddressOf Me.detach_MemberCoreActivityRequestSanads)
        Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
        Me._BI_MemberSanadTypes = New EntitySet(Of BI_MemberSanadType)(AddressOf Me.attach_BI_MemberSanadTypes, AddressOf Me.detach_BI_MemberSanadTypes)
        Me._BI_MemberSanadTariffs = New EntitySet(Of BI_MemberSanadTariff)(AddressOf Me.attach_BI_MemberSanadTariffs, AddressOf Me.detach_BI_MemberSanadTariffs)
        Me._MemberCoreSpecializationSanadTotals = New EntitySet(Of MemberCoreSpecializationSanadTotal)(AddressOf Me.attach_MemberCoreSpecializationSanadTotals, AddressOf Me.detach_MemberCoreSpecializationSanadTotals)
        Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
    End Sub

    ''' <summary>
    ''' IsPrimaryKey makes ID the identity LINQ to SQL uses to track this row; Short matches
    ''' SmallInt, so valid keys run from -32768 to 32767.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Setting the same value does nothing: assigning 5 when ID is already 5 raises no
            ' events and marks nothing as changed, while going from 5 to 6 raises
            ' PropertyChanging, stores 6, then raises PropertyChanged("ID").
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' String.Equals treats two Nothing values as equal but Nothing and an empty string as
            ' different, so changing Description from Nothing to "" still counts as a change. The
            ' order matters because PropertyChanging must fire while the old value is still in the
            ' field.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_SanadTitle", DbType:="NVarChar(250)")> _
    Public Property SanadTitle() As String
        Get
            Return Me._SanadTitle
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SanadTitle, value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadTitle = value
                Me.SendPropertyChanged("SanadTitle")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey ID is compared with the child's MW_MemberSanadValue member, while the callbacks
    ''' below set the child's MW_MemberSanadValue1 member; both names belong to the child class.
    ''' </summary>
    <Association(Name:="MW_MemberSanadValue_BI_DisjunctionSanadType", Storage:="_BI_DisjunctionSanadTypes", ThisKey:="ID", OtherKey:="MW_MemberSanadValue")> _
    Public Property BI_DisjunctionSanadTypes() As EntitySet(Of BI_DisjunctionSanadType)
        Get
            Return Me._BI_DisjunctionSanadTypes
        End Get
        Set(ByVal value As EntitySet(Of BI_DisjunctionSanadType))
            ' Assign loads the given items into the existing set instead of replacing the field,
            ' so the attach and detach callbacks wired in the constructor stay in place.
            Me._BI_DisjunctionSanadTypes.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberSanadValue_MemberCoreActivityRequestSanad", Storage:="_MemberCoreActivityRequestSanads", ThisKey:="ID", OtherKey:="MW_MemberSanadValue")> _
    Public Property MemberCoreActivityRequestSanads() As EntitySet(Of MemberCoreActivityRequestSanad)
        Get
            Return Me._MemberCoreActivityRequestSanads
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreActivityRequestSanad))
            Me._MemberCoreActivityRequestSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberSanadValue_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="MW_MemberSanadValue")> _
    Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
        Get
            Return Me._MemberCoreTariffSanads
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreTariffSanad))
            Me._MemberCoreTariffSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberSanadValue_BI_MemberSanadType", Storage:="_BI_MemberSanadTypes", ThisKey:="ID", OtherKey:="MW_MemberSanadValue")> _
    Public Property BI_MemberSanadTypes() As EntitySet(Of BI_MemberSanadType)
        Get
            Return Me._BI_MemberSanadTypes
        End Get
        Set(ByVal value As EntitySet(Of BI_MemberSanadType))
            Me._BI_MemberSanadTypes.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberSanadValue_BI_MemberSanadTariff", Storage:="_BI_MemberSanadTariffs", ThisKey:="ID", OtherKey:="MW_MemberSanadValue")> _
    Public Property BI_MemberSanadTariffs() As EntitySet(Of BI_MemberSanadTariff)
        Get
            Return Me._BI_MemberSanadTariffs
        End Get
        Set(ByVal value As EntitySet(Of BI_MemberSanadTariff))
            Me._BI_MemberSanadTariffs.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberSanadValue_MemberCoreSpecializationSanadTotal", Storage:="_MemberCoreSpecializationSanadTotals", ThisKey:="ID", OtherKey:="MW_MemberSanadValue")> _
    Public Property MemberCoreSpecializationSanadTotals() As EntitySet(Of MemberCoreSpecializationSanadTotal)
        Get
            Return Me._MemberCoreSpecializationSanadTotals
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSpecializationSanadTotal))
            Me._MemberCoreSpecializationSanadTotals.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberSanadValue_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MW_MemberSanadValue")> _
    Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
        Get
            Return Me._MemberCoreSpecializationSanads
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSpecializationSanad))
            Me._MemberCoreSpecializationSanads.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' A DataContext subscribes to PropertyChanging to take a snapshot of an entity before its
    ''' first modification; PropertyChanged serves data binding and any other listeners.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected Overridable lets a derived class intercept notifications; every setter and every
    ''' attach or detach callback in this class goes through here.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The event is raised only when a handler is subscribed; PropertyChangingEvent is the
        ' hidden delegate field that Visual Basic creates for the PropertyChanging event.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' With no subscriber this also skips allocating a PropertyChangedEventArgs; unlike the
        ' changing event, this one carries the name of the property that changed.
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' The EntitySet calls this when a child is added; the parent first announces a change, then
    ''' sets the child's MW_MemberSanadValue1 to this instance so the child's side of the relation
    ''' points back here.
    ''' </summary>
    Private Sub attach_BI_DisjunctionSanadTypes(ByVal entity As BI_DisjunctionSanadType)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Me
    End Sub

    ''' <summary>
    ''' The EntitySet calls this when a child leaves the set; setting MW_MemberSanadValue1 to
    ''' Nothing breaks the child's link, so a removed child no longer refers to this row.
    ''' </summary>
    Private Sub detach_BI_DisjunctionSanadTypes(ByVal entity As BI_DisjunctionSanadType)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Nothing
    End Sub

    ''' <summary>
    ''' The remaining callback pairs follow the same rule: on add, announce a change and point the
    ''' child here; on remove, announce and clear. Each pair must stay matched with its EntitySet in
    ''' the constructor.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequestSanads(ByVal entity As MemberCoreActivityRequestSanad)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequestSanads(ByVal entity As MemberCoreActivityRequestSanad)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Nothing
    End Sub

    Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Me
    End Sub

    Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Nothing
    End Sub

    Private Sub attach_BI_MemberSanadTypes(ByVal entity As BI_MemberSanadType)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Me
    End Sub

    Private Sub detach_BI_MemberSanadTypes(ByVal entity As BI_MemberSanadType)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Nothing
    End Sub

    Private Sub attach_BI_MemberSanadTariffs(ByVal entity As BI_MemberSanadTariff)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Me
    End Sub

    Private Sub detach_BI_MemberSanadTariffs(ByVal entity As BI_MemberSanadTariff)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging()
        entity.MW_MemberSanadValue1 = Nothing
    End Sub
End Class

''' <summary>
''' Maps dbo.MW_MemberScore, a lookup with ID and Description and one child collection of
''' BI_MemberScoreSanadType rows, using the same notify-before and notify-after setters.
''' </summary>
<Table(Name:="dbo.MW_MemberScore")> _
Public Class MW_MemberScore
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Each entity class keeps its own shared empty args instance; the instance is not shared
    ''' across classes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BI_MemberScoreSanadTypes As EntitySet(Of BI_MemberScoreSanadType)

    Public Sub New()
        MyBase.New()
        ' This class has a single EntitySet, wired to the callback pair at the end of the class.
        Me._BI_MemberScoreSanadTypes = New EntitySet(Of BI_MemberScoreSanadType)(AddressOf Me.attach_BI_MemberScoreSanadTypes, AddressOf Me.detach_BI_MemberScoreSanadTypes)
    End Sub

    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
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

    ''' <summary>
    ''' Children belong here when their MW_MemberScore member equals this ID; the callbacks maintain
    ''' the child's separate MW_MemberScore1 member.
    ''' </summary>
    <Association(Name:="MW_MemberScore_BI_MemberScoreSanadType", Storage:="_BI_MemberScoreSanadTypes", ThisKey:="ID", OtherKey:="MW_MemberScore")> _
    Public Property BI_MemberScoreSanadTypes() As EntitySet(Of BI_MemberScoreSanadType)
        Get
            Return Me._BI_MemberScoreSanadTypes
        End Get
        Set(ByVal value As EntitySet(Of BI_MemberScoreSanadType))
            Me._BI_MemberScoreSanadTypes.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Adding a child raises this score's PropertyChanging with the empty name, then points the
    ''' child's MW_MemberScore1 at this score.
    ''' </summary>
    Private Sub attach_BI_MemberScoreSanadTypes(ByVal entity As BI_MemberScoreSanadType)
        Me.SendPropertyChanging()
        entity.MW_MemberScore1 = Me
    End Sub

    ''' <summary>
    ''' Removing a child announces the change first, then sets MW_MemberScore1 to Nothing so the
    ''' child no longer references this score.
    ''' </summary>
    Private Sub detach_BI_MemberScoreSanadTypes(ByVal entity As BI_MemberScoreSanadType)
        Me.SendPropertyChanging()
        entity.MW_MemberScore1 = Nothing
    End Sub
End Class

''' <summary>
''' Maps dbo.MW_MissionStatuse, with ID, Description, EntityCode and the MemberCoreInMissionDetail
''' rows that reference each status.
''' </summary>
<Table(Name:="dbo.MW_MissionStatuse")> _
Public Class MW_MissionStatuse
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _EntityCode As String

    Private _MemberCoreInMissionDetails As EntitySet(Of MemberCoreInMissionDetail)

    Public Sub New()
        MyBase.New()
        Me._MemberCoreInMissionDetails = New EntitySet(Of MemberCoreInMissionDetail)(AddressOf Me.attach_MemberCoreInMissionDetails, AddressOf Me.detach_MemberCoreInMissionDetails)
    End Sub

    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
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

    ''' <summary>
    ''' EntityCode is a nullable NVarChar(50) column; its guard is an ordinal comparison, so
    ''' changing "a" to "A" counts as a change and raises both events.
    ''' </summary>
    <Column(Storage:="_EntityCode", DbType:="NVarChar(50)")> _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EntityCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The child's MW_MissionStatuse member is matched against ID, while the callbacks below
    ''' maintain the child's MW_MissionStatuse1 reference.
    ''' </summary>
    <Association(Name:="MW_MissionStatuse_MemberCoreInMissionDetail", Storage:="_MemberCoreInMissionDetails", ThisKey:="ID", OtherKey:="MW_MissionStatuse")> _
    Public Property MemberCoreInMissionDetails() As EntitySet(Of MemberCoreInMissionDetail)
        Get
            Return Me._MemberCoreInMissionDetails
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreInMissionDetail))
            Me._MemberCoreInMissionDetails.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Adding a detail row announces a change on this status, then points the detail's
    ''' MW_MissionStatuse1 back here.
    ''' </summary>
    Private Sub attach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        Me.SendPropertyChanging()
        entity.MW_MissionStatuse1 = Me
    End Sub

    ''' <summary>
    ''' Removing a detail row clears its MW_MissionStatuse1 so the detail no longer refers to this
    ''' status.
    ''' </summary>
    Private Sub detach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        Me.SendPropertyChanging()
        entity.MW_MissionStatuse1 = Nothing
    End Sub
End Class
