' Maps one row of dbo.MemberCoreTransaction to an object through LINQ to SQL attributes. The row
' holds six nullable key columns and three plain columns. Each key column is paired with an
' EntityRef that holds the related row. Every setter raises PropertyChanging before it writes and
' PropertyChanged after, and only when the value really differs, so listeners such as a
' DataContext's change tracking see each edit. A key can be changed either through its scalar
' property or through its association property, and the two interact. Once the association is
' loaded or assigned, the scalar setter throws. The association setter keeps the parent's
' MemberCoreTransactions collection and the scalar key in step.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' The table name in this attribute is what LINQ to SQL uses when it builds queries, inserts and
''' updates for this class, so it must match the database object exactly.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreTransaction")> _
Public Class MemberCoreTransaction
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so no new object is made per edit. Listeners cannot tell from this event which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backs the identity primary key. It stays at its default until an insert is synced back by
    ''' the ID column's AutoSync setting.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Each nullable key field here is mirrored by the EntityRef field of the same name with a
    ''' trailing 1. The association setters write these fields directly, and the scalar setters
    ''' refuse to write them once the paired reference is loaded or assigned.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MW_TransactionType As System.Nullable(Of Short)

    Private _MW_TransactionSystem As System.Nullable(Of Short)

    Private _TransactionValue As System.Nullable(Of Decimal)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberDegree As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _Creator As System.Nullable(Of Integer)

    ''' <summary>
    ''' The date is kept as text in a fixed-length NChar(10) column. SQL Server pads shorter values
    ''' with trailing spaces, so a value read back may not compare equal to the unpadded string that
    ''' was written.
    ''' </summary>
    Private _CreatedDate As String

    Private _Commnt As String

    ''' <summary>
    ''' Each EntityRef holds the related row for one foreign key, either loaded from the database or
    ''' assigned in code. Its HasLoadedOrAssignedValue flag drives the locking rules in the setters
    ''' below.
    ''' </summary>
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_TransactionSystem1 As EntityRef(Of MW_TransactionSystem)

    Private _MW_TransactionType1 As EntityRef(Of MW_TransactionType)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Every reference starts empty, with nothing loaded or assigned, so the scalar key setters can
    ''' be used freely on a new object until an association is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
        Me._MW_TransactionSystem1 = New EntityRef(Of MW_TransactionSystem)
        Me._MW_TransactionType1 = New EntityRef(Of MW_TransactionType)
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
        Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub

    ''' <summary>
    ''' The database generates the value. AutoSync.OnInsert makes LINQ to SQL read the new identity
    ''' back into _ID after the row is inserted, so code should read ID only after submitting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Events fire only on a real change, so assigning the current value does not mark the
            ' entity as edited.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a number as
            ' different. For example, going from Nothing to 7 passes this check, but going from 7
            ' to 7 does not.
            If (Me._MemberCore.Equals(value) = False) Then
                ' After MemberCore1 has been loaded or assigned, the raw key cannot be edited
                ' here. It must be changed through MemberCore1 instead, which keeps the key and
                ' the referenced object consistent.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' The changing notice must come before the write so that listeners can capture the
                ' old state.
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TransactionType", DbType:="SmallInt")> _
    Public Property MW_TransactionType() As System.Nullable(Of Short)
        Get
            Return Me._MW_TransactionType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Same lock as MemberCore: once MW_TransactionType1 is loaded or assigned, this setter
            ' throws instead of letting the key drift from the referenced object.
            If (Me._MW_TransactionType.Equals(value) = False) Then
                If Me._MW_TransactionType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_TransactionType = value
                Me.SendPropertyChanged("MW_TransactionType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TransactionSystem", DbType:="SmallInt")> _
    Public Property MW_TransactionSystem() As System.Nullable(Of Short)
        Get
            Return Me._MW_TransactionSystem
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Locked the same way by MW_TransactionSystem1.
            If (Me._MW_TransactionSystem.Equals(value) = False) Then
                If Me._MW_TransactionSystem1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_TransactionSystem = value
                Me.SendPropertyChanged("MW_TransactionSystem")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is not a foreign key, so it has no lock check. It stores two fractional digits,
    ''' so any extra precision set here is not kept by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TransactionValue", DbType:="Decimal(18,2)")> _
    Public Property TransactionValue() As System.Nullable(Of Decimal)
        Get
            Return Me._TransactionValue
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._TransactionValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TransactionValue = value
                Me.SendPropertyChanged("TransactionValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Locked by MW_MemberCourse1, like the other key setters.
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")> _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Locked by MW_MemberDegree1.
            If (Me._MW_MemberDegree.Equals(value) = False) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Locked by MW_MemberTask1.
            If (Me._MW_MemberTask.Equals(value) = False) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Creator has no association in this class, so it is never locked and can be set at any time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side. Nothing and an empty string
            ' count as different, so switching between them raises both events.
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The 2500-character limit comes from the column type and is enforced by the database when
    ''' changes are submitted, not by this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Commnt", DbType:="NVarChar(2500)")> _
    Public Property Commnt() As String
        Get
            Return Me._Commnt
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Commnt, value) = False) Then
                Me.SendPropertyChanging()
                Me._Commnt = value
                Me.SendPropertyChanged("Commnt")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey names the local scalar property and OtherKey names the parent's ID. IsForeignKey
    ''' marks this class as the side that stores the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreTransaction", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(ByVal value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The block also runs when the values are equal but the reference was never loaded or
            ' assigned. So assigning Nothing to a fresh reference still marks it as assigned, and
            ' from then on the MW_MemberCourse setter throws.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old parent is detached before the new one is attached. Entity is cleared
                ' before Remove so that, if the parent's collection handling sets this property
                ' back to Nothing, the equality check above ends that re-entry at once.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreTransactions.Remove(Me)
                End If
                ' The new entity is stored before Add for the same reason: a re-entrant set to
                ' this same value then matches and exits.
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransactions.Add(Me)
                    ' The key field is written directly, bypassing the MW_MemberCourse setter and
                    ' its lock, which the reference now trips. For example, a course whose ID is 3
                    ' leaves _MW_MemberCourse = 3.
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Clearing the reference also clears the key, so saving then stores NULL in
                    ' that column.
                    Me._MW_MemberCourse = Nothing
                End If
                ' Only the association name is reported. Listeners are not told separately that
                ' the MW_MemberCourse key changed.
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same detach, attach and key-copy sequence as MW_MemberCourse1, kept in step with the
    ''' parent's MemberCoreTransactions collection and the MW_TransactionSystem key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TransactionSystem_MemberCoreTransaction", Storage:="_MW_TransactionSystem1", ThisKey:="MW_TransactionSystem", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_TransactionSystem1() As MW_TransactionSystem
        Get
            Return Me._MW_TransactionSystem1.Entity
        End Get
        Set(ByVal value As MW_TransactionSystem)
            Dim previousValue As MW_TransactionSystem = Me._MW_TransactionSystem1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_TransactionSystem1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_TransactionSystem1.Entity = Nothing
                    previousValue.MemberCoreTransactions.Remove(Me)
                End If
                Me._MW_TransactionSystem1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransactions.Add(Me)
                    Me._MW_TransactionSystem = value.ID
                Else
                    Me._MW_TransactionSystem = Nothing
                End If
                Me.SendPropertyChanged("MW_TransactionSystem1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same sequence as MW_MemberCourse1, writing the MW_TransactionType key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TransactionType_MemberCoreTransaction", Storage:="_MW_TransactionType1", ThisKey:="MW_TransactionType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_TransactionType1() As MW_TransactionType
        Get
            Return Me._MW_TransactionType1.Entity
        End Get
        Set(ByVal value As MW_TransactionType)
            Dim previousValue As MW_TransactionType = Me._MW_TransactionType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_TransactionType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_TransactionType1.Entity = Nothing
                    previousValue.MemberCoreTransactions.Remove(Me)
                End If
                Me._MW_TransactionType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransactions.Add(Me)
                    Me._MW_TransactionType = value.ID
                Else
                    Me._MW_TransactionType = Nothing
                End If
                Me.SendPropertyChanged("MW_TransactionType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same sequence as MW_MemberCourse1, writing the MW_MemberTask key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreTransaction", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreTransactions.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransactions.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same sequence as MW_MemberCourse1, writing the MW_MemberDegree key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreTransaction", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set(ByVal value As MW_MemberDegree)
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.MemberCoreTransactions.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransactions.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same sequence, but the copied key is a Decimal taken from MemberCore.ID, matching the
    ''' Decimal(36,0) MemberCore column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreTransaction", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreTransactions.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTransactions.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before any change, always with the shared empty-name arguments.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each change, with the name of the property whose setter ran.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate field that VB generates for the event. The
    ''' check skips raising when no one is subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notice, this builds fresh arguments on each call so that the property
    ''' name is passed along.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
