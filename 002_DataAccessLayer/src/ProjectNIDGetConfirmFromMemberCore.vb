' Maps one row of the dbo.ProjectNIDGetConfirmFromMemberCore table to a LINQ to SQL entity that
' reports every change through PropertyChanging and PropertyChanged. Plain columns are exposed as
' properties that notify only when the value really differs. Three foreign-key columns are each
' paired with an EntityRef, and the two sides are kept in step: once a related object is loaded or
' assigned, its key can only change through the object property. That property also moves this row
' between the related objects' collections. The child details live in an EntitySet whose attach
' and detach callbacks set or clear each detail's back reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.ProjectNIDGetConfirmFromMemberCore")> _
Public Class ProjectNIDGetConfirmFromMemberCore
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared, never-changing argument object serves every PropertyChanging event on every
    ''' instance, so no property name is ever reported before a change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
        New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key filled by the database. AutoSync.OnInsert copies the generated value
    ''' back into this field after the row is inserted.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Raw key behind MW_MemberTask1. It is written directly by that property's setter, which
    ''' bypasses the key setter's guard.
    ''' </summary>
    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _ProjectNID As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Raw key behind ProjectNIDCopy1. It is kept in step the same way as _MW_MemberTask.
    ''' </summary>
    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    Private _RefNo As String

    ''' <summary>
    ''' Raw key behind BI_GetConfirmFromMemberCoreType1. It is kept in step the same way as
    ''' _MW_MemberTask.
    ''' </summary>
    Private _BI_GetConfirmFromMemberCoreType As System.Nullable(Of Integer)

    Private _AdminComment As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _ProjectNIDGetConfirmFromMemberCoreDetails As EntitySet(Of ProjectNIDGetConfirmFromMemberCoreDetail)

    ''' <summary>
    ''' Each EntityRef holds one related object. Its HasLoadedOrAssignedValue flag decides whether
    ''' the matching key may still be set directly.
    ''' </summary>
    Private _BI_GetConfirmFromMemberCoreType1 As EntityRef(Of BI_GetConfirmFromMemberCoreType)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Public Sub New()
        MyBase.New()
        ' Adding a detail to this set runs attach_ProjectNIDGetConfirmFromMemberCoreDetails and
        ' removing one runs detach_, so the set and each detail's back reference stay consistent.
        Me._ProjectNIDGetConfirmFromMemberCoreDetails = New EntitySet(Of ProjectNIDGetConfirmFromMemberCoreDetail)(AddressOf Me.attach_ProjectNIDGetConfirmFromMemberCoreDetails, AddressOf Me.detach_ProjectNIDGetConfirmFromMemberCoreDetails)
        ' New EntityRefs start with nothing loaded or assigned, so the raw key setters are allowed
        ' until a related object is touched.
        Me._BI_GetConfirmFromMemberCoreType1 = New EntityRef(Of BI_GetConfirmFromMemberCoreType)
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
        Me._ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)
    End Sub

    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Assigning an equal value is a no-op and raises no events, so the change tracker sees
            ' no spurious edit.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number as
            ' different.
            If (Me._MW_MemberTask.Equals(value) = False) Then
                ' If MW_MemberTask1 already holds an object, changing only the key would leave key
                ' and object disagreeing. For example, with a task of ID 3 loaded, setting this to
                ' 4 throws; assign MW_MemberTask1 instead.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' ProjectNID has no paired reference here, so any value can be set at any time.
            If (Me._ProjectNID.Equals(value) = False) Then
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
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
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
            ' The shared String.Equals accepts Nothing on either side. Nothing and an empty string
            ' count as different, so switching between them raises events.
            If (String.Equals(Me._RefNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefNo = value
                Me.SendPropertyChanged("RefNo")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_GetConfirmFromMemberCoreType", DbType:="Int")> _
    Public Property BI_GetConfirmFromMemberCoreType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_GetConfirmFromMemberCoreType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_GetConfirmFromMemberCoreType.Equals(value) = False) Then
                If Me._BI_GetConfirmFromMemberCoreType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_GetConfirmFromMemberCoreType = value
                Me.SendPropertyChanged("BI_GetConfirmFromMemberCoreType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is a fixed-width column, so SQL Server pads shorter text with trailing spaces and
    ''' a value read back may differ from the one written.
    ''' </summary>
    <Column(Storage:="_AdminComment", DbType:="NChar(10)")> _
    Public Property AdminComment() As String
        Get
            Return Me._AdminComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AdminComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._AdminComment = value
                Me.SendPropertyChanged("AdminComment")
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

    ''' <summary>
    ''' The modified date is held as text in a fixed ten-character column, not as a date type.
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

    <Column(Storage:="_CreatedDate", DbType:="NVarChar(50)")> _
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

    ''' <summary>
    ''' Links this row's ID to the ProjectNIDGetConfirmFromMemberCore column of each detail row.
    ''' </summary>
    <Association(Name:="ProjectNIDGetConfirmFromMemberCore_ProjectNIDGetConfirmFromMemberCoreDetail", Storage:="_ProjectNIDGetConfirmFromMemberCoreDetails", ThisKey:="ID", OtherKey:="ProjectNIDGetConfirmFromMemberCore")> _
    Public Property ProjectNIDGetConfirmFromMemberCoreDetails() As EntitySet(Of ProjectNIDGetConfirmFromMemberCoreDetail)
        Get
            Return Me._ProjectNIDGetConfirmFromMemberCoreDetails
        End Get
        Set(ByVal value As EntitySet(Of ProjectNIDGetConfirmFromMemberCoreDetail))
            ' Assign replaces the contents of the existing set rather than the set itself, so the
            ' attach and detach callbacks wired in the constructor stay in force.
            Me._ProjectNIDGetConfirmFromMemberCoreDetails.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_GetConfirmFromMemberCoreType_ProjectNIDGetConfirmFromMemberCore", Storage:="_BI_GetConfirmFromMemberCoreType1", ThisKey:="BI_GetConfirmFromMemberCoreType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_GetConfirmFromMemberCoreType1() As BI_GetConfirmFromMemberCoreType
        Get
            Return Me._BI_GetConfirmFromMemberCoreType1.Entity
        End Get
        Set(ByVal value As BI_GetConfirmFromMemberCoreType)
            Dim previousValue As BI_GetConfirmFromMemberCoreType = Me._BI_GetConfirmFromMemberCoreType1.Entity
            ' The second test lets the first assignment go through even when the value equals the
            ' current Entity, for example Nothing, so the reference becomes marked as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_GetConfirmFromMemberCoreType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before removing this row from the old object's
                ' collection. A re-entrant set to Nothing during that removal then finds Nothing
                ' already assigned and does nothing.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GetConfirmFromMemberCoreType1.Entity = Nothing
                    previousValue.ProjectNIDGetConfirmFromMemberCores.Remove(Me)
                End If
                ' Store the new object before adding this row to its collection, then copy its ID
                ' into the raw key. For example, a type with ID 7 sets
                ' _BI_GetConfirmFromMemberCoreType to 7.
                Me._BI_GetConfirmFromMemberCoreType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDGetConfirmFromMemberCores.Add(Me)
                    Me._BI_GetConfirmFromMemberCoreType = value.ID
                Else
                    ' Clearing the object also clears the key, so the row is saved with no related
                    ' type.
                    Me._BI_GetConfirmFromMemberCoreType = CType(Nothing, System.Nullable(Of Integer))
                End If
                ' Only the object property's name is reported. Listeners of the raw key property
                ' get no PropertyChanged even though its field changed.
                Me.SendPropertyChanged("BI_GetConfirmFromMemberCoreType1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberTask_ProjectNIDGetConfirmFromMemberCore", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            ' Same pattern as BI_GetConfirmFromMemberCoreType1. The key copied from value.ID is a
            ' Short here.
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.ProjectNIDGetConfirmFromMemberCores.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDGetConfirmFromMemberCores.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNIDCopy_ProjectNIDGetConfirmFromMemberCore", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(ByVal value As ProjectNIDCopy)
            ' Same pattern as BI_GetConfirmFromMemberCoreType1. The key copied from value.ID is a
            ' Decimal here.
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.ProjectNIDGetConfirmFromMemberCores.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDGetConfirmFromMemberCores.Add(Me)
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before writing its field. LINQ to SQL uses the event to snapshot
    ''' original values, so calling it after the write would lose the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A new argument object is built per call so the changed property's name reaches
        ' listeners.
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the details EntitySet when a detail is added. It marks this entity as changing,
    ''' then points the detail back at this row.
    ''' </summary>
    Private Sub attach_ProjectNIDGetConfirmFromMemberCoreDetails(ByVal entity As ProjectNIDGetConfirmFromMemberCoreDetail)
        Me.SendPropertyChanging()
        entity.ProjectNIDGetConfirmFromMemberCore1 = Me
    End Sub

    ''' <summary>
    ''' Called when a detail is removed from the set. It marks this entity as changing and clears
    ''' the detail's back reference to Nothing.
    ''' </summary>
    Private Sub detach_ProjectNIDGetConfirmFromMemberCoreDetails(ByVal entity As ProjectNIDGetConfirmFromMemberCoreDetail)
        Me.SendPropertyChanging()
        entity.ProjectNIDGetConfirmFromMemberCore1 = Nothing
    End Sub

End Class
