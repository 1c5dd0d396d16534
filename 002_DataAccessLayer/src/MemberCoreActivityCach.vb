' Maps rows of dbo.MemberCoreActivityCach for LINQ to SQL, holding scalar columns plus two
' many-to-one links, each kept both as a raw key column (ProjectNID, ProjectNIDCopy) and as an
' EntityRef to the parent object (ProjectNID1, ProjectNIDCopy1). The key setters refuse changes
' once the matching reference has been loaded or assigned, and the reference setters write the key
' field themselves, so the two stay in step. Reference setters also remove this row from the old
' parent's MemberCoreActivityCaches collection and add it to the new one's.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityCach")> _
Public Class MemberCoreActivityCach
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New
        ' Both EntityRef fields must exist before any association property is touched, since every
        ' association getter and setter dereferences them.
        _ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)()
        _ProjectNID1 = New EntityRef(Of ProjectNID)()
    End Sub

    Private _ID As Decimal

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    ''' <summary>
    ''' The database assigns the identity value on insert and AutoSync.OnInsert copies it back into
    ''' _ID after SubmitChanges, so a new row reads 0 here until it is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(32,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = false) Then
                ' Once ProjectNID1 has been read (loading the parent) or assigned, changing the
                ' raw key would leave it pointing at a different parent than the reference, so
                ' this throws; change the parent through ProjectNID1 instead.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")> _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = false) Then
                ' Same guard for the ProjectNIDCopy pair: the key may only be set directly while
                ' ProjectNIDCopy1 is still unloaded and unassigned.
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityCach", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(ByVal value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            ' The second condition lets the first assignment go through even when the value equals
            ' the current Entity, for example Nothing to Nothing on a fresh object, so the
            ' reference is recorded as assigned.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging()
                If (previousValue Is Nothing) = false Then
                    ' The reference is cleared before calling Remove, so by the time the old
                    ' parent's collection changes, this side already shows no parent.
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.MemberCoreActivityCaches.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreActivityCaches.Add(Me)
                    ' Writes the backing field, not the ProjectNIDCopy property: the reference now
                    ' counts as assigned, so going through the property would throw
                    ' ForeignKeyReferenceAlreadyHasValueException. Example: assigning a parent
                    ' whose ID is 7 sets _ProjectNIDCopy to 7; assigning Nothing clears it.
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = Nothing
                End If
                ' Only the reference property's name is announced; no PropertyChanged is raised
                ' for ProjectNIDCopy even though its value changed.
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreActivityCach", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Mirrors ProjectNIDCopy1 for the ProjectNID pair: detach from the old parent, attach
            ' to the new one, then copy the parent's ID into _ProjectNID.
            If (Object.Equals(previousValue, value) = false) OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging()
                If (previousValue Is Nothing) = false Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreActivityCaches.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (value Is Nothing) = false Then
                    value.MemberCoreActivityCaches.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
