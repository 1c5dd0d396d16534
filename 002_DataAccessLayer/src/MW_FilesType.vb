' Maps a LINQ to SQL entity to dbo.MW_FilesType. It is a parent, with two child sets linked by
' their MW_FilesType column, and also a child of MW_FileGroupType through the nullable key
' MW_FileGroupType and the EntityRef MW_FileGroupType1. The code keeps the raw key and the
' reference consistent: assigning the reference writes the key, and writing the key directly is
' refused once the reference is loaded or assigned. The reference setter and the parent's attach
' and detach callbacks call each other, and the order of steps in that setter stops the calls from
' looping.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<TableAttribute(Name:="dbo.MW_FilesType")>
Public Class MW_FilesType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _MW_FileGroupType As Nullable(Of Short)

    Private _BI_ArchiveFileTypes As EntitySet(Of BI_ArchiveFileType)

    Private _MemberCoreFingers As EntitySet(Of MemberCoreFinger)

    Private _MW_FileGroupType1 As EntityRef(Of MW_FileGroupType)

    Public Sub New()
        MyBase.New()
        Me._BI_ArchiveFileTypes = New EntitySet(Of BI_ArchiveFileType)(AddressOf Me.attach_BI_ArchiveFileTypes, AddressOf Me.detach_BI_ArchiveFileTypes)
        Me._MemberCoreFingers = New EntitySet(Of MemberCoreFinger)(AddressOf Me.attach_MemberCoreFingers, AddressOf Me.detach_MemberCoreFingers)
        ' The default EntityRef holds no entity and reports HasLoadedOrAssignedValue as False, so
        ' until then the raw key may be set freely.
        Me._MW_FileGroupType1 = CType(Nothing, EntityRef(Of MW_FileGroupType))
    End Sub

    <ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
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

    <ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>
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
    ''' Nullable key to the group; Nothing means no group and maps to NULL.
    ''' </summary>
    <ColumnAttribute(Storage:="_MW_FileGroupType", DbType:="SmallInt")>
    Public Property MW_FileGroupType() As Nullable(Of Short)
        Get
            Return Me._MW_FileGroupType
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Nullable.Equals treats two empty values as equal, so writing Nothing over Nothing is
            ' skipped.
            If (Me._MW_FileGroupType.Equals(value) = False) Then
                ' Once the reference is loaded or assigned, a differing raw key would contradict
                ' it, so the setter throws instead. For example, after MW_FileGroupType1 is set to
                ' a group with ID 4, writing 5 here throws
                ' ForeignKeyReferenceAlreadyHasValueException; move the link through
                ' MW_FileGroupType1 instead.
                If Me._MW_FileGroupType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_FileGroupType = value
                Me.SendPropertyChanged("MW_FileGroupType")
            End If
        End Set
    End Property

    <AssociationAttribute(Name:="MW_FilesType_BI_ArchiveFileType", Storage:="_BI_ArchiveFileTypes", ThisKey:="ID", OtherKey:="MW_FilesType")>
    Public Property BI_ArchiveFileTypes() As EntitySet(Of BI_ArchiveFileType)
        Get
            Return Me._BI_ArchiveFileTypes
        End Get
        Set(ByVal value As EntitySet(Of BI_ArchiveFileType))
            Me._BI_ArchiveFileTypes.Assign(value)
        End Set
    End Property

    <AssociationAttribute(Name:="MW_FilesType_MemberCoreFinger", Storage:="_MemberCoreFingers", ThisKey:="ID", OtherKey:="MW_FilesType")>
    Public Property MemberCoreFingers() As EntitySet(Of MemberCoreFinger)
        Get
            Return Me._MemberCoreFingers
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreFinger))
            Me._MemberCoreFingers.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as the holder of the key: the MW_FileGroupType column is
    ''' matched to the parent's ID.
    ''' </summary>
    <AssociationAttribute(Name:="MW_FileGroupType_MW_FilesType", Storage:="_MW_FileGroupType1", ThisKey:="MW_FileGroupType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_FileGroupType1() As MW_FileGroupType
        Get
            Return Me._MW_FileGroupType1.Entity
        End Get
        Set(ByVal value As MW_FileGroupType)
            Dim previousValue As MW_FileGroupType = Me._MW_FileGroupType1.Entity
            ' The second test lets the first assignment run even when it equals the current empty
            ' value, so assigning Nothing to a fresh entity still marks the reference as assigned
            ' and clears the key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_FileGroupType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is cleared before Remove because Remove runs the old parent's
                    ' detach callback, which sets this property to Nothing; with the reference
                    ' already Nothing and marked assigned, that nested call finds no change and
                    ' returns.
                    Me._MW_FileGroupType1.Entity = Nothing
                    previousValue.MW_FilesTypes.Remove(Me)
                End If
                Me._MW_FileGroupType1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' Add runs the new parent's attach callback, which assigns this same parent
                    ' back; the reference already equals value, so that nested call does nothing.
                    value.MW_FilesTypes.Add(Me)
                    ' The key is copied from the parent's ID at this moment; for a parent with ID
                    ' 7 the key becomes 7.
                    Me._MW_FileGroupType = New Nullable(Of Short)(value.ID)
                Else
                    ' An empty Nullable makes the column save as NULL.
                    Me._MW_FileGroupType = New Nullable(Of Short)()
                End If
                ' Only the reference name is reported, although the key field changed with it.
                Me.SendPropertyChanged("MW_FileGroupType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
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
        ' The parent announces its change first, then the child's MW_FilesType1 setter links it to
        ' this entity.
        Me.SendPropertyChanging()
        entity.MW_FilesType1 = Me
    End Sub

    Private Sub detach_BI_ArchiveFileTypes(ByVal entity As BI_ArchiveFileType)
        Me.SendPropertyChanging()
        ' Clears the child's link to this entity when the child leaves the set.
        entity.MW_FilesType1 = Nothing
    End Sub

    Private Sub attach_MemberCoreFingers(ByVal entity As MemberCoreFinger)
        Me.SendPropertyChanging()
        entity.MW_FilesType1 = Me
    End Sub

    Private Sub detach_MemberCoreFingers(ByVal entity As MemberCoreFinger)
        Me.SendPropertyChanging()
        entity.MW_FilesType1 = Nothing
    End Sub

End Class
