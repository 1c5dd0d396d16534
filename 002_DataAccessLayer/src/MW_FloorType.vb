' Maps a LINQ to SQL entity to dbo.MW_FloorType: a row with a SmallInt key and a description,
' which acts as the parent of four child collections. Each child type links to it through its own
' MW_FloorType column matched to this ID. Scalar setters raise PropertyChanging before and
' PropertyChanged after a real change, for change tracking. Each EntitySet gets its own attach and
' detach pair, which sets or clears that child's MW_FloorType1 reference as entities enter or
' leave the set, so collection and reference stay in step.
Imports Persia
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<TableAttribute(Name:="dbo.MW_FloorType")>
Public Class MW_FloorType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object, with no property name, serves every PropertyChanging raise.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BaseBookTechTemplateGroups As EntitySet(Of BaseBookTechTemplateGroup)

    Private _MemberCoreFloorTypeLicenses As EntitySet(Of MemberCoreFloorTypeLicense)

    Private _ProjectNIDs As EntitySet(Of ProjectNID)

    Private _OwnerProjects As EntitySet(Of OwnerProject)

    Public Sub New()
        MyBase.New()
        ' Each set receives its own add and remove callbacks; EntitySet calls them on every Add
        ' and Remove, including those made through Assign.
        Me._BaseBookTechTemplateGroups = New EntitySet(Of BaseBookTechTemplateGroup)(AddressOf Me.attach_BaseBookTechTemplateGroups, AddressOf Me.detach_BaseBookTechTemplateGroups)
        Me._MemberCoreFloorTypeLicenses = New EntitySet(Of MemberCoreFloorTypeLicense)(AddressOf Me.attach_MemberCoreFloorTypeLicenses, AddressOf Me.detach_MemberCoreFloorTypeLicenses)
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
        Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
    End Sub

    ''' <summary>
    ''' Materialization writes _ID directly through Storage, bypassing the setter and its events.
    ''' </summary>
    <ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' An unchanged value raises nothing, so the entity is not marked modified.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' String.Equals handles Nothing on either side without throwing.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MW_FloorType column equals this ID fill this set; the other three associations
    ''' follow the same key rule.
    ''' </summary>
    <AssociationAttribute(Name:="MW_FloorType_BaseBookTechTemplateGroup", Storage:="_BaseBookTechTemplateGroups", ThisKey:="ID", OtherKey:="MW_FloorType")>
    Public Property BaseBookTechTemplateGroups() As EntitySet(Of BaseBookTechTemplateGroup)
        Get
            Return Me._BaseBookTechTemplateGroups
        End Get
        Set(ByVal value As EntitySet(Of BaseBookTechTemplateGroup))
            ' Assign refills the existing set, keeping its callbacks, instead of replacing the set
            ' object.
            Me._BaseBookTechTemplateGroups.Assign(value)
        End Set
    End Property

    <AssociationAttribute(Name:="MW_FloorType_MemberCoreFloorTypeLicense", Storage:="_MemberCoreFloorTypeLicenses", ThisKey:="ID", OtherKey:="MW_FloorType")>
    Public Property MemberCoreFloorTypeLicenses() As EntitySet(Of MemberCoreFloorTypeLicense)
        Get
            Return Me._MemberCoreFloorTypeLicenses
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreFloorTypeLicense))
            Me._MemberCoreFloorTypeLicenses.Assign(value)
        End Set
    End Property

    <AssociationAttribute(Name:="MW_FloorType_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="MW_FloorType")>
    Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set(ByVal value As EntitySet(Of ProjectNID))
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property

    <AssociationAttribute(Name:="MW_FloorType_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="MW_FloorType")>
    Public Property OwnerProjects() As EntitySet(Of OwnerProject)
        Get
            Return Me._OwnerProjects
        End Get
        Set(ByVal value As EntitySet(Of OwnerProject))
            Me._OwnerProjects.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Nothing is raised without a subscriber.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A new args object is created per raise because it carries the property name.
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        ' Announcing on the parent before moving the child's reference records the change while
        ' the old state is still in place.
        Me.SendPropertyChanging()
        entity.MW_FloorType1 = Me
    End Sub

    Private Sub detach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        Me.SendPropertyChanging()
        ' Removing a child from the set clears its reference to this floor type.
        entity.MW_FloorType1 = Nothing
    End Sub

    Private Sub attach_MemberCoreFloorTypeLicenses(ByVal entity As MemberCoreFloorTypeLicense)
        Me.SendPropertyChanging()
        entity.MW_FloorType1 = Me
    End Sub

    Private Sub detach_MemberCoreFloorTypeLicenses(ByVal entity As MemberCoreFloorTypeLicense)
        Me.SendPropertyChanging()
        entity.MW_FloorType1 = Nothing
    End Sub

    Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging()
        entity.MW_FloorType1 = Me
    End Sub

    Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging()
        entity.MW_FloorType1 = Nothing
    End Sub

    Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
        Me.SendPropertyChanging()
        entity.MW_FloorType1 = Me
    End Sub

    Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
        Me.SendPropertyChanging()
        ' The same detach pattern holds for owner projects: the parent announces first, then the
        ' child's reference is set to Nothing.
        entity.MW_FloorType1 = Nothing
    End Sub

End Class
