' Maps four lookup tables for LINQ to SQL, each row a SmallInt primary key and an optional
' description of up to 250 characters, and keeps the one-to-many child collections tied to each
' row consistent in memory. Scalar setters raise PropertyChanging before the field is written and
' PropertyChanged after it, and only when the value really differs, so a DataContext tracking the
' object sees the change. Each child collection is an EntitySet built with attach and detach
' callbacks. Adding a child makes the set call the attach callback, which points the child's
' back-reference at the parent, and removing it clears that reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports Persia

''' <summary>
''' The row's ID is the key that the MemberProfile and MemberCoreInfo rows refer to through their
''' MW_Duty column.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_Duty")>  _
Public Class MW_Duty
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise, so no
    ''' arguments object is allocated per change and handlers cannot tell which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    ''' <summary>
    ''' Created once in the constructor and never replaced; the property setter only changes its
    ''' contents.
    ''' </summary>
    Private _MemberProfiles As EntitySet(Of MemberProfile)
    
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
    
    ''' <summary>
    ''' The callbacks are wired here because EntitySet takes them only at construction, so every
    ''' instance syncs back-references from the start.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Comparing the Short values skips notification when nothing changes; setting ID to 3
            ' when it is already 3 raises no events and leaves the tracker untouched.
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
            ' The shared String.Equals accepts Nothing on either side; with _Description = Nothing
            ' and value = "", it returns False, so both events are raised even though neither
            ' holds text.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey and OtherKey join this row's ID to the child's MW_Duty column, so the set holds the
    ''' children whose MW_Duty equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Duty_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="MW_Duty")>  _
    Public Property MemberProfiles() As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set
            ' Assign copies the given items into the existing set instead of swapping the
            ' reference, so the attach and detach callbacks still run for entities that enter or
            ' leave.
            Me._MemberProfiles.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Duty_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MW_Duty")>  _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Tests the hidden backing delegate that VB creates for the event, so the raise is skipped
        ' while no handler is subscribed.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' A fresh arguments object carrying the property name is created only when a handler
            ' is present.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a profile is added. The parent announces a change first so the
    ''' tracker records it before the child's reference is redirected here.
    ''' </summary>
    Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.MW_Duty1 = Me
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a profile is removed; it clears the child's back-reference
    ''' after announcing the change on the parent.
    ''' </summary>
    Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.MW_Duty1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.MW_Duty1 = Me
    End Sub
    
    ''' <summary>
    ''' Same pattern as the profile detach, for the second child collection.
    ''' </summary>
    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.MW_Duty1 = Nothing
    End Sub
End Class

''' <summary>
''' Same pattern as MW_Duty with a single child collection, PersonelAgent, linked through that
''' table's MW_EmployementType column.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_EmployementType")>  _
Public Class MW_EmployementType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _PersonelAgents As EntitySet(Of PersonelAgent)
    
    Public Sub New()
        MyBase.New
        ' The one EntitySet gets its attach and detach callbacks here.
        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Repeated writes of the same ID raise nothing; only a different value fires the
            ' Changing then Changed pair.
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
            ' Nothing and an empty string count as different here, just as in the other lookup
            ' classes.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Children whose MW_EmployementType value equals this row's ID belong to this set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_EmployementType_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="MW_EmployementType")>  _
    Public Property PersonelAgents() As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set
            ' Fills the existing set from the given sequence so the attach and detach callbacks
            ' keep each agent's back-reference correct.
            Me._PersonelAgents.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' Reuses the shared empty-name arguments rather than creating one per call.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Points a newly added agent at this row through MW_EmployementType1, after signalling that
    ''' this parent is changing.
    ''' </summary>
    Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_EmployementType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears MW_EmployementType1 on an agent that leaves the set.
    ''' </summary>
    Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_EmployementType1 = Nothing
    End Sub
End Class

''' <summary>
''' Lookup table whose ID groups ESILog rows through their MW_ESILogType column, with the same
''' notify-then-write setters.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ESILogType")>  _
Public Class MW_ESILogType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _ESILogs As EntitySet(Of ESILog)
    
    Public Sub New()
        MyBase.New
        ' Without these callbacks, adding a log to the set would not update the log's
        ' MW_ESILogType1 reference.
        Me._ESILogs = New EntitySet(Of ESILog)(AddressOf Me.attach_ESILogs, AddressOf Me.detach_ESILogs)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
    
    ''' <summary>
    ''' The join runs from this row's ID to ESILog.MW_ESILogType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESILogType_ESILog", Storage:="_ESILogs", ThisKey:="ID", OtherKey:="MW_ESILogType")>  _
    Public Property ESILogs() As EntitySet(Of ESILog)
        Get
            Return Me._ESILogs
        End Get
        Set
            ' Keeps the same EntitySet instance and changes only its contents.
            Me._ESILogs.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Raises PropertyChanging on the parent before linking the log, so the change is seen first on
    ''' this side.
    ''' </summary>
    Private Sub attach_ESILogs(ByVal entity As ESILog)
        Me.SendPropertyChanging
        entity.MW_ESILogType1 = Me
    End Sub
    
    ''' <summary>
    ''' Unlinks a removed log by setting its MW_ESILogType1 to Nothing.
    ''' </summary>
    Private Sub detach_ESILogs(ByVal entity As ESILog)
        Me.SendPropertyChanging
        entity.MW_ESILogType1 = Nothing
    End Sub
End Class

''' <summary>
''' Lookup table referenced by BI_ProjectReqType rows through their MW_ESIPlanType column, built the
''' same way as the other three classes.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ESIPlanType")>  _
Public Class MW_ESIPlanType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _BI_ProjectReqTypes As EntitySet(Of BI_ProjectReqType)
    
    Public Sub New()
        MyBase.New
        ' The attach and detach callbacks keep each request type's MW_ESIPlanType1 reference
        ' consistent with membership in this set.
        Me._BI_ProjectReqTypes = New EntitySet(Of BI_ProjectReqType)(AddressOf Me.attach_BI_ProjectReqTypes, AddressOf Me.detach_BI_ProjectReqTypes)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
    
    ''' <summary>
    ''' Holds the request types whose MW_ESIPlanType matches this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIPlanType_BI_ProjectReqType", Storage:="_BI_ProjectReqTypes", ThisKey:="ID", OtherKey:="MW_ESIPlanType")>  _
    Public Property BI_ProjectReqTypes() As EntitySet(Of BI_ProjectReqType)
        Get
            Return Me._BI_ProjectReqTypes
        End Get
        Set
            ' Assign moves items in and out of the existing set, so the callbacks below fire for
            ' each one.
            Me._BI_ProjectReqTypes.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Skips building the arguments when no PropertyChanged handler is attached.
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Links a request type added to the set back to this row.
    ''' </summary>
    Private Sub attach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
        Me.SendPropertyChanging
        entity.MW_ESIPlanType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clears the link on a request type removed from the set.
    ''' </summary>
    Private Sub detach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
        Me.SendPropertyChanging
        entity.MW_ESIPlanType1 = Nothing
    End Sub
End Class
