' Maps one row of the dbo.OtherMemberCoreActivity table as a LINQ to SQL entity: each scalar
' property reads and writes a private field tied to a column, and each association property wraps
' an EntityRef to a related entity. Every setter skips unchanged values and otherwise raises
' PropertyChanging before the write and PropertyChanged after it, which is how a DataContext
' notices edits. The eight foreign-key columns each pair with an association property, and the two
' sides are kept consistent. Assigning a related entity copies its ID into the key field and
' updates that entity's OtherMemberCoreActivities collection. Once an association has been loaded
' or assigned, setting its raw key column throws.
Option Strict On
Option Explicit On
Imports SelnoFenEnum

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The Table attribute binds the class to its table, and each Column attribute binds one property.
''' The Storage names point LINQ to SQL at the private fields, so rows loaded from the database fill
''' those fields directly without running the setters or raising events.
''' </summary>
<Table(Name:="dbo.OtherMemberCoreActivity")> _
Public Class OtherMemberCoreActivity
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object with an empty property name serves every PropertyChanging raise
    ''' in all instances, so no allocation is made per change. Handlers of PropertyChanging
    ''' therefore cannot tell from it which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    Private _RefNo As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberDegree As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _ProjectCapacity As System.Nullable(Of Integer)

    Private _ProjectTaskCoff As System.Nullable(Of Decimal)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)

    Private _MW_Activitystatuse As System.Nullable(Of Short)

    Private _ActivityDate As String

    Private _FreeDate As String

    Private _NID As String

    ''' <summary>
    ''' Each EntityRef holds the related entity for the scalar key field of the same name without
    ''' the trailing 1. The scalar field is what gets saved, and the EntityRef is what the
    ''' association properties read and write.
    ''' </summary>
    Private _MW_Activitystatuse1 As EntityRef(Of MW_Activitystatuse)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)

    Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Creates an empty EntityRef for every association, so the association getters can read Entity
    ''' without a null check. A fresh ref reports HasLoadedOrAssignedValue as False, which leaves
    ''' the raw key setters free to change the keys until an entity is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MW_Activitystatuse1 = New EntityRef(Of MW_Activitystatuse)()
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
        Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
        Me._MemberCoreSpecialization1 = New EntityRef(Of MemberCoreSpecialization)()
        Me._ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub

    ''' <summary>
    ''' IsDbGenerated marks this as the database identity value, and AutoSync.OnInsert reads the
    ''' generated number back into _ID after the row is inserted. Until then a new instance keeps
    ''' the Decimal default of 0.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Setting the value the field already holds raises no events.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number as
            ' different. For example, changing Nothing to 7 passes this test, while setting 7
            ' again does not.
            If (Me._ProjectNID.Equals(value) = False) Then
                ' After ProjectNID1 has been loaded or assigned, the key may change only through
                ' that association, because a different raw key would disagree with the referenced
                ' entity. For example, after ProjectNID1 is set to an entity whose ID is 7,
                ' setting ProjectNID to 8 throws. Setting 7 again is stopped earlier by the
                ' equality test.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Changing is raised before the field is written and Changed after it, so a
                ' tracker listening to PropertyChanging can capture the original state first.
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")> _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    <Column(Storage:="_RefNo", DbType:="NVarChar(50)")> _
    Public Property RefNo() As String
        Get
            Return Me._RefNo
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally with
            ' case sensitivity, so changing "abc" to "ABC" counts as a change. Nothing and an
            ' empty string also count as different.
            If (String.Equals(Me._RefNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefNo = value
                Me.SendPropertyChanged("RefNo")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' This follows the same rule as ProjectNID: once MemberCore1 holds a loaded or
                ' assigned entity, this key is read-only through this setter.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                ' The key is stored as SmallInt in the database, but the guard works exactly as
                ' for the Decimal keys.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberDegree", DbType:="SmallInt")> _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberDegree.Equals(value) = False) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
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

    <Column(Storage:="_ProjectCapacity", DbType:="Int")> _
    Public Property ProjectCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ProjectCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProjectCapacity = value
                Me.SendPropertyChanged("ProjectCapacity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column keeps two decimal places, so a value with more places is rounded by the database.
    ''' For example, 1.236 becomes 1.24, and a reloaded entity then holds a different value than the
    ''' one assigned.
    ''' </summary>
    <Column(Storage:="_ProjectTaskCoff", DbType:="Decimal(18,2)")> _
    Public Property ProjectTaskCoff() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectTaskCoff
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectTaskCoff.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProjectTaskCoff = value
                Me.SendPropertyChanged("ProjectTaskCoff")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed width, so the database pads shorter strings with trailing spaces. A value
    ''' saved as "abc" comes back with seven spaces, and the ordinal comparison in this setter
    ''' treats the two as different.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the same fixed-width NChar(10) storage as ModifiedDate, with the same padding on
    ''' reload.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecialization.Equals(value) = False) Then
                If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_Activitystatuse", DbType:="SmallInt")> _
    Public Property MW_Activitystatuse() As System.Nullable(Of Short)
        Get
            Return Me._MW_Activitystatuse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_Activitystatuse.Equals(value) = False) Then
                If Me._MW_Activitystatuse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_Activitystatuse = value
                Me.SendPropertyChanged("MW_Activitystatuse")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is variable-width storage, so unlike the NChar date columns, values come back without
    ''' padding, up to 50 characters.
    ''' </summary>
    <Column(Storage:="_ActivityDate", DbType:="NVarChar(50)")> _
    Public Property ActivityDate() As String
        Get
            Return Me._ActivityDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ActivityDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ActivityDate = value
                Me.SendPropertyChanged("ActivityDate")
            End If
        End Set
    End Property

    <Column(Storage:="_FreeDate", DbType:="NVarChar(50)")> _
    Public Property FreeDate() As String
        Get
            Return Me._FreeDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FreeDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FreeDate = value
                Me.SendPropertyChanged("FreeDate")
            End If
        End Set
    End Property

    <Column(Storage:="_NID", DbType:="NVarChar(50)")> _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NID, value) = False) Then
                Me.SendPropertyChanging()
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association is tied through ThisKey to the MW_Activitystatuse key field and through
    ''' OtherKey to the related entity's ID. IsForeignKey makes this row the dependent side.
    ''' </summary>
    <Association(Name:="MW_Activitystatuse_OtherMemberCoreActivity", Storage:="_MW_Activitystatuse1", ThisKey:="MW_Activitystatuse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_Activitystatuse1() As MW_Activitystatuse
        Get
            Return Me._MW_Activitystatuse1.Entity
        End Get
        Set(ByVal value As MW_Activitystatuse)
            ' Reading Entity here may trigger deferred loading of the currently related row, so
            ' the previous parent is known before anything changes.
            Dim previousValue As MW_Activitystatuse = Me._MW_Activitystatuse1.Entity
            ' The second condition lets the first assignment go through even when both the
            ' previous value and the new value are Nothing. That case still records an assigned
            ' value and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_Activitystatuse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Both sides are unlinked: the reference here is cleared, and then this row is
                ' removed from the old parent's child collection, so neither keeps pointing at the
                ' other.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_Activitystatuse1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                Me._MW_Activitystatuse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    ' The key is copied from the new parent's ID into the field directly. This
                    ' bypasses the scalar setter, whose guard would throw because the ref now has
                    ' an assigned value. For example, assigning a status with ID 3 sets the key to
                    ' 3, and assigning Nothing leaves it Nothing, which is saved as NULL.
                    Me._MW_Activitystatuse = value.ID
                Else
                    Me._MW_Activitystatuse = Nothing
                End If
                ' Only the association property name is announced. Listeners bound to the scalar
                ' MW_MemberCourse-style key property get no PropertyChanged for the key change
                ' made above.
                Me.SendPropertyChanged("MW_Activitystatuse1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberCourse_OtherMemberCoreActivity", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(ByVal value As MW_MemberCourse)
            ' This uses the same re-linking sequence as MW_Activitystatuse1: drop the old parent,
            ' attach the new one, and copy its ID into _MW_MemberCourse.
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                ' The ref is assigned before the new parent's collection is updated, so the Add
                ' sees this row already pointing at that parent.
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberTask_OtherMemberCoreActivity", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            ' This uses the same sequence as the other association setters, and it keeps
            ' _MW_MemberTask equal to the related entity's ID, or Nothing when the entity is
            ' removed.
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberDegree_OtherMemberCoreActivity", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set(ByVal value As MW_MemberDegree)
            ' Here the previous degree entity is captured first, because the ref is overwritten
            ' below and the old parent's collection still has to be told to drop this row.
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCoreSpecialization_OtherMemberCoreActivity", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
        Get
            Return Me._MemberCoreSpecialization1.Entity
        End Get
        Set(ByVal value As MemberCoreSpecialization)
            ' This keeps _MemberCoreSpecialization in step with the assigned specialization
            ' entity. Clearing the association with Nothing also clears the key, which is saved as
            ' NULL.
            Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreSpecialization1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                Me._MemberCoreSpecialization1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    Me._MemberCoreSpecialization = value.ID
                Else
                    Me._MemberCoreSpecialization = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreSpecialization1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNIDCopy_OtherMemberCoreActivity", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(ByVal value As ProjectNIDCopy)
            ' This association and ProjectNID1 below point at different entity types through
            ' separate key columns, so setting one leaves the other's key untouched.
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = Nothing
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNID_OtherMemberCoreActivity", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            ' Assigning a project entity here is the only way to change ProjectNID once this ref
            ' has a value, because the scalar setter throws from then on.
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_OtherMemberCoreActivity", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            ' This uses the same sequence for MemberCore. After it, MemberCore equals the ID of
            ' the entity held in MemberCore1, or Nothing.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.OtherMemberCoreActivities.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OtherMemberCoreActivities.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PropertyChanging is raised by SendPropertyChanging before every effective change to a scalar
    ''' or association property.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' PropertyChanged is raised after every effective change, and it carries the name of the
    ''' property that was set.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field that Visual Basic generates for the
    ''' event. Testing it skips the raise when no handler is attached. It is overridable so a
    ''' subclass can change how or whether the notification goes out.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new argument object is built for each call because it carries the specific property name,
    ''' unlike the shared empty-name arguments used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
