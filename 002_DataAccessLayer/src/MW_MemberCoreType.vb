' LINQ to SQL entity for rows of dbo.MW_MemberCoreType, with a SmallInt primary key, an optional
' description of up to 250 characters, and nine one-to-many child collections whose
' MW_MemberCoreType column matches this ID. Scalar setters raise PropertyChanging before storing a
' new value and PropertyChanged after it, and only when the value really differs, so a change
' tracker sees each real edit once. Each child collection is an EntitySet created in the
' constructor with attach and detach callbacks. Those callbacks set or clear the child's
' MW_MemberCoreType1 reference, so both ends of the link stay in step when items are added or
' removed.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Table(Name:="dbo.MW_MemberCoreType")>  _
Partial Public Class MW_MemberCoreType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notification, so no
    ''' event-args object is allocated per assignment. The empty name does not tie the notice to a
    ''' specific property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing store for the primary key column, read and written through the ID property.
    ''' </summary>
    Private _ID As Short
    
    ''' <summary>
    ''' Backing store for Description. The column is not declared NOT NULL, so Nothing is a valid
    ''' stored value.
    ''' </summary>
    Private _Description As String
    
    ''' <summary>
    ''' Each EntitySet field below holds the rows of one child table that point back to this type.
    ''' The fields are assigned once in the constructor and never replaced, because the setters go
    ''' through Assign instead.
    ''' </summary>
    Private _BI_IssuingBasics As EntitySet(Of BI_IssuingBasic)
    
    Private _BI_LicenseTypes As EntitySet(Of BI_LicenseType)
    
    Private _TaskTemplates As EntitySet(Of TaskTemplate)
    
    Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)
    
    Private _MW_MemberTasks As EntitySet(Of MW_MemberTask)
    
    Private _MemberCoreSanadExceptionTemplates As EntitySet(Of MemberCoreSanadExceptionTemplate)
    
    Private _BI_TariffGroupMembers As EntitySet(Of BI_TariffGroupMember)
    
    Private _OwnerComplainants As EntitySet(Of OwnerComplainant)
    
    Private _MemberCores As EntitySet(Of MemberCore)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    #End Region
    
    Public Sub New()
        MyBase.New
        ' Each set gets a pair of callbacks that run when an entity enters or leaves it. Without
        ' them, adding a child to the collection would not update the child's own reference to
        ' this parent.
        Me._BI_IssuingBasics = New EntitySet(Of BI_IssuingBasic)(AddressOf Me.attach_BI_IssuingBasics, AddressOf Me.detach_BI_IssuingBasics)
        Me._BI_LicenseTypes = New EntitySet(Of BI_LicenseType)(AddressOf Me.attach_BI_LicenseTypes, AddressOf Me.detach_BI_LicenseTypes)
        Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
        Me._TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf Me.attach_TaskTemplateHistories, AddressOf Me.detach_TaskTemplateHistories)
        Me._MW_MemberTasks = New EntitySet(Of MW_MemberTask)(AddressOf Me.attach_MW_MemberTasks, AddressOf Me.detach_MW_MemberTasks)
        Me._MemberCoreSanadExceptionTemplates = New EntitySet(Of MemberCoreSanadExceptionTemplate)(AddressOf Me.attach_MemberCoreSanadExceptionTemplates, AddressOf Me.detach_MemberCoreSanadExceptionTemplates)
        Me._BI_TariffGroupMembers = New EntitySet(Of BI_TariffGroupMember)(AddressOf Me.attach_BI_TariffGroupMembers, AddressOf Me.detach_BI_TariffGroupMembers)
        Me._OwnerComplainants = New EntitySet(Of OwnerComplainant)(AddressOf Me.attach_OwnerComplainants, AddressOf Me.detach_OwnerComplainants)
        Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
        ' OnCreated runs last, so a partial implementation can already use every collection built
        ' above.
        Me.OnCreated
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' The equality guard means that assigning the current value, such as 7 over 7, raises
            ' no events and so does not mark the entity as changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Nothing over Nothing is no change, but "" over Nothing and "abc" over "ABC" both
            ' count as changes and notify.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The association links this entity's ID to the MW_MemberCoreType column on each
    ''' BI_IssuingBasic row. The other associations below follow the same key pairing for their own
    ''' child tables.
    ''' </summary>
    <Association(Name:="MW_MemberCoreType_BI_IssuingBasic", Storage:="_BI_IssuingBasics", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property BI_IssuingBasics() As EntitySet(Of BI_IssuingBasic)
        Get
            Return Me._BI_IssuingBasics
        End Get
        Set
            ' Assign replaces the contents of the existing set, so the attach and detach callbacks
            ' fire for each item added or removed.
            Me._BI_IssuingBasics.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_BI_LicenseType", Storage:="_BI_LicenseTypes", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property BI_LicenseTypes() As EntitySet(Of BI_LicenseType)
        Get
            Return Me._BI_LicenseTypes
        End Get
        Set
            Me._BI_LicenseTypes.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
        Get
            Return Me._TaskTemplates
        End Get
        Set
            Me._TaskTemplates.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
        Get
            Return Me._TaskTemplateHistories
        End Get
        Set
            Me._TaskTemplateHistories.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_MW_MemberTask", Storage:="_MW_MemberTasks", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property MW_MemberTasks() As EntitySet(Of MW_MemberTask)
        Get
            Return Me._MW_MemberTasks
        End Get
        Set
            Me._MW_MemberTasks.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_MemberCoreSanadExceptionTemplate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property MemberCoreSanadExceptionTemplates() As EntitySet(Of MemberCoreSanadExceptionTemplate)
        Get
            Return Me._MemberCoreSanadExceptionTemplates
        End Get
        Set
            Me._MemberCoreSanadExceptionTemplates.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_BI_TariffGroupMember", Storage:="_BI_TariffGroupMembers", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property BI_TariffGroupMembers() As EntitySet(Of BI_TariffGroupMember)
        Get
            Return Me._BI_TariffGroupMembers
        End Get
        Set
            Me._BI_TariffGroupMembers.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_OwnerComplainant", Storage:="_OwnerComplainants", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property OwnerComplainants() As EntitySet(Of OwnerComplainant)
        Get
            Return Me._OwnerComplainants
        End Get
        Set
            Me._OwnerComplainants.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_MemberCoreType_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_MemberCoreType")>  _
    Public Property MemberCores() As EntitySet(Of MemberCore)
        Get
            Return Me._MemberCores
        End Get
        Set
            Me._MemberCores.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Change-tracking listeners subscribe here, and SendPropertyChanging raises it before any
    ''' field is overwritten.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate that Visual Basic creates for the event. The
    ''' check skips raising when no listener is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing notice, this allocates new args on each call so listeners learn which
    ''' property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the BI_IssuingBasics set when an entity is added. It announces a pending change on
    ''' this parent, then points the child back at this instance.
    ''' </summary>
    Private Sub attach_BI_IssuingBasics(ByVal entity As BI_IssuingBasic)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Called when an entity leaves the set. It clears the child's back reference instead of
    ''' deleting the child.
    ''' </summary>
    Private Sub detach_BI_IssuingBasics(ByVal entity As BI_IssuingBasic)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same attach pattern as above, for license types added to this type's collection.
    ''' </summary>
    Private Sub attach_BI_LicenseTypes(ByVal entity As BI_LicenseType)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the license type's back reference on removal from the collection.
    ''' </summary>
    Private Sub detach_BI_LicenseTypes(ByVal entity As BI_LicenseType)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Links a newly added task template back to this instance.
    ''' </summary>
    Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the task template's back reference on removal.
    ''' </summary>
    Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Links a newly added task template history entry back to this instance.
    ''' </summary>
    Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the history entry's back reference on removal.
    ''' </summary>
    Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Links a newly added member task back to this instance.
    ''' </summary>
    Private Sub attach_MW_MemberTasks(ByVal entity As MW_MemberTask)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the member task's back reference on removal.
    ''' </summary>
    Private Sub detach_MW_MemberTasks(ByVal entity As MW_MemberTask)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Links a newly added exception template back to this instance.
    ''' </summary>
    Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the exception template's back reference on removal.
    ''' </summary>
    Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Links a newly added tariff group member back to this instance.
    ''' </summary>
    Private Sub attach_BI_TariffGroupMembers(ByVal entity As BI_TariffGroupMember)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the tariff group member's back reference on removal.
    ''' </summary>
    Private Sub detach_BI_TariffGroupMembers(ByVal entity As BI_TariffGroupMember)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Links a newly added owner complainant back to this instance.
    ''' </summary>
    Private Sub attach_OwnerComplainants(ByVal entity As OwnerComplainant)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the owner complainant's back reference on removal.
    ''' </summary>
    Private Sub detach_OwnerComplainants(ByVal entity As OwnerComplainant)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Links a newly added MemberCore back to this instance. As with every attach callback here,
    ''' the changing notice fires on the parent before the child is touched.
    ''' </summary>
    Private Sub attach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the MemberCore's back reference when it leaves the set, so the child no longer points
    ''' at this instance.
    ''' </summary>
    Private Sub detach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_MemberCoreType1 = Nothing
    End Sub
End Class
