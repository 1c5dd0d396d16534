' Maps the Users.Users table to a LINQ to SQL entity: an identity key, profile, login and audit
' columns, and the ClassRoomDay rows that share its UserID. Every column setter compares the new
' value with the stored one. Only when they differ does it raise PropertyChanging, write the field
' and raise PropertyChanged with the property name, and a DataContext uses the first event to
' capture original values before an edit. The ClassRoomDays set calls attach_ClassRoomDays or
' detach_ClassRoomDays when items are added or removed, which point each ClassRoomDay's User at
' this object or clear it.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Users.Users")> _
Public Class User
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' Shared by every User and reused for each PropertyChanging, so raising the event allocates
    ''' nothing; the empty name means listeners are not told which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
        ' Creating the set in the constructor gives every User a set wired to the callbacks below,
        ' whether the User is built in code or loaded by a DataContext.
        Me._ClassRoomDays = New EntitySet(Of ClassRoomDay)(AddressOf Me.attach_ClassRoomDays, AddressOf Me.detach_ClassRoomDays)
    End Sub


    ''' <summary>
    ''' Stays 0 on a new User until its insert is submitted; see the UserID property.
    ''' </summary>
    Private _UserID As Integer

    Private _UserRoleID As System.Nullable(Of Byte)

    Private _FirstName As String

    Private _LastName As String

    Private _NationalCode As String

    Private _Mobile As String

    Private _Email As String

    Private _DateOfBirth As System.Nullable(Of Date)

    Private _Auth As System.Nullable(Of Integer)

    Private _UserName As String

    Private _PassWord As String

    Private _ActiveMobile As System.Nullable(Of Boolean)

    Private _ActiveEmail As System.Nullable(Of Boolean)

    Private _Description As String

    Private _FACreateDate As String

    Private _CreateDate As System.Nullable(Of Date)

    Private _CreateTime As System.Nullable(Of TimeSpan)

    Private _CreateUser As System.Nullable(Of Integer)

    Private _Delr As System.Nullable(Of Boolean)

    Private _ClassRoomDays As EntitySet(Of ClassRoomDay)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The database assigns the value through IDENTITY, and AutoSync.OnInsert makes LINQ to SQL
    ''' read it back into _UserID after the insert. A new User therefore shows 0 until changes are
    ''' submitted, then the generated number. Because Storage names the field, loading a row writes
    ''' _UserID directly and raises no events.
    ''' </summary>
    <Column(Storage:="_UserID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property UserID() As Integer
        Get
            Return Me._UserID
        End Get
        Set(ByVal value As Integer)
            ' Setting the same number again, for example 12 over 12, skips both events, so the
            ' entity is not reported as changed.
            If ((Me._UserID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._UserID = value
                Me.SendPropertyChanged("UserID")
            End If
        End Set
    End Property

    <Column(Storage:="_UserRoleID", DbType:="TinyInt")> _
    Public Property UserRoleID() As System.Nullable(Of Byte)
        Get
            Return Me._UserRoleID
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable Equals treats two Nothing values as equal, so Nothing over Nothing raises
            ' no events, while Nothing over 3 or 3 over Nothing does.
            If (Me._UserRoleID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UserRoleID = value
                Me.SendPropertyChanged("UserRoleID")
            End If
        End Set
    End Property

    <Column(Storage:="_FirstName", DbType:="NVarChar(50)")> _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set(ByVal value As String)
            ' String.Equals accepts Nothing on either side and compares ordinally, so "abc" over
            ' "ABC" counts as a change while Nothing over Nothing does not.
            If (String.Equals(Me._FirstName, value) = False) Then
                Me.SendPropertyChanging()
                Me._FirstName = value
                Me.SendPropertyChanged("FirstName")
            End If
        End Set
    End Property

    <Column(Storage:="_LastName", DbType:="NVarChar(50)")> _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LastName, value) = False) Then
                Me.SendPropertyChanging()
                Me._LastName = value
                Me.SendPropertyChanged("LastName")
            End If
        End Set
    End Property

    <Column(Storage:="_NationalCode", DbType:="NVarChar(50)")> _
    Public Property NationalCode() As String
        Get
            Return Me._NationalCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NationalCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._NationalCode = value
                Me.SendPropertyChanged("NationalCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check the NVarChar(11) length, so a longer string is stored in the field
    ''' as given.
    ''' </summary>
    <Column(Storage:="_Mobile", DbType:="NVarChar(11)")> _
    Public Property Mobile() As String
        Get
            Return Me._Mobile
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Mobile, value) = False) Then
                Me.SendPropertyChanging()
                Me._Mobile = value
                Me.SendPropertyChanged("Mobile")
            End If
        End Set
    End Property

    <Column(Storage:="_Email", DbType:="NVarChar(100)")> _
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Email, value) = False) Then
                Me.SendPropertyChanging()
                Me._Email = value
                Me.SendPropertyChanged("Email")
            End If
        End Set
    End Property

    <Column(Storage:="_DateOfBirth", DbType:="Date")> _
    Public Property DateOfBirth() As System.Nullable(Of Date)
        Get
            Return Me._DateOfBirth
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Date values compare with their time part, so two dates on the same day with
            ' different times count as different.
            If (Me._DateOfBirth.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._DateOfBirth = value
                Me.SendPropertyChanged("DateOfBirth")
            End If
        End Set
    End Property

    <Column(Storage:="_Auth", DbType:="Int")> _
    Public Property Auth() As System.Nullable(Of Integer)
        Get
            Return Me._Auth
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Auth.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Auth = value
                Me.SendPropertyChanged("Auth")
            End If
        End Set
    End Property

    <Column(Storage:="_UserName", DbType:="NVarChar(50)")> _
    Public Property UserName() As String
        Get
            Return Me._UserName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserName, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserName = value
                Me.SendPropertyChanged("UserName")
            End If
        End Set
    End Property

    <Column(Storage:="_PassWord", DbType:="NVarChar(512)")> _
    Public Property PassWord() As String
        Get
            Return Me._PassWord
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PassWord, value) = False) Then
                Me.SendPropertyChanging()
                Me._PassWord = value
                Me.SendPropertyChanged("PassWord")
            End If
        End Set
    End Property

    <Column(Storage:="_ActiveMobile", DbType:="Bit")> _
    Public Property ActiveMobile() As System.Nullable(Of Boolean)
        Get
            Return Me._ActiveMobile
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._ActiveMobile.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ActiveMobile = value
                Me.SendPropertyChanged("ActiveMobile")
            End If
        End Set
    End Property

    <Column(Storage:="_ActiveEmail", DbType:="Bit")> _
    Public Property ActiveEmail() As System.Nullable(Of Boolean)
        Get
            Return Me._ActiveEmail
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._ActiveEmail.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ActiveEmail = value
                Me.SendPropertyChanged("ActiveEmail")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(1500)")> _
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
    ''' A string of at most ten characters in the column, kept apart from CreateDate; nothing in
    ''' this class parses it or links the two.
    ''' </summary>
    <Column(Storage:="_FACreateDate", DbType:="NVarChar(10)")> _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FACreateDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateDate", DbType:="Date")> _
    Public Property CreateDate() As System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._CreateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The time of day is held as a TimeSpan mapped to SQL Time, separate from the Date in
    ''' CreateDate.
    ''' </summary>
    <Column(Storage:="_CreateTime", DbType:="Time")> _
    Public Property CreateTime() As System.Nullable(Of TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set(ByVal value As System.Nullable(Of TimeSpan))
            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateUser", DbType:="Int")> _
    Public Property CreateUser() As System.Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._CreateUser.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property

    <Column(Storage:="_Delr", DbType:="Bit")> _
    Public Property Delr() As System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Like the other Bit columns this has three states, Nothing, True and False, and any
            ' move between them raises both events.
            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links this User to the ClassRoomDay rows whose UserID column equals this UserID; a
    ''' ClassRoomDay is included only when both keys match.
    ''' </summary>
    <Association(Name:="User_ClassRoomDay", Storage:="_ClassRoomDays", ThisKey:="UserID", OtherKey:="UserID")> _
    Public Property ClassRoomDays() As EntitySet(Of ClassRoomDay)
        Get
            Return Me._ClassRoomDays
        End Get
        Set(ByVal value As EntitySet(Of ClassRoomDay))
            ' Assign replaces the contents of the existing set, so the field keeps its own
            ' EntitySet and its attach and detach callbacks.
            Me._ClassRoomDays.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Called before any field write and from attach or detach, so a tracker sees the change before
    ''' it happens. When nothing is subscribed, nothing is raised. Overridable so a subclass can add
    ''' work around the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each call builds new args carrying the changed property's name, for example "Email", so
    ''' listeners know which value moved. When no handler is attached, no args are built.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_ClassRoomDays(ByVal entity As ClassRoomDay)
        ' The User is announced as changing because its set of ClassRoomDay rows is about to
        ' change.
        Me.SendPropertyChanging()
        ' Pointing the ClassRoomDay's User at this object keeps both sides of the link in
        ' agreement once the item joins the set.
        entity.User = Me
    End Sub

    Private Sub detach_ClassRoomDays(ByVal entity As ClassRoomDay)
        Me.SendPropertyChanging()
        ' Clearing the ClassRoomDay's User undoes the link made on attach, so a removed item no
        ' longer points back at this User.
        entity.User = Nothing
    End Sub
End Class
