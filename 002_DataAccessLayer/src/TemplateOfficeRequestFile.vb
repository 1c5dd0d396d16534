' Maps one row of dbo.TemplateOfficeRequestFile for LINQ to SQL: an identity key, two text
' columns, and six nullable foreign-key columns, each paired with an EntityRef that holds the
' related object. Each foreign key can be changed in two ways: through the raw key property, or
' through the association property whose name ends in 1. The raw setter refuses once its reference
' has been loaded or assigned. The association setter keeps the related object, the key field and
' the related object's TemplateOfficeRequestFiles collection in agreement. Every write raises
' PropertyChanging before the change and PropertyChanged after it.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Linq.Expressions
Imports System.ComponentModel

<Table(Name:="dbo.TemplateOfficeRequestFile")>  _
Public Class TemplateOfficeRequestFile
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared, name-less arguments are reused for every PropertyChanging event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    ''' <summary>
    ''' This is the raw key behind BI_ProjectReqType1. It and the other nullable key fields below
    ''' hold Nothing when no related row is set.
    ''' </summary>
    Private _BI_ProjectReqType As System.Nullable(Of Integer)
    
    Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
    
    Private _Description As String
    
    Private _Comment As String
    
    Private _MW_TaskTemplateNecessary As System.Nullable(Of Short)
    
    Private _TemplateOfficeRequestFileHistory As System.Nullable(Of Integer)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Each EntityRef holds the related object for one key field above. An empty EntityRef has no
    ''' loaded or assigned value, and that is what lets the matching raw key setter run.
    ''' </summary>
    Private _MW_BaseGroupProjectType1 As System.Data.Linq.EntityRef(Of MW_BaseGroupProjectType)
    
    Private _MW_MemberCourse1 As System.Data.Linq.EntityRef(Of MW_MemberCourse)
    
    Private _MW_TaskTemplateNecessary1 As System.Data.Linq.EntityRef(Of MW_TaskTemplateNecessary)
    
    Private _TemplateOfficeRequestFileHistory1 As System.Data.Linq.EntityRef(Of TemplateOfficeRequestFileHistory)
    
    Private _MW_MemberTask1 As System.Data.Linq.EntityRef(Of MW_MemberTask)
    
    Private _BI_ProjectReqType1 As System.Data.Linq.EntityRef(Of BI_ProjectReqType)
    
    Public Sub New()
        MyBase.New
        ' Every reference starts empty, so a new instance can take keys through the raw properties
        ' until an association is assigned.
        Me._MW_BaseGroupProjectType1 = New System.Data.Linq.EntityRef(Of MW_BaseGroupProjectType)()
        Me._MW_MemberCourse1 = New System.Data.Linq.EntityRef(Of MW_MemberCourse)()
        Me._MW_TaskTemplateNecessary1 = New System.Data.Linq.EntityRef(Of MW_TaskTemplateNecessary)()
        Me._TemplateOfficeRequestFileHistory1 = New System.Data.Linq.EntityRef(Of TemplateOfficeRequestFileHistory)()
        Me._MW_MemberTask1 = New System.Data.Linq.EntityRef(Of MW_MemberTask)()
        Me._BI_ProjectReqType1 = New System.Data.Linq.EntityRef(Of BI_ProjectReqType)()
    End Sub
    
    ''' <summary>
    ''' The database generates this identity value, and AutoSync.OnInsert reads it back into _ID
    ''' after the row is inserted. Until then it stays at the Integer default of 0 unless set.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Column(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
    Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and otherwise compares the
            ' values. Setting 5 over 5, or Nothing over Nothing, therefore does nothing.
            If (Me._BI_ProjectReqType.Equals(value) = false) Then
                ' Once the BI_ProjectReqType object is loaded or assigned, the key may only change
                ' through BI_ProjectReqType1, so that the key and the object cannot disagree. The
                ' exception is thrown before any event fires and before the field is touched.
                If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
    Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
        Get
            Return Me._MW_BaseGroupProjectType
        End Get
        Set
            ' Same guard as BI_ProjectReqType: a differing key is rejected while
            ' MW_BaseGroupProjectType1 holds a loaded or assigned value.
            If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
                If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_BaseGroupProjectType = value
                Me.SendPropertyChanged("MW_BaseGroupProjectType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Nothing and an empty string count as different values here, so a change between them
            ' raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column mapping allows 2500 characters here against 250 for Description. The setter
    ''' itself enforces neither length.
    ''' </summary>
    <Column(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_TaskTemplateNecessary", DbType:="SmallInt")>  _
    Public Property MW_TaskTemplateNecessary() As System.Nullable(Of Short)
        Get
            Return Me._MW_TaskTemplateNecessary
        End Get
        Set
            ' This key setter, and the ones for TemplateOfficeRequestFileHistory, MW_MemberCourse
            ' and MW_MemberTask below, apply the same refuse-when-loaded rule against their own
            ' EntityRef.
            If (Me._MW_TaskTemplateNecessary.Equals(value) = false) Then
                If Me._MW_TaskTemplateNecessary1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_TaskTemplateNecessary = value
                Me.SendPropertyChanged("MW_TaskTemplateNecessary")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This key is an Integer, like BI_ProjectReqType, while the other three foreign keys are
    ''' Short.
    ''' </summary>
    <Column(Storage:="_TemplateOfficeRequestFileHistory", DbType:="Int")>  _
    Public Property TemplateOfficeRequestFileHistory() As System.Nullable(Of Integer)
        Get
            Return Me._TemplateOfficeRequestFileHistory
        End Get
        Set
            If (Me._TemplateOfficeRequestFileHistory.Equals(value) = false) Then
                If Me._TemplateOfficeRequestFileHistory1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._TemplateOfficeRequestFileHistory = value
                Me.SendPropertyChanged("TemplateOfficeRequestFileHistory")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey names the local key property and OtherKey the related object's ID. IsForeignKey
    ''' marks this side as the one that stores the key.
    ''' </summary>
    <Association(Name:="MW_BaseGroupProjectType_TemplateOfficeRequestFile", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
        Get
            Return Me._MW_BaseGroupProjectType1.Entity
        End Get
        Set
            ' The old object is captured before any change so that it can be told to drop this
            ' entity from its collection.
            Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
            ' The second test lets the setter run even when the value looks unchanged, as long as
            ' nothing has been loaded or assigned yet. For example, assigning Nothing on a new
            ' instance still enters, marks the reference as assigned, and from then on setting
            ' MW_BaseGroupProjectType directly throws.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove is called. If the old object's
                    ' collection calls back into this setter with Nothing, the comparison above
                    ' then sees no change and returns instead of looping.
                    Me._MW_BaseGroupProjectType1.Entity = Nothing
                    previousValue.TemplateOfficeRequestFiles.Remove(Me)
                End If
                ' The reference is set before Add for the same reason: a callback from the new
                ' object's collection finds the value already in place and stops.
                Me._MW_BaseGroupProjectType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TemplateOfficeRequestFiles.Add(Me)
                    ' The key is copied into the backing field rather than through the
                    ' MW_BaseGroupProjectType property, whose guard would throw now that the
                    ' reference holds a value.
                    Me._MW_BaseGroupProjectType = value.ID
                Else
                    ' Clearing the object also clears the key, so the row carries a null foreign
                    ' key.
                    Me._MW_BaseGroupProjectType = CType(Nothing,System.Nullable(Of Short))
                End If
                ' Only the association name is announced. For example, assigning an object whose
                ' ID is 7 stores 7 in _MW_BaseGroupProjectType but raises PropertyChanged for
                ' MW_BaseGroupProjectType1 alone.
                Me.SendPropertyChanged("MW_BaseGroupProjectType1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_MemberCourse_TemplateOfficeRequestFile", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The sequence matches MW_BaseGroupProjectType1: detach from the old object, attach to
            ' the new one, then copy its ID into _MW_MemberCourse.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.TemplateOfficeRequestFiles.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TemplateOfficeRequestFiles.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_TaskTemplateNecessary_TemplateOfficeRequestFile", Storage:="_MW_TaskTemplateNecessary1", ThisKey:="MW_TaskTemplateNecessary", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_TaskTemplateNecessary1() As MW_TaskTemplateNecessary
        Get
            Return Me._MW_TaskTemplateNecessary1.Entity
        End Get
        Set
            Dim previousValue As MW_TaskTemplateNecessary = Me._MW_TaskTemplateNecessary1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_TaskTemplateNecessary1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' Clearing before Remove here has the same purpose as in MW_BaseGroupProjectType1:
                ' any callback with Nothing ends at the comparison.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_TaskTemplateNecessary1.Entity = Nothing
                    previousValue.TemplateOfficeRequestFiles.Remove(Me)
                End If
                Me._MW_TaskTemplateNecessary1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TemplateOfficeRequestFiles.Add(Me)
                    Me._MW_TaskTemplateNecessary = value.ID
                Else
                    Me._MW_TaskTemplateNecessary = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_TaskTemplateNecessary1")
            End If
        End Set
    End Property
    
    <Association(Name:="TemplateOfficeRequestFileHistory_TemplateOfficeRequestFile", Storage:="_TemplateOfficeRequestFileHistory1", ThisKey:="TemplateOfficeRequestFileHistory", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property TemplateOfficeRequestFileHistory1() As TemplateOfficeRequestFileHistory
        Get
            Return Me._TemplateOfficeRequestFileHistory1.Entity
        End Get
        Set
            Dim previousValue As TemplateOfficeRequestFileHistory = Me._TemplateOfficeRequestFileHistory1.Entity
            ' The same assignment rule applies. The first assignment on a new instance always
            ' enters and locks the raw TemplateOfficeRequestFileHistory setter.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._TemplateOfficeRequestFileHistory1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._TemplateOfficeRequestFileHistory1.Entity = Nothing
                    previousValue.TemplateOfficeRequestFiles.Remove(Me)
                End If
                Me._TemplateOfficeRequestFileHistory1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TemplateOfficeRequestFiles.Add(Me)
                    Me._TemplateOfficeRequestFileHistory = value.ID
                Else
                    ' Because this key is an Integer, Nothing is converted to Nullable(Of Integer)
                    ' rather than Nullable(Of Short).
                    Me._TemplateOfficeRequestFileHistory = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("TemplateOfficeRequestFileHistory1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_MemberTask_TemplateOfficeRequestFile", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' MW_MemberTask1 repeats the detach, attach and key-copy steps. Only _MW_MemberTask
            ' changes, and only MW_MemberTask1 is announced.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.TemplateOfficeRequestFiles.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TemplateOfficeRequestFiles.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    <Association(Name:="BI_ProjectReqType_TemplateOfficeRequestFile", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            ' This is the last association setter. Its key, _BI_ProjectReqType, is written
            ' directly for the same reason as the others.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.TemplateOfficeRequestFiles.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TemplateOfficeRequestFiles.Add(Me)
                    Me._BI_ProjectReqType = value.ID
                Else
                    Me._BI_ProjectReqType = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This is called before every field write and before an association is unlinked or linked. It
    ''' raises only when someone has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new argument object carrying the property's name is built for each call, unlike the shared
    ''' empty one used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
