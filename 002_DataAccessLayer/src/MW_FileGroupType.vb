' Maps a LINQ to SQL entity to the dbo.MW_FileGroupType table: a row with a SmallInt primary key
' and a description, plus two child collections whose rows point back to it through their own
' MW_FileGroupType column. Each scalar setter raises PropertyChanging before and PropertyChanged
' after a real change, so a tracking DataContext can record the original values first. The
' EntitySets are built with attach and detach callbacks, so adding or removing a child also sets
' or clears that child's back reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<TableAttribute(Name:="dbo.MW_FileGroupType")>
Public Class MW_FileGroupType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so no allocation happens per change and listeners are not told which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BI_ArchiveFileTypes As EntitySet(Of BI_ArchiveFileType)

    Private _MW_FilesTypes As EntitySet(Of MW_FilesType)

    Public Sub New()
        MyBase.New()
        ' EntitySet runs the first delegate when an entity is added to the set and the second when
        ' one is removed; this is how the child's back reference follows the collection.
        Me._BI_ArchiveFileTypes = New EntitySet(Of BI_ArchiveFileType)(AddressOf Me.attach_BI_ArchiveFileTypes, AddressOf Me.detach_BI_ArchiveFileTypes)
        Me._MW_FilesTypes = New EntitySet(Of MW_FilesType)(AddressOf Me.attach_MW_FilesTypes, AddressOf Me.detach_MW_FilesTypes)
    End Sub

    ''' <summary>
    ''' Storage names the backing field, so materialized rows fill _ID directly without running this
    ''' setter or raising events.
    ''' </summary>
    <ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Assigning the current value does nothing: setting 3 when ID is already 3 raises no
            ' events and leaves the entity unmodified for tracking.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_Description", DbType:="NVarChar(50)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so Nothing replacing
            ' Nothing counts as no change, while Nothing replacing "" counts as a change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Children whose MW_FileGroupType column equals this ID belong to this set.
    ''' </summary>
    <AssociationAttribute(Name:="MW_FileGroupType_BI_ArchiveFileType", Storage:="_BI_ArchiveFileTypes", ThisKey:="ID", OtherKey:="MW_FileGroupType")>
    Public Property BI_ArchiveFileTypes() As EntitySet(Of BI_ArchiveFileType)
        Get
            Return Me._BI_ArchiveFileTypes
        End Get
        Set(ByVal value As EntitySet(Of BI_ArchiveFileType))
            ' Assign reloads the existing set from the given entities rather than swapping the
            ' object, so the attach and detach callbacks wired in the constructor stay in place.
            Me._BI_ArchiveFileTypes.Assign(value)
        End Set
    End Property

    <AssociationAttribute(Name:="MW_FileGroupType_MW_FilesType", Storage:="_MW_FilesTypes", ThisKey:="ID", OtherKey:="MW_FileGroupType")>
    Public Property MW_FilesTypes() As EntitySet(Of MW_FilesType)
        Get
            Return Me._MW_FilesTypes
        End Get
        Set(ByVal value As EntitySet(Of MW_FilesType))
            Me._MW_FilesTypes.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Raises only when a handler is subscribed.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_BI_ArchiveFileTypes(ByVal entity As BI_ArchiveFileType)
        ' The parent announces the change before the child's reference moves, then the child's own
        ' setter takes over its side of the link.
        Me.SendPropertyChanging()
        entity.MW_FileGroupType1 = Me
    End Sub

    Private Sub detach_BI_ArchiveFileTypes(ByVal entity As BI_ArchiveFileType)
        Me.SendPropertyChanging()
        entity.MW_FileGroupType1 = Nothing
    End Sub

    Private Sub attach_MW_FilesTypes(ByVal entity As MW_FilesType)
        Me.SendPropertyChanging()
        entity.MW_FileGroupType1 = Me
    End Sub

    Private Sub detach_MW_FilesTypes(ByVal entity As MW_FilesType)
        Me.SendPropertyChanging()
        ' Setting the reference to Nothing makes MW_FilesType clear its MW_FileGroupType key to an
        ' empty Nullable, which saves as NULL.
        entity.MW_FileGroupType1 = Nothing
    End Sub

End Class
