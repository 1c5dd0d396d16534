' Maps rows of dbo.OwnerComplainantProclamtion to a LINQ to SQL entity that holds meeting,
' proclamation, owner reply, file and session details for one record. Each column property keeps
' its value in a private field that LINQ to SQL fills directly when loading. Each setter raises
' PropertyChanging before a real change and PropertyChanged after it, so the DataContext and any
' bindings see edits. The record belongs to one OwnerComplainant through the OwnerComplainant key
' and the OwnerComplainant1 reference, which are kept in step. It owns three child collections
' keyed by ID, and the constructor gives them attach and detach callbacks that set each child's
' back reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.OwnerComplainantProclamtion")>
Public Class OwnerComplainantProclamtion
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Public"

    Private _ID As Decimal

    ''' <summary>
    ''' The column is an identity primary key, so the database assigns it on insert and
    ''' AutoSync.OnInsert writes the generated value back into _ID through Storage without running
    ''' the setter.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Setters follow one order: compare, raise PropertyChanging, store, raise
            ' PropertyChanged. The DataContext uses PropertyChanging to snapshot the original
            ' values before the field changes, so storing first would lose the old value, and
            ' skipping equal values keeps the row from being marked modified.
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    Private _OwnerComplainant As Nullable(Of Decimal)

    ''' <summary>
    ''' Nullable foreign key to OwnerComplainant.ID; Nothing is stored as NULL and means the record
    ''' has no owner complainant.
    ''' </summary>
    <Column(Storage:="_OwnerComplainant", DbType:="Decimal(36,0)")>
    Public Property OwnerComplainant() As Nullable(Of Decimal)
        Get
            Return Me._OwnerComplainant
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so Nothing to Nothing does
            ' nothing, while Nothing to 5 or 5 to 6 counts as a change.
            If (Me._OwnerComplainant.Equals(value) = False) Then
                ' Once the OwnerComplainant1 reference has been loaded or assigned, the raw key
                ' may not be edited here, because the two would disagree; change the owner by
                ' setting OwnerComplainant1 instead, which updates this key itself.
                If Me._OwnerComplainant1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._OwnerComplainant = value
                Me.SendPropertyChanged("OwnerComplainant")
            End If
        End Set
    End Property

    Private _MeetingDate As String

    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads shorter text with trailing spaces; an 8
    ''' character value is read back 10 characters long.
    ''' </summary>
    <Column(Storage:="_MeetingDate", DbType:="NChar(10)")>
    Public Property MeetingDate() As String
        Get
            Return Me._MeetingDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so Nothing to "a" is a
            ' change and Nothing to Nothing is not.
            If (String.Equals(Me._MeetingDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._MeetingDate = value
                Me.SendPropertyChanged("MeetingDate")
            End If
        End Set
    End Property

    Private _MeetingTime As String

    ''' <summary>
    ''' Fixed length of 5 characters, padded by the database like the other NChar columns.
    ''' </summary>
    <Column(Storage:="_MeetingTime", DbType:="NChar(5)")>
    Public Property MeetingTime() As String
        Get
            Return Me._MeetingTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MeetingTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._MeetingTime = value
                Me.SendPropertyChanged("MeetingTime")
            End If
        End Set
    End Property

    Private _ProclamationDateTime As String

    ''' <summary>
    ''' Text column rather than a date type, so no date parsing or validation happens here; values
    ''' over 250 characters are rejected by the database when changes are submitted.
    ''' </summary>
    <Column(Storage:="_ProclamationDateTime", DbType:="NVarChar(250)")>
    Public Property ProclamationDateTime() As String
        Get
            Return Me._ProclamationDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ProclamationDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ProclamationDateTime = value
                Me.SendPropertyChanged("ProclamationDateTime")
            End If
        End Set
    End Property

    Private _ExpireDate As String

    <Column(Storage:="_ExpireDate", DbType:="NChar(10)")>
    Public Property ExpireDate() As String
        Get
            Return Me._ExpireDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExpireDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExpireDate = value
                Me.SendPropertyChanged("ExpireDate")
            End If
        End Set
    End Property

    Private _MeetingPlace As String

    <Column(Storage:="_MeetingPlace", DbType:="NVarChar(2500)")>
    Public Property MeetingPlace() As String
        Get
            Return Me._MeetingPlace
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MeetingPlace, value) = False) Then
                Me.SendPropertyChanging()
                Me._MeetingPlace = value
                Me.SendPropertyChanged("MeetingPlace")
            End If
        End Set
    End Property

    Private _SmsSendToOwner As String

    <Column(Storage:="_SmsSendToOwner", DbType:="NVarChar(250)")>
    Public Property SmsSendToOwner() As String
        Get
            Return Me._SmsSendToOwner
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SmsSendToOwner, value) = False) Then
                Me.SendPropertyChanging()
                Me._SmsSendToOwner = value
                Me.SendPropertyChanged("SmsSendToOwner")
            End If
        End Set
    End Property

    Private _OwnerComment As String

    <Column(Storage:="_OwnerComment", DbType:="NVarChar(2500)")>
    Public Property OwnerComment() As String
        Get
            Return Me._OwnerComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OwnerComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._OwnerComment = value
                Me.SendPropertyChanged("OwnerComment")
            End If
        End Set
    End Property

    Private _OwnerDateTime As String

    <Column(Storage:="_OwnerDateTime", DbType:="NVarChar(250)")>
    Public Property OwnerDateTime() As String
        Get
            Return Me._OwnerDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OwnerDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._OwnerDateTime = value
                Me.SendPropertyChanged("OwnerDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Short maps to SmallInt, so only values from -32768 to 32767 fit; Nothing is saved as NULL.
    ''' </summary>
    Private _OrderNumber As Nullable(Of Short)

    <Column(Storage:="_OrderNumber", DbType:="SmallInt")>
    Public Property OrderNumber() As Nullable(Of Short)
        Get
            Return Me._OrderNumber
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._OrderNumber.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._OrderNumber = value
                Me.SendPropertyChanged("OrderNumber")
            End If
        End Set
    End Property

    Private _FileUrlOwner As String

    <Column(Storage:="_FileUrlOwner", DbType:="NVarChar(250)")>
    Public Property FileUrlOwner() As String
        Get
            Return Me._FileUrlOwner
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileUrlOwner, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileUrlOwner = value
                Me.SendPropertyChanged("FileUrlOwner")
            End If
        End Set
    End Property

    Private _FileUrl As String

    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")>
    Public Property [FileUrl]() As String
        Get
            Return Me._FileUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me.[_FileUrl] = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt whose meaning is not checked here; any Short or Nothing is accepted.
    ''' </summary>
    Private _MW_OwnerComplainantProclamtionType As Nullable(Of Short)

    <Column(Storage:="_MW_OwnerComplainantProclamtionType", DbType:="SmallInt")>
    Public Property MW_OwnerComplainantProclamtionType() As Nullable(Of Short)
        Get
            Return Me._MW_OwnerComplainantProclamtionType
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._MW_OwnerComplainantProclamtionType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_OwnerComplainantProclamtionType = value
                Me.SendPropertyChanged("MW_OwnerComplainantProclamtionType")
            End If
        End Set
    End Property


#Region "Session Info"

    ''' <summary>
    ''' Session columns are ordinary mapped strings with the same change rules as the other columns;
    ''' nothing in this class fills them.
    ''' </summary>
    Private _UserFullName As String

    <Column(Storage:="_UserFullName", DbType:="NVarChar(250)")>
    Public Property UserFullName() As String
        Get
            Return Me._UserFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
        End Set
    End Property

    Private _UserIP As String

    <Column(Storage:="_UserIP", DbType:="NVarChar(250)")>
    Public Property UserIP() As String
        Get
            Return Me._UserIP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserIP, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserIP = value
                Me.SendPropertyChanged("UserIP")
            End If
        End Set
    End Property

    Private _UserDateAndTime As String

    <Column(Storage:="_UserDateAndTime", DbType:="NVarChar(250)")>
    Public Property UserDateAndTime() As String
        Get
            Return Me._UserDateAndTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserDateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserDateAndTime = value
                Me.SendPropertyChanged("UserDateAndTime")
            End If
        End Set
    End Property

#End Region

#End Region

    Private _MemberCoreProclamations As EntitySet(Of MemberCoreProclamation)

#Region "Has Many"

    ''' <summary>
    ''' Children are the MemberCoreProclamation rows whose OwnerComplainantProclamtion column equals
    ''' this record's ID.
    ''' </summary>
    <Association([Name]:="OwnerComplainantProclamtion_MemberCoreProclamation", Storage:="_MemberCoreProclamations", ThisKey:="ID", OtherKey:="OwnerComplainantProclamtion")>
    Public Property MemberCoreProclamations As EntitySet(Of MemberCoreProclamation)
        Get
            Return Me._MemberCoreProclamations
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreProclamation))
            ' Assign replaces the contents of the existing set instead of swapping the reference,
            ' so the attach and detach callbacks given in the constructor run for each item added
            ' or removed.
            Me._MemberCoreProclamations.Assign(value)
        End Set
    End Property

    Private _MemberCoreSessionCourts As EntitySet(Of MemberCoreSessionCourt)

    <Association([Name]:="OwnerComplainantProclamtion_MemberCoreSessionCourt", Storage:="_MemberCoreSessionCourts", ThisKey:="ID", OtherKey:="OwnerComplainantProclamtion")>
    Public Property MemberCoreSessionCourts As EntitySet(Of MemberCoreSessionCourt)
        Get
            Return Me._MemberCoreSessionCourts
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSessionCourt))
            Me._MemberCoreSessionCourts.Assign(value)
        End Set
    End Property

    Private _MemberCoreSessionCourtHistories As EntitySet(Of MemberCoreSessionCourtHistory)

    <Association([Name]:="OwnerComplainantProclamtion_MemberCoreSessionCourtHistory", Storage:="_MemberCoreSessionCourtHistories", ThisKey:="ID", OtherKey:="OwnerComplainantProclamtion")>
    Public Property MemberCoreSessionCourtHistories As EntitySet(Of MemberCoreSessionCourtHistory)
        Get
            Return Me._MemberCoreSessionCourtHistories
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSessionCourtHistory))
            Me._MemberCoreSessionCourtHistories.Assign(value)
        End Set
    End Property

#End Region
#Region "Belongs To"

    ''' <summary>
    ''' Holds the parent OwnerComplainant; an empty EntityRef has no loaded or assigned value until
    ''' the DataContext loads it or the setter assigns it.
    ''' </summary>
    Private _OwnerComplainant1 As EntityRef(Of OwnerComplainant)

    <Association([Name]:="OwnerComplainant_OwnerComplainantProclamtion", Storage:="_OwnerComplainant1", ThisKey:="OwnerComplainant", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerComplainant1() As OwnerComplainant
        Get
            ' Reading Entity can run a query to load the parent when deferred loading is enabled
            ' and it has not been fetched yet.
            Return Me._OwnerComplainant1.Entity
        End Get
        Set(ByVal value As OwnerComplainant)
            Dim previousValue As OwnerComplainant = Me._OwnerComplainant1.Entity
            ' The setter also runs when the reference was never loaded or assigned, so assigning
            ' Nothing to a fresh object still marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._OwnerComplainant1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before Remove, so if removal calls back into this
                ' setter with Nothing, the previous value is already Nothing and the Remove is not
                ' repeated.
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerComplainant1.Entity = Nothing
                    previousValue.OwnerComplainantProclamtions.Remove(Me)
                End If
                Me._OwnerComplainant1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding to the new parent's collection keeps both sides consistent. The key
                    ' is then copied into the field directly, because the OwnerComplainant setter
                    ' would throw now that the reference has a value. For example, a parent with
                    ' ID 42 leaves _OwnerComplainant at 42.
                    value.OwnerComplainantProclamtions.Add(Me)
                    Me._OwnerComplainant = value.ID
                Else
                    ' Clearing the reference also clears the foreign key, so a detached record is
                    ' saved with a NULL owner.
                    Me._OwnerComplainant = Nothing
                End If
                Me.SendPropertyChanged("OwnerComplainant1")
            End If
        End Set
    End Property

#End Region


    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance serves every changing notification, since PropertyChanging here never
    ''' names the property; listeners learn only that some property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New

        ' Each set receives callbacks that run when an item is added or removed, which keeps the
        ' child's back reference pointing at this record. The set properties rely on these fields
        ' being created here, because their setters call Assign on them.
        Me._MemberCoreProclamations = New EntitySet(Of MemberCoreProclamation)(AddressOf Me.attach_MemberCoreProclamations, AddressOf Me.detach_MemberCoreProclamations)
        Me._MemberCoreSessionCourts = New EntitySet(Of MemberCoreSessionCourt)(AddressOf Me.attach_MemberCoreSessionCourts, AddressOf Me.detach_MemberCoreSessionCourts)
        Me._MemberCoreSessionCourtHistories = New EntitySet(Of MemberCoreSessionCourtHistory)(AddressOf Me.attach_MemberCoreSessionCourtHistories, AddressOf Me.detach_MemberCoreSessionCourtHistories)
        Me._OwnerComplainant1 = New EntityRef(Of OwnerComplainant)
    End Sub

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the event; checking it first
        ' skips raising when nothing is subscribed.
        If Not (Me.PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The check also avoids building a PropertyChangedEventArgs when there are no listeners.
        If Not (Me.PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the MemberCoreProclamations set when an item is added. It raises PropertyChanging
    ''' on this parent first, then points the child's OwnerComplainantProclamtion1 at this object,
    ''' so both ends of the association agree.
    ''' </summary>
    Private Sub attach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
        Me.SendPropertyChanging()
        entity.OwnerComplainantProclamtion1 = Me
    End Sub

    ''' <summary>
    ''' Called when an item leaves the set; setting the child's reference to Nothing detaches it
    ''' from this record.
    ''' </summary>
    Private Sub detach_MemberCoreProclamations(ByVal entity As MemberCoreProclamation)
        Me.SendPropertyChanging()
        entity.OwnerComplainantProclamtion1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern as the proclamation callbacks, for MemberCoreSessionCourts additions.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging()
        entity.OwnerComplainantProclamtion1 = Me
    End Sub

    ''' <summary>
    ''' Clears the court session's back reference when it is removed from this record's set.
    ''' </summary>
    Private Sub detach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging()
        entity.OwnerComplainantProclamtion1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for session court history items added to this record.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
        Me.SendPropertyChanging()
        entity.OwnerComplainantProclamtion1 = Me
    End Sub

    ''' <summary>
    ''' Clears the history item's back reference when it is removed from the set.
    ''' </summary>
    Private Sub detach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
        Me.SendPropertyChanging()
        entity.OwnerComplainantProclamtion1 = Nothing
    End Sub

End Class
