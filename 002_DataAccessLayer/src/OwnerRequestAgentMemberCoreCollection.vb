' Maps rows of dbo.OwnerRequestAgentMemberCoreCollection for LINQ to SQL: a database-generated
' decimal key, three nullable foreign keys, a type code, text columns for dates, comments and a
' file location, and an integer cost. Each foreign key has a matching object reference (the
' properties ending in 1), and the two must agree. The raw key can be set only while its reference
' is neither loaded nor assigned. Setting the reference copies the related row's ID into the key
' and moves this row between the related rows' OwnerRequestAgentMemberCoreCollections sets. Every
' setter writes only on a real change and wraps the write in PropertyChanging and PropertyChanged.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.OwnerRequestAgentMemberCoreCollection")> _
Partial Public Class OwnerRequestAgentMemberCoreCollection
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A shared argument with an empty name, reused for every PropertyChanging event raised by any
    ''' instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    ''' <summary>
    ''' Raw foreign key; it mirrors the ID of _OwnerRequestAgentMemberCore1 whenever that reference
    ''' is set.
    ''' </summary>
    Private _OwnerRequestAgentMemberCore As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Raw foreign key kept in step with _MW_MemberCourse1.
    ''' </summary>
    Private _MW_MemberCourse As System.Nullable(Of Short)

    ''' <summary>
    ''' Raw foreign key kept in step with _MemberCore1.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Stored as text (NVarChar(250)) rather than as a date, so no date format is enforced here.
    ''' </summary>
    Private _ReportDateTime As String

    ''' <summary>
    ''' A plain column with no matching reference, so its setter has no foreign-key guard.
    ''' </summary>
    Private _MW_OwnerRequestAgentMemberCoreType As System.Nullable(Of Short)

    Private _ReportComment As String

    Private _AdminComment As String

    Private _CostReport As System.Nullable(Of Integer)

    Private _FileUrl As String

    Private _AssignDateTime As String

    ''' <summary>
    ''' Holders for the related rows behind the three raw keys; HasLoadedOrAssignedValue on each
    ''' decides whether the raw key may still be set directly.
    ''' </summary>
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _OwnerRequestAgentMemberCore1 As EntityRef(Of OwnerRequestAgentMemberCore)

    Private _MemberCore1 As EntityRef(Of MemberCore)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' Assigning Nothing to each EntityRef structure resets it to its empty default, so no
        ' reference counts as loaded or assigned yet.
        Me._MW_MemberCourse1 = Nothing
        Me._OwnerRequestAgentMemberCore1 = Nothing
        Me._MemberCore1 = Nothing
        OnCreated()
    End Sub

    ''' <summary>
    ''' IDENTITY together with IsDbGenerated means the database chooses the key on insert, and
    ''' AutoSync.OnInsert copies it back into _ID afterwards; until then a new row's ID is 0 unless
    ''' it is set by hand.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' This is a Decimal comparison, so 5 and 5.0 count as equal and raise no events.
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_OwnerRequestAgentMemberCore", DbType:="Decimal(36,0)")> _
    Public Property OwnerRequestAgentMemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRequestAgentMemberCore
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so clearing a key that is
            ' already empty does nothing.
            If (Me._OwnerRequestAgentMemberCore.Equals(value) = False) Then
                ' Once OwnerRequestAgentMemberCore1 has been loaded or assigned, the key must
                ' change through that reference. A direct change here throws
                ' ForeignKeyReferenceAlreadyHasValueException, which stops the key and the
                ' reference from disagreeing.
                If Me._OwnerRequestAgentMemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._OwnerRequestAgentMemberCore = value
                Me.SendPropertyChanged("OwnerRequestAgentMemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                ' Same guard as OwnerRequestAgentMemberCore: once MW_MemberCourse1 is loaded or
                ' assigned, change the key through it.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' Same guard, tied to MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_ReportDateTime", DbType:="NVarChar(250)")> _
    Public Property ReportDateTime() As String
        Get
            Return Me._ReportDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._ReportDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ReportDateTime = value
                Me.SendPropertyChanged("ReportDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_OwnerRequestAgentMemberCoreType", DbType:="SmallInt")> _
    Public Property MW_OwnerRequestAgentMemberCoreType() As System.Nullable(Of Short)
        Get
            Return Me._MW_OwnerRequestAgentMemberCoreType
        End Get
        Set(value As System.Nullable(Of Short))
            ' No reference shadows this column, so it can be set at any time.
            If (Me._MW_OwnerRequestAgentMemberCoreType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_OwnerRequestAgentMemberCoreType = value
                Me.SendPropertyChanged("MW_OwnerRequestAgentMemberCoreType")
            End If
        End Set
    End Property

    <Column(Storage:="_ReportComment", DbType:="NVarChar(2500)")> _
    Public Property ReportComment() As String
        Get
            Return Me._ReportComment
        End Get
        Set(value As String)
            If (String.Equals(Me._ReportComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._ReportComment = value
                Me.SendPropertyChanged("ReportComment")
            End If
        End Set
    End Property

    <Column(Storage:="_AdminComment", DbType:="NVarChar(2500)")> _
    Public Property AdminComment() As String
        Get
            Return Me._AdminComment
        End Get
        Set(value As String)
            If (String.Equals(Me._AdminComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._AdminComment = value
                Me.SendPropertyChanged("AdminComment")
            End If
        End Set
    End Property

    <Column(Storage:="_CostReport", DbType:="Int")> _
    Public Property CostReport() As System.Nullable(Of Integer)
        Get
            Return Me._CostReport
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Under Nullable Equals, a change from Nothing to 0 counts as a change and raises both
            ' events.
            If (Me._CostReport.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CostReport = value
                Me.SendPropertyChanged("CostReport")
            End If
        End Set
    End Property

    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")> _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(value As String)
            If (String.Equals(Me._FileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Column(Storage:="_AssignDateTime", DbType:="NVarChar(250)")> _
    Public Property AssignDateTime() As String
        Get
            Return Me._AssignDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._AssignDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._AssignDateTime = value
                Me.SendPropertyChanged("AssignDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as the child, and ThisKey MW_MemberCourse holds the parent's
    ''' ID.
    ''' </summary>
    <Association(Name:="MW_MemberCourse_OwnerRequestAgentMemberCoreCollection", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The second test lets the body run when the old and new values are both Nothing but
            ' the reference was never loaded or assigned. Such an assignment still clears the raw
            ' key and marks the reference assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before this row is removed from the old parent's set.
                ' If that set has a callback that clears this reference again, the callback finds
                ' no change and returns instead of recursing.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.OwnerRequestAgentMemberCoreCollections.Remove(Me)
                End If
                ' Worked case: moving from course A (ID 3) to course B (ID 7) removes this row
                ' from A's set, stores B, adds this row to B's set and sets _MW_MemberCourse to 7.
                ' Assigning Nothing instead leaves the raw key as Nothing.
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerRequestAgentMemberCoreCollections.Add(Me)
                    ' Writes the field directly and bypasses the guarded MW_MemberCourse setter,
                    ' which would throw now that the reference is assigned.
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Association(Name:="OwnerRequestAgentMemberCore_OwnerRequestAgentMemberCoreCollection", Storage:="_OwnerRequestAgentMemberCore1", ThisKey:="OwnerRequestAgentMemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property OwnerRequestAgentMemberCore1() As OwnerRequestAgentMemberCore
        Get
            Return Me._OwnerRequestAgentMemberCore1.Entity
        End Get
        Set(value As OwnerRequestAgentMemberCore)
            Dim previousValue As OwnerRequestAgentMemberCore = Me._OwnerRequestAgentMemberCore1.Entity
            ' Same flow as MW_MemberCourse1: unlink from the old parent, link to the new one, then
            ' copy its ID into the raw key or clear the key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._OwnerRequestAgentMemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerRequestAgentMemberCore1.Entity = Nothing
                    previousValue.OwnerRequestAgentMemberCoreCollections.Remove(Me)
                End If
                Me._OwnerRequestAgentMemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerRequestAgentMemberCoreCollections.Add(Me)
                    ' The direct field write avoids the guard in the OwnerRequestAgentMemberCore
                    ' setter. No PropertyChanged is raised for the raw key itself, only for
                    ' OwnerRequestAgentMemberCore1.
                    Me._OwnerRequestAgentMemberCore = value.ID
                Else
                    Me._OwnerRequestAgentMemberCore = Nothing
                End If
                Me.SendPropertyChanged("OwnerRequestAgentMemberCore1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_OwnerRequestAgentMemberCoreCollection", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Same unlink, link and key-copy steps, which keep _MemberCore equal to the related
            ' row's ID or Nothing.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.OwnerRequestAgentMemberCoreCollections.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerRequestAgentMemberCoreCollections.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanged and INotifyPropertyChanging Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        ' In this class PropertyChanging never names the member; only PropertyChanged carries the
        ' name.
        RaiseEvent PropertyChanging(Me, OwnerRequestAgentMemberCoreCollection.emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        ' A new argument is created on each call, because each one carries the name of the changed
        ' property.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
#End Region

End Class
