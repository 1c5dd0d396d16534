' Maps rows of dbo.ExceptionProjectNIDForController to tracked LINQ to SQL objects. Each row links
' to up to five parent rows (project request type, member course, member task, project NID, and
' its copy) through nullable key columns. Each key also has a matching reference property. Plain
' setters raise PropertyChanging and then PropertyChanged only on a real change. Each reference
' setter moves this row out of the old parent's ExceptionProjectNIDForControllers collection and
' into the new one, then copies the parent's ID into the key field. Writing a raw key after its
' reference has been loaded or assigned throws, so the reference, not the key, must be used from
' then on.
Option Explicit On
Option Strict On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.ExceptionProjectNIDForController")>  _
Public Class ExceptionProjectNIDForController
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every PropertyChanging event; its empty property name means listeners learn only
    ''' that something on this row is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Decimal(36,0) holds whole numbers of up to 36 digits, which is more than Long can represent,
    ''' so the key is kept as Decimal.
    ''' </summary>
    Private _ID As Decimal
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _IP As String
    
    ''' <summary>
    ''' Nullable small integer; unlike the MW_ key columns above, it has no matching reference
    ''' property and no foreign-key guard.
    ''' </summary>
    Private _MW_Validation As System.Nullable(Of Short)
    
    Private _UserComment As String
    
    Private _ProjectNIDCopy As System.Nullable(Of Decimal)
    
    Private _BI_ProjectReqType As System.Nullable(Of Integer)
    
    Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
    
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
    
    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    ''' <summary>
    ''' All five references start with nothing loaded or assigned, so the raw key setters can be
    ''' used freely until a reference is touched.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_ProjectReqType1 = CType(Nothing,EntityRef(Of BI_ProjectReqType))
        Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
        Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
        Me._ProjectNIDCopy1 = CType(Nothing,EntityRef(Of ProjectNIDCopy))
        Me._ProjectNID1 = CType(Nothing,EntityRef(Of ProjectNID))
    End Sub
    
    ''' <summary>
    ''' The database produces this identity value, and AutoSync.OnInsert copies it back into _ID
    ''' after insertion; any value assigned beforehand is replaced.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Decimal equality compares numeric value, so 5 and 5.0 count as the same and raise no
            ' events.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            ' Decimal? Equals: Nothing to Nothing is no change, and Nothing to 0 is a change.
            If (Me._ProjectNID.Equals(value) = false) Then
                ' Once ProjectNID1 has a loaded or assigned entity, changing this key directly
                ' throws ForeignKeyReferenceAlreadyHasValueException; assign ProjectNID1 instead
                ' so the key follows it.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                ' This guard follows the same rule as ProjectNID but depends on MW_MemberTask1. It
                ' is tested only when the value really changes, so writing back the current value
                ' never throws.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                ' Tied to MW_MemberCourse1; setting the reference first and then this key to any
                ' different number throws.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals keeps a reassignment of the same user number from marking the row
            ' modified.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as ten fixed-width characters rather than a date type; SQL Server pads shorter text
    ''' with trailing spaces when it stores it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IP", DbType:="NVarChar(50)")>  _
    Public Property IP() As String
        Get
            Return Me._IP
        End Get
        Set
            ' Ordinal comparison: a value that differs only in letter case still counts as a
            ' change and raises both events.
            If (String.Equals(Me._IP, value) = false) Then
                Me.SendPropertyChanging
                Me._IP = value
                Me.SendPropertyChanged("IP")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set
            If (Me._MW_Validation.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Free text of up to 2500 characters; length is not checked here and is enforced only by the
    ''' column when the row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set
            If (String.Equals(Me._UserComment, value) = false) Then
                Me.SendPropertyChanging
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set
            If (Me._ProjectNIDCopy.Equals(value) = false) Then
                ' ProjectNIDCopy has its own reference, ProjectNIDCopy1, independent of
                ' ProjectNID1, so each key is guarded only by its own reference.
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
    Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
            If (Me._BI_ProjectReqType.Equals(value) = false) Then
                ' This is the only key here typed as Integer; its reference BI_ProjectReqType1
                ' converts the parent ID to Integer when syncing.
                If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ExceptionProjectNIDForController", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            ' The setter runs when a different object is supplied, or when the reference has never
            ' been loaded or assigned. Assigning Nothing to a fresh reference therefore still
            ' marks it assigned, after which the raw key setter refuses changes.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing Entity before Remove matters if the old parent's collection calls
                    ' back into this setter: the nested call then sees Nothing replaced by Nothing
                    ' on an assigned reference and does nothing.
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.ExceptionProjectNIDForControllers.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Entity is set before Add, so any nested assignment from the parent's
                    ' collection finds the same object already in place and skips.
                    value.ExceptionProjectNIDForControllers.Add(Me)
                    ' Writes the field, not the BI_ProjectReqType property, whose guard would
                    ' throw now that the reference has a value. A parent with ID 12 leaves the key
                    ' at 12.
                    Me._BI_ProjectReqType = CType(value.ID,System.Nullable(Of Integer))
                Else
                    ' Detaching the parent clears the key too, so the row is saved with no request
                    ' type.
                    Me._BI_ProjectReqType = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Many-to-one link from this row's MW_MemberCourse column to the course row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ExceptionProjectNIDForController", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            ' The old course is captured first so it can be removed from that course's collection
            ' after the reference changes.
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.ExceptionProjectNIDForControllers.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExceptionProjectNIDForControllers.Add(Me)
                    ' The course ID is converted to Short to fit the SmallInt key column; for
                    ' example ID 3 becomes 3S.
                    Me._MW_MemberCourse = CType(value.ID,System.Nullable(Of Short))
                Else
                    Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Many-to-one link from MW_MemberTask to the task row's ID, maintained the same way as the
    ''' course link.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_ExceptionProjectNIDForController", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.ExceptionProjectNIDForControllers.Remove(Me)
                End If
                ' Storing the new task before adding this row to the task's collection keeps any
                ' re-entrant call from removing or adding this row a second time.
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExceptionProjectNIDForControllers.Add(Me)
                    ' The key is kept in step with the reference so that SubmitChanges writes the
                    ' task's ID even when only the object was assigned.
                    Me._MW_MemberTask = CType(value.ID,System.Nullable(Of Short))
                Else
                    Me._MW_MemberTask = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links the ProjectNIDCopy column to a row of the ProjectNIDCopy entity; this link is separate
    ''' from the ProjectNID link.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ExceptionProjectNIDForController", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.ExceptionProjectNIDForControllers.Remove(Me)
                End If
                ' The order stays the same as in the other reference setters: clear and detach the
                ' old parent, store the new one, then add to its collection and copy its key.
                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExceptionProjectNIDForControllers.Add(Me)
                    ' The Decimal key receives the parent's ID as a nullable Decimal, or becomes
                    ' empty when the parent is Nothing.
                    Me._ProjectNIDCopy = CType(value.ID,System.Nullable(Of Decimal))
                Else
                    Me._ProjectNIDCopy = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Many-to-one link whose key column is also guarded in the ProjectNID setter above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ExceptionProjectNIDForController", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Comparison is by object identity, so assigning a different ProjectNID instance that
            ' represents the same database row still counts as a change and moves collections.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ExceptionProjectNIDForControllers.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExceptionProjectNIDForControllers.Add(Me)
                    ' Updating _ProjectNID here is what makes the saved foreign key match the
                    ' assigned ProjectNID object.
                    Me._ProjectNID = CType(value.ID,System.Nullable(Of Decimal))
                Else
                    Me._ProjectNID = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Uses the shared empty-name args, so listeners cannot tell which property is about to change;
    ''' PropertyChanged, by contrast, carries the name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new args object carrying the changed property's name is created for each event, and only
    ''' when a handler is subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
