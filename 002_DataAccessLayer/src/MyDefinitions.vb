' Maps two tables as LINQ to SQL entities. Lesson has a generated integer key, nullable price and
' audit columns, and two child collections. ControllerMemberCoreActivityRequestConfirmToPay has a
' generated decimal key and two nullable foreign-key columns, each paired with an object
' reference. Every setter compares the new value with the stored one and acts only on a
' difference. It raises PropertyChanging, writes, then raises PropertyChanged with the property
' name, which lets a DataContext track edits. Lesson's collections keep children linked through
' attach and detach callbacks, while the other class keeps each key column in step with its
' reference and refuses raw key edits once the reference is set.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Education.Lesson")>
Public Class Lesson
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args instance with an empty name serves every PropertyChanging event of
    ''' every Lesson, avoiding an allocation per edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _LessonID As Integer
    Private _Code As String
    Private _Name As String
    Private _Price As Nullable(Of Long)
    Private _PriceAgain As Nullable(Of Long)
    Private _PriceGuest As Nullable(Of Long)
    Private _MajorID As Nullable(Of Short)
    Private _SpecialtyID As Nullable(Of Byte)
    Private _GradeID As Nullable(Of Byte)
    Private _TotalMonthExpire As Nullable(Of Byte)
    Private _IS_Public As Nullable(Of Boolean)
    Private _FACreateDate As String
    Private _CreateDate As Nullable(Of Date)
    Private _CreateTime As Nullable(Of TimeSpan)
    Private _CreateUser As Nullable(Of Integer)
    Private _Delr As Nullable(Of Boolean)
    Private _ClassRoomLessons As EntitySet(Of ClassRoomLesson)
    Private _ClassRooms As EntitySet(Of ClassRoom)

    Public Sub New()
        MyBase.New()
        ' Both child sets get attach and detach callbacks so that adding or removing a child also
        ' sets or clears that child's Lesson reference.
        Me._ClassRoomLessons = New EntitySet(Of ClassRoomLesson)(AddressOf Me.attach_ClassRoomLessons, AddressOf Me.detach_ClassRoomLessons)
        Me._ClassRooms = New EntitySet(Of ClassRoom)(AddressOf Me.attach_ClassRooms, AddressOf Me.detach_ClassRooms)
    End Sub

    ''' <summary>
    ''' The database assigns this IDENTITY value; AutoSync.OnInsert reads it back after insert, so a
    ''' new Lesson reads 0 until it has been submitted.
    ''' </summary>
    <Column(Storage:="_LessonID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property LessonID() As Integer
        Get
            Return Me._LessonID
        End Get
        Set(value As Integer)
            ' An equal value is ignored, so re-setting the key raises no events and marks nothing
            ' as changed.
            If ((Me._LessonID = value) = False) Then
                Me.SendPropertyChanging()
                Me._LessonID = value
                Me.SendPropertyChanged("LessonID")
            End If
        End Set
    End Property

    <Column(Storage:="_Code", DbType:="NVarChar(50)")>
    Public Property Code() As String
        Get
            Return Me._Code
        End Get
        Set(value As String)
            ' Shared String.Equals tolerates Nothing on either side; Nothing and an empty string
            ' are treated as different, so switching between them counts as a change.
            If (String.Equals(Me._Code, value) = False) Then
                Me.SendPropertyChanging()
                Me._Code = value
                Me.SendPropertyChanged("Code")
            End If
        End Set
    End Property

    <Column(Storage:="_Name", DbType:="NVarChar(150)")>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(value As String)
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <Column(Storage:="_Price", DbType:="BigInt")>
    Public Property Price() As Nullable(Of Long)
        Get
            Return Me._Price
        End Get
        Set(value As Nullable(Of Long))
            ' Nullable Equals treats two empty values as equal and an empty value against 0 as
            ' unequal, so clearing a price of 0 is a real change.
            If (Me._Price.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Price = value
                Me.SendPropertyChanged("Price")
            End If
        End Set
    End Property

    <Column(Storage:="_PriceAgain", DbType:="BigInt")>
    Public Property PriceAgain() As Nullable(Of Long)
        Get
            Return Me._PriceAgain
        End Get
        Set(value As Nullable(Of Long))
            If (Me._PriceAgain.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PriceAgain = value
                Me.SendPropertyChanged("PriceAgain")
            End If
        End Set
    End Property

    <Column(Storage:="_PriceGuest", DbType:="BigInt")>
    Public Property PriceGuest() As Nullable(Of Long)
        Get
            Return Me._PriceGuest
        End Get
        Set(value As Nullable(Of Long))
            If (Me._PriceGuest.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PriceGuest = value
                Me.SendPropertyChanged("PriceGuest")
            End If
        End Set
    End Property

    <Column(Storage:="_MajorID", DbType:="SmallInt")>
    Public Property MajorID() As Nullable(Of Short)
        Get
            Return Me._MajorID
        End Get
        Set(value As Nullable(Of Short))
            If (Me._MajorID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MajorID = value
                Me.SendPropertyChanged("MajorID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so only 0 to 255 or Nothing can be stored here and in the two Byte
    ''' columns below.
    ''' </summary>
    <Column(Storage:="_SpecialtyID", DbType:="TinyInt")>
    Public Property SpecialtyID() As Nullable(Of Byte)
        Get
            Return Me._SpecialtyID
        End Get
        Set(value As Nullable(Of Byte))
            If (Me._SpecialtyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SpecialtyID = value
                Me.SendPropertyChanged("SpecialtyID")
            End If
        End Set
    End Property

    <Column(Storage:="_GradeID", DbType:="TinyInt")>
    Public Property GradeID() As Nullable(Of Byte)
        Get
            Return Me._GradeID
        End Get
        Set(value As Nullable(Of Byte))
            If (Me._GradeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GradeID = value
                Me.SendPropertyChanged("GradeID")
            End If
        End Set
    End Property

    <Column(Storage:="_TotalMonthExpire", DbType:="TinyInt")>
    Public Property TotalMonthExpire() As Nullable(Of Byte)
        Get
            Return Me._TotalMonthExpire
        End Get
        Set(value As Nullable(Of Byte))
            If (Me._TotalMonthExpire.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TotalMonthExpire = value
                Me.SendPropertyChanged("TotalMonthExpire")
            End If
        End Set
    End Property

    <Column(Storage:="_IS_Public", DbType:="Bit")>
    Public Property IS_Public() As Nullable(Of Boolean)
        Get
            Return Me._IS_Public
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._IS_Public.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IS_Public = value
                Me.SendPropertyChanged("IS_Public")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date is kept as text of at most 10 characters, separate from the typed CreateDate
    ''' column; nothing here checks its format.
    ''' </summary>
    <Column(Storage:="_FACreateDate", DbType:="NVarChar(10)")>
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set(value As String)
            If (String.Equals(Me._FACreateDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateDate", DbType:="Date")>
    Public Property CreateDate() As Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._CreateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The time of day is kept apart from CreateDate, so callers must set both to record a full
    ''' creation moment.
    ''' </summary>
    <Column(Storage:="_CreateTime", DbType:="Time")>
    Public Property CreateTime() As Nullable(Of TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set(value As Nullable(Of TimeSpan))
            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateUser", DbType:="Int")>
    Public Property CreateUser() As Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._CreateUser.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property

    <Column(Storage:="_Delr", DbType:="Bit")>
    Public Property Delr() As Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ClassRoomLesson rows whose LessonID equals this LessonID belong to this set.
    ''' </summary>
    <Association(Name:="Lesson_ClassRoomLesson", Storage:="_ClassRoomLessons", ThisKey:="LessonID", OtherKey:="LessonID")>
    Public Property ClassRoomLessons() As EntitySet(Of ClassRoomLesson)
        Get
            Return Me._ClassRoomLessons
        End Get
        Set(value As EntitySet(Of ClassRoomLesson))
            ' Assign swaps the contents and keeps the same set object, so the callbacks from the
            ' constructor still fire for the new members.
            Me._ClassRoomLessons.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' ClassRoom rows are a second, independent child set keyed on the same LessonID column.
    ''' </summary>
    <Association(Name:="Lesson_ClassRoom", Storage:="_ClassRooms", ThisKey:="LessonID", OtherKey:="LessonID")>
    Public Property ClassRooms() As EntitySet(Of ClassRoom)
        Get
            Return Me._ClassRooms
        End Get
        Set(value As EntitySet(Of ClassRoom))
            Me._ClassRooms.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before any field or relation changes, so a listener can capture the old state first.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object carries the property name so listeners can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Announces the change on this Lesson, then points the child's Lesson reference here, so a
    ''' child added to the set also reports this Lesson as its parent.
    ''' </summary>
    Private Sub attach_ClassRoomLessons(ByVal entity As ClassRoomLesson)
        Me.SendPropertyChanging()
        entity.Lesson = Me
    End Sub

    ''' <summary>
    ''' Clears the child's Lesson reference when it leaves the set, so the child does not keep
    ''' reporting this Lesson as its parent.
    ''' </summary>
    Private Sub detach_ClassRoomLessons(ByVal entity As ClassRoomLesson)
        Me.SendPropertyChanging()
        entity.Lesson = Nothing
    End Sub

    Private Sub attach_ClassRooms(ByVal entity As ClassRoom)
        Me.SendPropertyChanging()
        entity.Lesson = Me
    End Sub

    Private Sub detach_ClassRooms(ByVal entity As ClassRoom)
        Me.SendPropertyChanging()
        entity.Lesson = Nothing
    End Sub

End Class

''' <summary>
''' This entity links one MemberCoreForm and one MemberCoreActivityRequest through nullable key
''' columns; each key has a matching reference property that must stay consistent with it.
''' </summary>
<Table(Name:="dbo.ControllerMemberCoreActivityRequestConfirmToPay")>
Public Class ControllerMemberCoreActivityRequestConfirmToPay
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal
    Private _MemberCoreActivityRequest As Nullable(Of Decimal)
    Private _ConfirmDateTime As String
    Private _UserConfirmDateTime As String
    Private _MetrajProject As Nullable(Of Double)
    Private _MemberCoreForm As Nullable(Of Decimal)
    ''' <summary>
    ''' The key column _MemberCoreForm and this reference describe the same link; the setters below
    ''' keep them equal.
    ''' </summary>
    Private _MemberCoreForm1 As EntityRef(Of MemberCoreForm)
    Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)

    Public Sub New()
        MyBase.New()
        ' EntityRef is a structure, so this leaves each reference in its default state with
        ' HasLoadedOrAssignedValue False, which lets the key setters run freely on a new object.
        Me._MemberCoreForm1 = CType(Nothing, EntityRef(Of MemberCoreForm))
        Me._MemberCoreActivityRequest1 = CType(Nothing, EntityRef(Of MemberCoreActivityRequest))
    End Sub

    ''' <summary>
    ''' The database generates this Decimal(36,0) key and AutoSync copies it back on insert, so it
    ''' stays 0 on an unsaved object.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>
    Public Property MemberCoreActivityRequest() As Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set(value As Nullable(Of Decimal))
            ' An equal value returns early, before the reference check, so re-setting the current
            ' key never throws.
            If (Me._MemberCoreActivityRequest.Equals(value) = False) Then
                ' Once the reference is loaded or assigned, a raw key edit would leave the key and
                ' the object disagreeing, so it throws; change the link through
                ' MemberCoreActivityRequest1 instead.
                If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property

    <Column(Storage:="_ConfirmDateTime", DbType:="NVarChar(250)")>
    Public Property ConfirmDateTime() As String
        Get
            Return Me._ConfirmDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._ConfirmDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmDateTime = value
                Me.SendPropertyChanged("ConfirmDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")>
    Public Property UserConfirmDateTime() As String
        Get
            Return Me._UserConfirmDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._UserConfirmDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserConfirmDateTime = value
                Me.SendPropertyChanged("UserConfirmDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Float maps to Double; Nullable Equals treats two empty values as equal, so setting Nothing
    ''' twice raises events only once.
    ''' </summary>
    <Column(Storage:="_MetrajProject", DbType:="Float")>
    Public Property MetrajProject() As Nullable(Of Double)
        Get
            Return Me._MetrajProject
        End Get
        Set(value As Nullable(Of Double))
            If (Me._MetrajProject.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MetrajProject = value
                Me.SendPropertyChanged("MetrajProject")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>
    Public Property MemberCoreForm() As Nullable(Of Decimal)
        Get
            Return Me._MemberCoreForm
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._MemberCoreForm.Equals(value) = False) Then
                ' For example, on a fresh object setting the key to 5 succeeds; after
                ' MemberCoreForm1 has been assigned, setting it to 6 throws, while setting it to
                ' its current value is ignored.
                If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreForm = value
                Me.SendPropertyChanged("MemberCoreForm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as the one holding the key; ThisKey MemberCoreForm is matched
    ''' to ID on the MemberCoreForm entity.
    ''' </summary>
    <Association(Name:="MemberCoreForm_ControllerMemberCoreActivityRequestConfirmToPay", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCoreForm1() As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set(value As MemberCoreForm)
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            ' The second test makes the first assignment always run, even of Nothing over Nothing,
            ' so the reference becomes assigned and the key column is cleared to match.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before Remove, so if Remove writes Nothing back through
                ' this setter, the nested call finds Nothing already assigned and returns without
                ' looping.
                If ((previousValue Is Nothing) = False) Then
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.ControllerMemberCoreActivityRequestConfirmToPays.Remove(Me)
                End If
                ' The new reference is stored before Add, so a write-back of the same object
                ' during Add finds no change and stops.
                Me._MemberCoreForm1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.ControllerMemberCoreActivityRequestConfirmToPays.Add(Me)
                    ' The key column is copied from the parent's ID so that a later save writes
                    ' the matching value; with Nothing it becomes an empty Nullable instead.
                    Me._MemberCoreForm = New Nullable(Of Decimal)(value.ID)
                Else
                    Me._MemberCoreForm = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pairing as MemberCoreForm1, linking the MemberCoreActivityRequest column to ID on
    ''' MemberCoreActivityRequest.
    ''' </summary>
    <Association(Name:="MemberCoreActivityRequest_ControllerMemberCoreActivityRequestConfirmToPay", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set(value As MemberCoreActivityRequest)
            ' The old parent is captured first because the reference is overwritten below and the
            ' old parent's collection must still be updated.
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detaching from the old parent first means this row never sits in two parents'
                ' collections at once.
                If ((previousValue Is Nothing) = False) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.ControllerMemberCoreActivityRequestConfirmToPays.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.ControllerMemberCoreActivityRequestConfirmToPays.Add(Me)
                    ' Keeps the key column equal to the new parent's ID; assigning Nothing clears
                    ' it, so the reference and the key always change together.
                    Me._MemberCoreActivityRequest = New Nullable(Of Decimal)(value.ID)
                Else
                    Me._MemberCoreActivityRequest = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Sends the shared empty-name args before any write, so a listener can record the original
    ''' values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Sent only after the field has changed, naming the property so listeners can refresh just
    ''' that value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
