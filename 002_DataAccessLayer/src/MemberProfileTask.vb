' Maps one row of the dbo.MemberProfileTask table for LINQ to SQL, with scalar properties for its
' columns and three foreign-key columns that each pair with an EntityRef-backed association
' property. Every setter raises PropertyChanging before writing and PropertyChanged after, so a
' DataContext change tracker can capture the row's prior state. Assigning an association updates
' the matching key field and this row's membership in the parent's MemberProfileTasks collection.
' Once a reference is loaded or assigned, its raw key property can no longer be set, so parents
' should be changed through the association properties.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<TableAttribute(Name:="dbo.MemberProfileTask")>
Partial Public Class MemberProfileTask
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every changing notification,
    ''' so handlers learn that something will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberProfile As Nullable(Of Decimal)

    Private _MW_MemberTask As Nullable(Of Short)

    Private _IssuingDate As String

    Private _IssuingScore As Nullable(Of Integer)

    Private _MemberProfileFile As Nullable(Of Decimal)

    Private _MemberProfileFile1 As EntityRef(Of MemberProfileFile)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _MemberProfile1 As EntityRef(Of MemberProfile)

    ''' <summary>
    ''' Each reference starts as a default EntityRef with nothing loaded or assigned, which leaves
    ''' the three key setters free to accept values until a reference is used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MemberProfileFile1 = CType(Nothing, EntityRef(Of MemberProfileFile))
        Me._MW_MemberTask1 = CType(Nothing, EntityRef(Of MW_MemberTask))
        Me._MemberProfile1 = CType(Nothing, EntityRef(Of MemberProfile))
    End Sub

    ''' <summary>
    ''' The database generates this identity value, and AutoSync.OnInsert reads it back into _ID
    ''' after insert, so a new row holds 0 until it is submitted.
    ''' </summary>
    <ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' Notifications fire only on a real change, so assigning the same ID again raises no
            ' events.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>
    Public Property MemberProfile() As Nullable(Of Decimal)
        Get
            Return Me._MemberProfile
        End Get
        Set(value As Nullable(Of Decimal))
            ' Nullable Equals treats Nothing and Nothing as equal and Nothing versus 5 as
            ' different, so clearing an already empty key raises no events.
            If (Me._MemberProfile.Equals(value) = False) Then
                ' Setting the key while the MemberProfile1 reference is loaded or assigned would
                ' leave the key and the entity out of step, so it throws; change the parent
                ' through MemberProfile1 instead.
                If Me._MemberProfile1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberProfile = value
                Me.SendPropertyChanged("MemberProfile")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>
    Public Property MW_MemberTask() As Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(value As Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is a fixed-length column, so the date is kept as text rather than a date type and
    ''' is limited to ten characters.
    ''' </summary>
    <ColumnAttribute(Storage:="_IssuingDate", DbType:="NChar(10)")>
    Public Property IssuingDate() As String
        Get
            Return Me._IssuingDate
        End Get
        Set(value As String)
            ' The shared String.Equals handles Nothing on either side, but it treats Nothing and
            ' an empty string as different and raises events for that change.
            If (String.Equals(Me._IssuingDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._IssuingDate = value
                Me.SendPropertyChanged("IssuingDate")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_IssuingScore", DbType:="Int")>
    Public Property IssuingScore() As Nullable(Of Integer)
        Get
            Return Me._IssuingScore
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._IssuingScore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IssuingScore = value
                Me.SendPropertyChanged("IssuingScore")
            End If
        End Set
    End Property

    <ColumnAttribute(Storage:="_MemberProfileFile", DbType:="Decimal(36,0)")>
    Public Property MemberProfileFile() As Nullable(Of Decimal)
        Get
            Return Me._MemberProfileFile
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._MemberProfileFile.Equals(value) = False) Then
                If Me._MemberProfileFile1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberProfileFile = value
                Me.SendPropertyChanged("MemberProfileFile")
            End If
        End Set
    End Property

    <AssociationAttribute(Name:="MemberProfileFile_MemberProfileTask", Storage:="_MemberProfileFile1", ThisKey:="MemberProfileFile", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberProfileFile1() As MemberProfileFile
        Get
            Return Me._MemberProfileFile1.Entity
        End Get
        Set(value As MemberProfileFile)
            Dim previousValue As MemberProfileFile = Me._MemberProfileFile1.Entity
            ' The second test lets the first assignment run even when both sides are Nothing,
            ' which marks the reference as assigned and clears the key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberProfileFile1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Clearing Entity before calling Remove means any callback from that collection
                ' into this setter finds the reference already Nothing and assigned, so the guard
                ' above stops it from repeating the work.
                If ((previousValue Is Nothing) = False) Then
                    Me._MemberProfileFile1.Entity = Nothing
                    previousValue.MemberProfileTasks.Remove(Me)
                End If
                Me._MemberProfileFile1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' The key is written to the field directly because the public key setter would
                    ' now throw. For example, a file whose ID is 42 sets _MemberProfileFile to 42.
                    value.MemberProfileTasks.Add(Me)
                    Me._MemberProfileFile = value.ID
                Else
                    ' Detaching by assigning Nothing also clears the foreign key, so the row is
                    ' saved with no parent file.
                    Me._MemberProfileFile = CType(Nothing, Nullable(Of Decimal))
                End If
                ' Only the association name is announced. The key column changes without a
                ' PropertyChanged of its own.
                Me.SendPropertyChanged("MemberProfileFile1")
            End If
        End Set
    End Property

    <AssociationAttribute(Name:="MW_MemberTask_MemberProfileTask", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' This follows the same detach-then-attach steps as MemberProfileFile1. The guard
            ' again lets a first assignment of Nothing mark the reference as assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberProfileTasks.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.MemberProfileTasks.Add(Me)
                    ' The task's ID is copied straight into the key field here, keeping
                    ' MW_MemberTask consistent with MW_MemberTask1.
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    <AssociationAttribute(Name:="MemberProfile_MemberProfileTask", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberProfile1() As MemberProfile
        Get
            Return Me._MemberProfile1.Entity
        End Get
        Set(value As MemberProfile)
            Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
            ' Same pattern for the owning profile: leave the old profile's MemberProfileTasks,
            ' join the new one, and then copy its ID or Nothing into _MemberProfile.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._MemberProfile1.Entity = Nothing
                    previousValue.MemberProfileTasks.Remove(Me)
                End If
                Me._MemberProfile1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.MemberProfileTasks.Add(Me)
                    Me._MemberProfile = value.ID
                Else
                    Me._MemberProfile = CType(Nothing, Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberProfile1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before any field is written, so listeners can record the original values. It is
    ''' overridable so derived classes can change how notification happens.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A new argument object is made for each call because each one carries the name of the
        ' property that changed.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
