' Maps one row of dbo.OwnerProjectTemplate for LINQ to SQL. Scalar column properties are backed by
' private fields, four parent associations are held in EntityRef fields, and the child
' OwnerMemberDeclare rows are held in an EntitySet. Every column setter skips unchanged values,
' then calls the Changing hook, raises PropertyChanging, stores the field, raises PropertyChanged
' and calls the Changed hook. The keys OwnerProject, MW_MemberCourse, MW_MemberTask and
' OwnerProjectDraft each pair with an association property. After that reference is loaded or
' assigned, the key changes only through the association setter, which also moves this template
' between the parents' OwnerProjectTemplates collections.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System

''' <summary>
''' The Table attribute binds the class to dbo.OwnerProjectTemplate. The Storage names in the
''' attributes below let LINQ to SQL fill the fields directly, so loading a row raises no change
''' events.
''' </summary>
<Table(Name:="dbo.OwnerProjectTemplate")>
Public Class OwnerProjectTemplate
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    Private _ID As Decimal

    Private _OwnerProject As System.Nullable(Of Decimal)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _CreatedDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _OwnerProjectDraft As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Holds the child rows whose OwnerProjectTemplate column matches this template's ID. The set
    ''' is created once in the constructor and is never replaced, so its attach and detach callbacks
    ''' stay wired.
    ''' </summary>
    Private _OwnerMemberDeclares As EntitySet(Of OwnerMemberDeclare)

    ''' <summary>
    ''' The four EntityRef fields each pair with a scalar key field above. Each flag tells its key
    ''' setter whether a direct change is still allowed.
    ''' </summary>
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _OwnerProjectDraft1 As EntityRef(Of OwnerProjectDraft)

    Private _OwnerProject1 As EntityRef(Of OwnerProject)

    Public Sub New()
        MyBase.New()
        ' The EntitySet receives attach and detach callbacks. Adding or removing a child through
        ' the set therefore also sets or clears that child's OwnerProjectTemplate1.
        Me._OwnerMemberDeclares = New EntitySet(Of OwnerMemberDeclare)(AddressOf Me.attach_OwnerMemberDeclares, AddressOf Me.detach_OwnerMemberDeclares)
        ' The parent references start empty and marked as neither loaded nor assigned, so the four
        ' key properties may be set directly until an association is attached.
        Me._MW_MemberCourse1 = Nothing
        Me._MW_MemberTask1 = Nothing
        Me._OwnerProjectDraft1 = Nothing
        Me._OwnerProject1 = Nothing
        ' OnCreated runs after every field is set up, so a hook can safely touch the child set.
        OnCreated()
    End Sub

    ''' <summary>
    ''' The identity value is written back into _ID after insert through AutoSync.OnInsert. Until
    ''' then a new template reads 0, which is also the key its OwnerMemberDeclares association
    ''' matches on.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' An unchanged ID returns early, without events or a recorded change.
            If ((Me._ID = value) _
                        = False) Then
                Me.OnID_Changing(value)
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnID_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_OwnerProject", DbType:="Decimal(36,0)")>
    Public Property OwnerProject() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerProject
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Object.Equals on the boxed nullables makes Nothing equal Nothing, so clearing an
            ' already empty key does nothing.
            If (Object.Equals(Me._OwnerProject, value) = False) Then
                ' The key must stay consistent with OwnerProject1. Once that reference is loaded
                ' or assigned, a direct change throws, and the key must change through
                ' OwnerProject1.
                If Me._OwnerProject1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnOwnerProject_Changing(value)
                Me.SendPropertyChanging()
                Me._OwnerProject = value
                Me.SendPropertyChanged("OwnerProject")
                Me.OnOwnerProject_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Object.Equals(Me._MW_MemberCourse, value) = False) Then
                ' This is the same rule for the SmallInt MW_MemberCourse key. While
                ' MW_MemberCourse1 is loaded or assigned, only that association setter may change
                ' it.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnMW_MemberCourse_Changing(value)
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
                Me.OnMW_MemberCourse_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Object.Equals(Me._MW_MemberTask, value) = False) Then
                ' The MW_MemberTask key is guarded in the same way by MW_MemberTask1.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnMW_MemberTask_Changing(value)
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
                Me.OnMW_MemberTask_Changed()
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) stores exactly 10 characters, so shorter strings come back space-padded. A
    ''' 6-character value gains 4 trailing spaces and then no longer equals the unpadded string in
    ''' the check below.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.OnCreatedDate_Changing(value)
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
                Me.OnCreatedDate_Changed()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are plain nullable Int columns with no association. Their setters have
    ''' no foreign-key guard and only compare and store.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Object.Equals(Me._Modifier, value) = False) Then
                Me.OnModifier_Changing(value)
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
                Me.OnModifier_Changed()
            End If
        End Set
    End Property

    ''' <summary>
    ''' ModifiedDate is padded to 10 characters in the same way as CreatedDate, and the same exact
    ''' comparison applies.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.OnModifiedDate_Changing(value)
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
                Me.OnModifiedDate_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Object.Equals(Me._Creator, value) = False) Then
                Me.OnCreator_Changing(value)
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
                Me.OnCreator_Changed()
            End If
        End Set
    End Property

    ''' <summary>
    ''' OwnerProjectDraft is a Decimal key paired with OwnerProjectDraft1.
    ''' </summary>
    <Column(Storage:="_OwnerProjectDraft", DbType:="Decimal(36,0)")>
    Public Property OwnerProjectDraft() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerProjectDraft
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Object.Equals(Me._OwnerProjectDraft, value) = False) Then
                ' While OwnerProjectDraft1 is loaded or assigned, a direct change to this key
                ' throws.
                If Me._OwnerProjectDraft1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnOwnerProjectDraft_Changing(value)
                Me.SendPropertyChanging()
                Me._OwnerProjectDraft = value
                Me.SendPropertyChanged("OwnerProjectDraft")
                Me.OnOwnerProjectDraft_Changed()
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the child side of the OwnerProjectTemplate_OwnerMemberDeclare association: this
    ''' template's ID is matched against each declare's OwnerProjectTemplate column.
    ''' </summary>
    <Association(Name:="OwnerProjectTemplate_OwnerMemberDeclare", Storage:="_OwnerMemberDeclares", ThisKey:="ID", OtherKey:="OwnerProjectTemplate")>
    Public Property OwnerMemberDeclares() As EntitySet(Of OwnerMemberDeclare)
        Get
            Return Me._OwnerMemberDeclares
        End Get
        Set(ByVal value As EntitySet(Of OwnerMemberDeclare))
            ' Assign copies the entries into the existing set rather than swapping the set object,
            ' so the attach and detach callbacks still apply to the new contents.
            Me._OwnerMemberDeclares.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberCourse_OwnerProjectTemplate", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(ByVal value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The setter runs on a real change or on the first assignment, even of Nothing. That
            ' first assignment marks the reference as assigned and locks the MW_MemberCourse key
            ' against direct edits.
            If (Object.Equals(previousValue, value) = False OrElse Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference before Remove means that a callback from the old
                    ' parent's collection that sets this property to Nothing finds no change and
                    ' does not recurse.
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.OwnerProjectTemplates.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjectTemplates.Add(Me)
                    ' The key field is written directly because the MW_MemberCourse setter would
                    ' throw now that the reference is assigned. PropertyChanged names only
                    ' MW_MemberCourse1.
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberTask_OwnerProjectTemplate", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' This follows the same steps as MW_MemberCourse1: the first assignment or a real
            ' change is processed, and an equal entity that is already assigned is ignored.
            If (Object.Equals(previousValue, value) = False OrElse Me._MW_MemberTask1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.OwnerProjectTemplates.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjectTemplates.Add(Me)
                    ' The SmallInt key takes the task's ID and bypasses the throwing key setter.
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    <Association(Name:="OwnerProjectDraft_OwnerProjectTemplate", Storage:="_OwnerProjectDraft1", ThisKey:="OwnerProjectDraft", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerProjectDraft1() As OwnerProjectDraft
        Get
            Return Me._OwnerProjectDraft1.Entity
        End Get
        Set(ByVal value As OwnerProjectDraft)
            Dim previousValue As OwnerProjectDraft = Me._OwnerProjectDraft1.Entity
            ' The OwnerProjectDraft association uses the same change test and the same detach,
            ' attach and key-copy sequence.
            If (Object.Equals(previousValue, value) = False OrElse Me._OwnerProjectDraft1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerProjectDraft1.Entity = Nothing
                    previousValue.OwnerProjectTemplates.Remove(Me)
                End If
                Me._OwnerProjectDraft1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjectTemplates.Add(Me)
                    ' The draft's ID becomes the key without raising a PropertyChanged for
                    ' OwnerProjectDraft.
                    Me._OwnerProjectDraft = value.ID
                Else
                    Me._OwnerProjectDraft = Nothing
                End If
                Me.SendPropertyChanged("OwnerProjectDraft1")
            End If
        End Set
    End Property

    <Association(Name:="OwnerProject_OwnerProjectTemplate", Storage:="_OwnerProject1", ThisKey:="OwnerProject", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerProject1() As OwnerProject
        Get
            Return Me._OwnerProject1.Entity
        End Get
        Set(ByVal value As OwnerProject)
            Dim previousValue As OwnerProject = Me._OwnerProject1.Entity
            ' Example: moving the template from an OwnerProject with ID 5 to one with ID 7 raises
            ' PropertyChanging, removes it from project 5's OwnerProjectTemplates, stores project
            ' 7, adds it to project 7's collection and sets _OwnerProject to 7.
            If (Object.Equals(previousValue, value) = False OrElse Me._OwnerProject1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerProject1.Entity = Nothing
                    previousValue.OwnerProjectTemplates.Remove(Me)
                End If
                Me._OwnerProject1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjectTemplates.Add(Me)
                    Me._OwnerProject = value.ID
                Else
                    ' Assigning Nothing leaves the template with no parent and a null OwnerProject
                    ' key.
                    Me._OwnerProject = Nothing
                End If
                Me.SendPropertyChanged("OwnerProject1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared args instance with an empty property name is reused for every PropertyChanging
    ''' raise. Listeners learn that this object is about to change, but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate field VB declares for the event. When it
        ' is Nothing, no one has subscribed and the raise is skipped.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Each PropertyChanged raise gets fresh args naming the changed property, such as
            ' "Creator".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' The EntitySet calls this when a declare is added. The template first reports a pending
    ''' change, then points the child's OwnerProjectTemplate1 at Me so the child side matches the
    ''' set.
    ''' </summary>
    Private Sub attach_OwnerMemberDeclares(ByVal entity As OwnerMemberDeclare)
        Me.SendPropertyChanging()
        entity.OwnerProjectTemplate1 = Me
    End Sub

    Private Sub detach_OwnerMemberDeclares(ByVal entity As OwnerMemberDeclare)
        Me.SendPropertyChanging()
        ' The EntitySet calls this when a declare is removed, and the child's reference back to
        ' this template is cleared.
        entity.OwnerProjectTemplate1 = Nothing
    End Sub

    Partial Private Sub OnCreated()

    End Sub
    Partial Private Sub OnID_Changing(ByVal value As Decimal)

    End Sub
    Partial Private Sub OnID_Changed()

    End Sub
    Partial Private Sub OnOwnerProject_Changing(ByVal value As System.Nullable(Of Decimal))

    End Sub
    Partial Private Sub OnOwnerProject_Changed()

    End Sub
    Partial Private Sub OnMW_MemberCourse_Changing(ByVal value As System.Nullable(Of Short))

    End Sub
    Partial Private Sub OnMW_MemberCourse_Changed()

    End Sub
    Partial Private Sub OnMW_MemberTask_Changing(ByVal value As System.Nullable(Of Short))

    End Sub
    Partial Private Sub OnMW_MemberTask_Changed()

    End Sub
    Partial Private Sub OnCreatedDate_Changing(ByVal value As String)

    End Sub
    Partial Private Sub OnCreatedDate_Changed()

    End Sub
    Partial Private Sub OnModifier_Changing(ByVal value As System.Nullable(Of Integer))

    End Sub
    Partial Private Sub OnModifier_Changed()

    End Sub
    Partial Private Sub OnModifiedDate_Changing(ByVal value As String)

    End Sub
    Partial Private Sub OnModifiedDate_Changed()

    End Sub
    Partial Private Sub OnCreator_Changing(ByVal value As System.Nullable(Of Integer))

    End Sub
    Partial Private Sub OnCreator_Changed()

    End Sub
    Partial Private Sub OnOwnerProjectDraft_Changing(ByVal value As System.Nullable(Of Decimal))

    End Sub
    Partial Private Sub OnOwnerProjectDraft_Changed()

    End Sub
End Class
