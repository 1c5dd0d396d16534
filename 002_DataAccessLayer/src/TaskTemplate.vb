' Maps rows of dbo.TaskTemplate to objects for LINQ to SQL: an identity key, plain columns, and
' nine references to related entities. Every nullable key column has a partner navigation property
' backed by an EntityRef, and the two stay in step. The navigation setter writes the key field
' itself, while the key setter refuses to change once the reference has been loaded or assigned.
' Each mapped setter raises PropertyChanging before it writes and PropertyChanged after, which
' lets the data context track edits. The navigation setters also add this object to, or remove it
' from, the related entity's TaskTemplates collection so both sides agree in memory.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.TaskTemplate")> _
Public Class TaskTemplate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notification,
    ''' so raising it allocates nothing; listeners cannot learn from it which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _BI_GroupProjectType As System.Nullable(Of Short)

    Private _OfficeBase As System.Nullable(Of Decimal)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _MW_MemberDegree As System.Nullable(Of Short)

    Private _MW_MemberCoreType As System.Nullable(Of Short)

    ''' <summary>
    ''' Dates are held as strings rather than DateTime, matching the NChar(10) columns they map to.
    ''' </summary>
    Private _CreatedDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _MW_TaskTemplateNecessary As System.Nullable(Of Short)

    Private _TaskTemplateHistory As System.Nullable(Of Decimal)

    Private _BI_StructureType As System.Nullable(Of Integer)

    ''' <summary>
    ''' Each EntityRef field holds the related entity for one foreign key column and is the Storage
    ''' of the matching navigation property; its HasLoadedOrAssignedValue flag is what locks the
    ''' scalar key setter.
    ''' </summary>
    Private _BI_GroupProjectType1 As EntityRef(Of BI_GroupProjectType)

    Private _BI_StructureType1 As EntityRef(Of BI_StructureType)

    Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_TaskTemplateNecessary1 As EntityRef(Of MW_TaskTemplateNecessary)

    Private _OfficeBase1 As EntityRef(Of OfficeBase)

    Private _TaskTemplateHistory1 As EntityRef(Of TaskTemplateHistory)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)

    ''' <summary>
    ''' Every EntityRef starts empty here, so on an object built with this constructor the
    ''' navigation getters return Nothing until something is assigned, and the key setters are free
    ''' to change the raw key values.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_GroupProjectType1 = New EntityRef(Of BI_GroupProjectType)()
        Me._BI_StructureType1 = New EntityRef(Of BI_StructureType)()
        Me._MW_MemberCoreType1 = New EntityRef(Of MW_MemberCoreType)()
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
        Me._MW_TaskTemplateNecessary1 = New EntityRef(Of MW_TaskTemplateNecessary)()
        Me._OfficeBase1 = New EntityRef(Of OfficeBase)()
        Me._TaskTemplateHistory1 = New EntityRef(Of TaskTemplateHistory)()
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
        Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
    End Sub

    ''' <summary>
    ''' Identity primary key. Because IsDbGenerated is set, the value is left out of the INSERT, and
    ''' AutoSync.OnInsert makes the data context read the new identity back into _ID afterwards. For
    ''' example, a new object shows 0 until SubmitChanges, then the number the database assigned.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' Decimal is not nullable, so plain <> suffices; an equal value skips both
            ' notifications.
            If (Me._ID <> value) Then
                Me.SendPropertyChanging
                Me._ID = value
                ' Changed carries the property name, so listeners can tell which value moved.
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key column for the BI_GroupProjectType1 reference; the same guard pattern applies to the
    ''' other eight key columns that have a navigation partner.
    ''' </summary>
    <Column(Storage:="_BI_GroupProjectType", DbType:="SmallInt")> _
    Public Property BI_GroupProjectType() As System.Nullable(Of Short)
        Get
            Return Me._BI_GroupProjectType
        End Get
        Set(value As System.Nullable(Of Short))
            ' Nullable Equals treats Nothing and Nothing as equal, so only a real change reaches
            ' the guard and the events.
            If (Me._BI_GroupProjectType.Equals(value) = false) Then
                ' Once the reference is loaded or assigned, the raw key may no longer be set
                ' directly, so key and entity cannot drift apart. For example, after
                ' BI_GroupProjectType1 is set to a group with ID 4, assigning 5 here throws
                ' ForeignKeyReferenceAlreadyHasValueException; the key must then be changed
                ' through the navigation property.
                If Me._BI_GroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Changing is raised before the write so the change tracker can copy the original
                ' values; Changed follows once the new value is stored.
                Me.SendPropertyChanging
                Me._BI_GroupProjectType = value
                Me.SendPropertyChanged("BI_GroupProjectType")
            End If
        End Set
    End Property

    <Column(Storage:="_OfficeBase", DbType:="Decimal(30,0)")> _
    Public Property OfficeBase() As System.Nullable(Of Decimal)
        Get
            Return Me._OfficeBase
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._OfficeBase.Equals(value) = false) Then
                If Me._OfficeBase1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._OfficeBase = value
                Me.SendPropertyChanged("OfficeBase")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = false) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberDegree", DbType:="SmallInt")> _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberDegree.Equals(value) = false) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCoreType", DbType:="SmallInt")> _
    Public Property MW_MemberCoreType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreType
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreType.Equals(value) = false) Then
                If Me._MW_MemberCoreType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCoreType = value
                Me.SendPropertyChanged("MW_MemberCoreType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so the database pads shorter strings with spaces and values read
    ''' back carry the padding; String.Equals then sees "x" and a padded "x" as different.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are plain Int columns with no association here, so they have no lock
    ''' and can be set at any time.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same fixed-length NChar(10) storage as CreatedDate; nothing in this class sets either date.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_TaskTemplateNecessary", DbType:="SmallInt")> _
    Public Property MW_TaskTemplateNecessary() As System.Nullable(Of Short)
        Get
            Return Me._MW_TaskTemplateNecessary
        End Get
        Set(value As System.Nullable(Of Short))
            ' As with the other key columns, the guard runs before Changing is raised, so a
            ' rejected assignment throws without notifying any listener.
            If (Me._MW_TaskTemplateNecessary.Equals(value) = false) Then
                If Me._MW_TaskTemplateNecessary1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_TaskTemplateNecessary = value
                Me.SendPropertyChanged("MW_TaskTemplateNecessary")
            End If
        End Set
    End Property

    <Column(Storage:="_TaskTemplateHistory", DbType:="Decimal(18,0)")> _
    Public Property TaskTemplateHistory() As System.Nullable(Of Decimal)
        Get
            Return Me._TaskTemplateHistory
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._TaskTemplateHistory.Equals(value) = false) Then
                If Me._TaskTemplateHistory1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._TaskTemplateHistory = value
                Me.SendPropertyChanged("TaskTemplateHistory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int rather than SmallInt, so the matching navigation setter stores the related ID into a
    ''' Nullable(Of Integer).
    ''' </summary>
    <Column(Storage:="_BI_StructureType", DbType:="Int")> _
    Public Property BI_StructureType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_StructureType
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._BI_StructureType.Equals(value) = false) Then
                If Me._BI_StructureType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_StructureType = value
                Me.SendPropertyChanged("BI_StructureType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation property for the key BI_GroupProjectType: ThisKey names this class's column and
    ''' OtherKey the related entity's ID, and IsForeignKey marks this side as holding the key. The
    ''' eight associations after it follow the same steps.
    ''' </summary>
    <Association(Name:="BI_GroupProjectType_TaskTemplate", Storage:="_BI_GroupProjectType1", ThisKey:="BI_GroupProjectType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_GroupProjectType1() As BI_GroupProjectType
        Get
            ' Reading Entity may load the related row on demand when this object came from a data
            ' context with deferred loading; otherwise it returns what was assigned, or Nothing.
            Return Me._BI_GroupProjectType1.Entity
        End Get
        Set(value As BI_GroupProjectType)
            ' The old entity is captured before anything changes, since it must be detached from
            ' its TaskTemplates collection below.
            Dim previousValue As BI_GroupProjectType = Me._BI_GroupProjectType1.Entity
            ' Runs when the entity differs, or when the reference has never been loaded or
            ' assigned. In the second case, assigning Nothing to a fresh reference still runs. For
            ' example, a key of 7 set earlier through the scalar property becomes Nothing, and the
            ' key is then locked.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._BI_GroupProjectType1.HasLoadedOrAssignedValue = false)) Then
                ' Raised before any write, including the change to the key field below.
                Me.SendPropertyChanging
                ' Entity is cleared before Remove, so a call back into this setter with Nothing
                ' would find Nothing already stored with the assigned flag set, and would do
                ' nothing.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GroupProjectType1.Entity = Nothing
                    ' Remove takes this template out of the old entity's collection, so the old
                    ' entity no longer lists it.
                    previousValue.TaskTemplates.Remove(Me)
                End If
                ' The new entity is stored before Add for the same reason: a call back from the
                ' other side would see an equal, assigned value and stop.
                Me._BI_GroupProjectType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Add puts this template in the new entity's collection, keeping both sides of
                    ' the link consistent in memory before anything is submitted.
                    value.TaskTemplates.Add(Me)
                    ' The key field is written directly, bypassing the key setter and its guard,
                    ' which would throw now that the reference holds a value; for example, a group
                    ' with ID 4 leaves BI_GroupProjectType at 4.
                    Me._BI_GroupProjectType = value.ID
                Else
                    ' With no entity the key becomes Nothing, so the column is written as NULL on
                    ' submit.
                    Me._BI_GroupProjectType = CType(Nothing, Nullable(Of Short))
                End If
                ' The Changed event names the navigation property only; no separate event is
                ' raised for the key column that changed with it.
                Me.SendPropertyChanged("BI_GroupProjectType1")
            End If
        End Set
    End Property

    <Association(Name:="BI_StructureType_TaskTemplate", Storage:="_BI_StructureType1", ThisKey:="BI_StructureType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_StructureType1() As BI_StructureType
        Get
            Return Me._BI_StructureType1.Entity
        End Get
        Set(value As BI_StructureType)
            Dim previousValue As BI_StructureType = Me._BI_StructureType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._BI_StructureType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_StructureType1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._BI_StructureType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._BI_StructureType = value.ID
                Else
                    Me._BI_StructureType = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_StructureType1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberCoreType_TaskTemplate", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCoreType1() As MW_MemberCoreType
        Get
            Return Me._MW_MemberCoreType1.Entity
        End Get
        Set(value As MW_MemberCoreType)
            Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCoreType1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._MW_MemberCoreType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._MW_MemberCoreType = value.ID
                Else
                    Me._MW_MemberCoreType = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCoreType1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberCourse_TaskTemplate", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Association(Name:="MW_TaskTemplateNecessary_TaskTemplate", Storage:="_MW_TaskTemplateNecessary1", ThisKey:="MW_TaskTemplateNecessary", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_TaskTemplateNecessary1() As MW_TaskTemplateNecessary
        Get
            Return Me._MW_TaskTemplateNecessary1.Entity
        End Get
        Set(value As MW_TaskTemplateNecessary)
            Dim previousValue As MW_TaskTemplateNecessary = Me._MW_TaskTemplateNecessary1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_TaskTemplateNecessary1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_TaskTemplateNecessary1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._MW_TaskTemplateNecessary1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._MW_TaskTemplateNecessary = value.ID
                Else
                    Me._MW_TaskTemplateNecessary = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_TaskTemplateNecessary1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' OfficeBase1 keeps the Decimal key OfficeBase in step by the same detach, attach and key-copy
    ''' steps; the key becomes Nothing when no entity is set.
    ''' </summary>
    <Association(Name:="OfficeBase_TaskTemplate", Storage:="_OfficeBase1", ThisKey:="OfficeBase", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property OfficeBase1() As OfficeBase
        Get
            Return Me._OfficeBase1.Entity
        End Get
        Set(value As OfficeBase)
            Dim previousValue As OfficeBase = Me._OfficeBase1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._OfficeBase1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._OfficeBase1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._OfficeBase1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._OfficeBase = value.ID
                Else
                    Me._OfficeBase = CType(Nothing, Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("OfficeBase1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links to a TaskTemplateHistory entity through the Decimal key TaskTemplateHistory, with the
    ''' same detach, attach and key-copy steps as the associations above.
    ''' </summary>
    <Association(Name:="TaskTemplateHistory_TaskTemplate", Storage:="_TaskTemplateHistory1", ThisKey:="TaskTemplateHistory", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property TaskTemplateHistory1() As TaskTemplateHistory
        Get
            Return Me._TaskTemplateHistory1.Entity
        End Get
        Set(value As TaskTemplateHistory)
            Dim previousValue As TaskTemplateHistory = Me._TaskTemplateHistory1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._TaskTemplateHistory1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._TaskTemplateHistory1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._TaskTemplateHistory1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._TaskTemplateHistory = value.ID
                Else
                    Me._TaskTemplateHistory = CType(Nothing, Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("TaskTemplateHistory1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberTask_TaskTemplate", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberDegree_TaskTemplate", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set(value As MW_MemberDegree)
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.TaskTemplates.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplates.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before any mapped value changes; LINQ to SQL's change tracker subscribes to it to
    ''' take a copy of the original values.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a mapped value changes, with the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Tests the event's implicit backing delegate field, so with no listener nothing is raised;
    ''' Overridable lets a subclass change how notification happens.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new PropertyChangedEventArgs is allocated only when a listener exists, unlike the changing
    ''' event, which reuses its shared empty instance.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    ''' <summary>
    ''' Has no Column attribute, so LINQ to SQL neither reads nor writes it, and setting it raises
    ''' no change events; its value lives only in memory.
    ''' </summary>
    Public Property Extra_ID As Decimal
End Class
