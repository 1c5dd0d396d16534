' Maps one row of the Education.ClassRoom table to a LINQ to SQL entity that keeps each column
' value in a private field and raises change notifications only when a value actually differs.
' Every setter calls SendPropertyChanging before writing and SendPropertyChanged after, so a
' listener such as the LINQ to SQL change tracker can capture the old state before the field
' moves. Six child collections are EntitySets joined on ClassRoomID, and their attach and detach
' callbacks set or clear each child's ClassRoom reference. Three parent links (Institute, Term,
' Lesson) are EntityRefs whose setters keep the matching foreign-key field and the parent's
' ClassRooms collection in step. The raw key setters refuse to change once the parent entity is
' loaded or assigned.
Imports System.Data.Linq

Imports System.Data.Linq.Mapping
Imports System.ComponentModel

'Education.ClassRoom
<Table(Name:="Education.ClassRoom")> _
Partial Public Class ClassRoom
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused by every SendPropertyChanging
    ''' call, so a change costs no new allocation, but listeners are not told which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Key field: the column is IDENTITY and marked AutoSync.OnInsert, so the value assigned by the
    ''' database is copied back here after an insert.
    ''' </summary>
    Private _ClassRoomID As Integer

    Private _Code As String

    ''' <summary>
    ''' Foreign key to Term, written either through TermID or, more commonly, as a side effect of
    ''' the Term setter.
    ''' </summary>
    Private _TermID As Nullable(Of Integer)

    Private _LessonID As Nullable(Of Integer)

    Private _InstituteID As Nullable(Of Integer)

    Private _Name As String

    Private _Description As String

    ''' <summary>
    ''' Byte matches the TinyInt column, so values are limited to 0 through 255 by the type alone;
    ''' no other range check is made here.
    ''' </summary>
    Private _Capacity As Nullable(Of Byte)

    ''' <summary>
    ''' Has the same 0 to 255 limit as Capacity, and nothing here compares TotalPresent against
    ''' Capacity.
    ''' </summary>
    Private _TotalPresent As Nullable(Of Byte)

    Private _CertificateTypeID As Nullable(Of Byte)

    Private _GetCertificateWithOutExam As Nullable(Of Boolean)

    Private _RegisterStartDate As Nullable(Of DateTime)

    Private _RegisterEndDate As Nullable(Of DateTime)

    Private _FACreateDate As String

    Private _CreateDate As Nullable(Of Date)

    Private _CreateTime As Nullable(Of TimeSpan)

    Private _CreateUser As Nullable(Of Integer)

    Private _Delr As Nullable(Of Boolean)

    ''' <summary>
    ''' Child collections, each joined on ClassRoomID; the constructor wires their attach and detach
    ''' callbacks.
    ''' </summary>
    Private _Exams As EntitySet(Of Exam)

    Private _MemberCoreEducationRegistrationFiles As EntitySet(Of MemberCoreEducationRegistrationFile)

    Private _ClassRoomDays As EntitySet(Of ClassRoomDay)

    Private _ClassRoomEngineers As EntitySet(Of ClassRoomEngineer)

    Private _ClassRoomEngineersAgains As EntitySet(Of ClassRoomEngineersAgain)

    Private _ClassRoomLessons As EntitySet(Of ClassRoomLesson)

    ''' <summary>
    ''' Parent links; each starts empty until loaded or assigned, which the key setters and the
    ''' association setters both test through HasLoadedOrAssignedValue.
    ''' </summary>
    Private _Institute As EntityRef(Of Institute)

    Private _Term As EntityRef(Of Term)

    Private _Lesson As EntityRef(Of Lesson)

    ''' <summary>
    ''' Each EntitySet is given this object's attach and detach callbacks, so adding or removing a
    ''' child in any collection updates that child's ClassRoom reference. The EntityRefs start with
    ''' no loaded or assigned value, so the first assignment to Institute, Term or Lesson always
    ''' runs its full setter, even when Nothing is assigned.
    ''' </summary>
    Public Sub New()
        Me._Exams = New EntitySet(Of Exam)(AddressOf Me.attach_Exams, AddressOf Me.detach_Exams)
        Me._MemberCoreEducationRegistrationFiles = New EntitySet(Of MemberCoreEducationRegistrationFile)(AddressOf Me.attach_MemberCoreEducationRegistrationFiles, AddressOf Me.detach_MemberCoreEducationRegistrationFiles)
        Me._ClassRoomDays = New EntitySet(Of ClassRoomDay)(AddressOf Me.attach_ClassRoomDays, AddressOf Me.detach_ClassRoomDays)
        Me._ClassRoomEngineers = New EntitySet(Of ClassRoomEngineer)(AddressOf Me.attach_ClassRoomEngineers, AddressOf Me.detach_ClassRoomEngineers)
        Me._ClassRoomEngineersAgains = New EntitySet(Of ClassRoomEngineersAgain)(AddressOf Me.attach_ClassRoomEngineersAgains, AddressOf Me.detach_ClassRoomEngineersAgains)
        Me._ClassRoomLessons = New EntitySet(Of ClassRoomLesson)(AddressOf Me.attach_ClassRoomLessons, AddressOf Me.detach_ClassRoomLessons)
        Me._Institute = New EntityRef(Of Institute)()
        Me._Term = New EntityRef(Of Term)()
        Me._Lesson = New EntityRef(Of Lesson)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClassRoomID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ClassRoomID() As Integer
        Get
            Return Me._ClassRoomID
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer comparison: writing the same ID again raises no events and leaves the
            ' entity unmarked.
            If ((Me._ClassRoomID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code", DbType:="NVarChar(50)")> _
    Public Property Code() As String
        Get
            Return Me._Code
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing is no
            ' change, while Nothing to an empty string counts as a change and raises both events.
            If (String.Equals(Me._Code, value) = False) Then
                Me.SendPropertyChanging()
                Me._Code = value
                Me.SendPropertyChanged("Code")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TermID", DbType:="Int")> _
    Public Property TermID() As Nullable(Of Integer)
        Get
            Return Me._TermID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal and Nothing against 5 as
            ' different, so clearing a set key still raises the events.
            If (Me._TermID.Equals(value) = False) Then
                ' Once a Term entity is loaded or assigned, a changed raw key would disagree with
                ' it, so the change is rejected with an exception. The Term setter writes _TermID
                ' directly and does not pass through this check.
                If Me._Term.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._TermID = value
                Me.SendPropertyChanged("TermID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LessonID", DbType:="Int")> _
    Public Property LessonID() As Nullable(Of Integer)
        Get
            Return Me._LessonID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._LessonID.Equals(value) = False) Then
                ' Same guard as TermID: while Lesson holds an entity, LessonID can only change
                ' through the Lesson property.
                If Me._Lesson.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._LessonID = value
                Me.SendPropertyChanged("LessonID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InstituteID", DbType:="Int")> _
    Public Property InstituteID() As Nullable(Of Integer)
        Get
            Return Me._InstituteID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._InstituteID.Equals(value) = False) Then
                ' Same guard for the Institute link: change the institute through the Institute
                ' property once it is loaded or assigned.
                If Me._Institute.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._InstituteID = value
                Me.SendPropertyChanged("InstituteID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(150)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) column, so no length limit is declared for the text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(MAX)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Capacity", DbType:="TinyInt")> _
    Public Property Capacity() As Nullable(Of Byte)
        Get
            Return Me._Capacity
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Assigning Nothing to a Capacity of 30 counts as a change; assigning 30 again does
            ' not.
            If (Me._Capacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Capacity = value
                Me.SendPropertyChanged("Capacity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalPresent", DbType:="TinyInt")> _
    Public Property TotalPresent() As Nullable(Of Byte)
        Get
            Return Me._TotalPresent
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._TotalPresent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TotalPresent = value
                Me.SendPropertyChanged("TotalPresent")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CertificateTypeID", DbType:="TinyInt")> _
    Public Property CertificateTypeID() As Nullable(Of Byte)
        Get
            Return Me._CertificateTypeID
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._CertificateTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CertificateTypeID = value
                Me.SendPropertyChanged("CertificateTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GetCertificateWithOutExam", DbType:="Bit")> _
    Public Property GetCertificateWithOutExam() As Nullable(Of Boolean)
        Get
            Return Me._GetCertificateWithOutExam
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._GetCertificateWithOutExam.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GetCertificateWithOutExam = value
                Me.SendPropertyChanged("GetCertificateWithOutExam")
            End If
        End Set
    End Property

    ''' <summary>
    ''' RegisterStartDate and RegisterEndDate are set separately and never compared, so nothing here
    ''' stops an end date that falls before the start date.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterStartDate", DbType:="Date")> _
    Public Property RegisterStartDate() As Nullable(Of Date)
        Get
            Return Me._RegisterStartDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._RegisterStartDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._RegisterStartDate = value
                Me.SendPropertyChanged("RegisterStartDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterEndDate", DbType:="Date")> _
    Public Property RegisterEndDate() As Nullable(Of Date)
        Get
            Return Me._RegisterEndDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._RegisterEndDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._RegisterEndDate = value
                Me.SendPropertyChanged("RegisterEndDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Ten-character text column kept apart from CreateDate; no setter here derives one from the
    ''' other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")> _
    Public Property CreateDate() As Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._CreateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The SQL Time column maps to TimeSpan, holding the time of day separate from CreateDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")> _
    Public Property CreateTime() As Nullable(Of TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")> _
    Public Property CreateUser() As Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._CreateUser.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Bit column, so it can hold True, False or Nothing, and each of the three counts as
    ''' distinct from the others.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")> _
    Public Property Delr() As Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds the Exam rows whose ClassRoomID equals this ClassRoomID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_Exam", Storage:="_Exams", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID")> _
    Public Property Exams() As EntitySet(Of Exam)
        Get
            Return Me._Exams
        End Get
        Set(ByVal value As EntitySet(Of Exam))
            ' Assign loads the given items into the existing set instead of replacing the field,
            ' so the attach and detach callbacks wired in the constructor stay in effect.
            Me._Exams.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_MemberCoreEducationRegistrationFile", Storage:="_MemberCoreEducationRegistrationFiles", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID")> _
    Public Property MemberCoreEducationRegistrationFiles() As EntitySet(Of MemberCoreEducationRegistrationFile)
        Get
            Return Me._MemberCoreEducationRegistrationFiles
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreEducationRegistrationFile))
            Me._MemberCoreEducationRegistrationFiles.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_ClassRoomDay", Storage:="_ClassRoomDays", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID")> _
    Public Property ClassRoomDays() As EntitySet(Of ClassRoomDay)
        Get
            Return Me._ClassRoomDays
        End Get
        Set(ByVal value As EntitySet(Of ClassRoomDay))
            Me._ClassRoomDays.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_ClassRoomEngineer", Storage:="_ClassRoomEngineers", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID")> _
    Public Property ClassRoomEngineers() As EntitySet(Of ClassRoomEngineer)
        Get
            Return Me._ClassRoomEngineers
        End Get
        Set(ByVal value As EntitySet(Of ClassRoomEngineer))
            Me._ClassRoomEngineers.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_ClassRoomEngineersAgain", Storage:="_ClassRoomEngineersAgains", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID")> _
    Public Property ClassRoomEngineersAgains() As EntitySet(Of ClassRoomEngineersAgain)
        Get
            Return Me._ClassRoomEngineersAgains
        End Get
        Set(ByVal value As EntitySet(Of ClassRoomEngineersAgain))
            Me._ClassRoomEngineersAgains.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ClassRoom_ClassRoomLesson", Storage:="_ClassRoomLessons", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID")> _
    Public Property ClassRoomLessons() As EntitySet(Of ClassRoomLesson)
        Get
            Return Me._ClassRoomLessons
        End Get
        Set(ByVal value As EntitySet(Of ClassRoomLesson))
            Me._ClassRoomLessons.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as the owner of the key: InstituteID here points at
    ''' Institute.InstituteID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Institute_ClassRoom", Storage:="_Institute", ThisKey:="InstituteID", OtherKey:="InstituteID", IsForeignKey:=True)> _
    Public Property Institute() As Institute
        Get
            Return Me._Institute.Entity
        End Get
        Set(ByVal value As Institute)
            Dim previousValue As Institute = Me._Institute.Entity
            ' The setter runs when the new institute differs, or when the link has never been
            ' loaded or assigned, so assigning Nothing to a fresh ClassRoom still marks the link
            ' as assigned and clears InstituteID.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Institute.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Entity is cleared before Remove runs, so if the old parent's collection callback
                ' sets Institute again, that nested call finds the same value on an assigned link
                ' and does nothing.
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._Institute.Entity = Nothing
                    previousValue.ClassRooms.Remove(Me)
                End If
                ' Entity is set before Add for the same reason: a nested assignment coming back
                ' from the new parent's collection sees an equal value and stops.
                Me._Institute.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.ClassRooms.Add(Me)
                    ' Worked case: moving from an institute with ID 3 to one with ID 7 removes
                    ' this row from the first institute's ClassRooms, adds it to the second's, and
                    ' sets _InstituteID from 3 to 7. It raises one changing event and one changed
                    ' event named Institute, with no event for InstituteID.
                    Me._InstituteID = value.InstituteID
                Else
                    ' With no institute the key is set to Nothing, written straight to the field
                    ' so the InstituteID guard is not tripped.
                    Me._InstituteID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Institute")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Term_ClassRoom", Storage:="_Term", ThisKey:="TermID", OtherKey:="TermID", IsForeignKey:=True)> _
    Public Property Term() As Term
        Get
            Return Me._Term.Entity
        End Get
        Set(ByVal value As Term)
            Dim previousValue As Term = Me._Term.Entity
            ' Same rule as Institute: the setter runs on a different term or on a link that has
            ' never been assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Term.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' Unlinks from the old term's ClassRooms only after clearing Entity, so any
                    ' nested call from that collection stops at the equality check.
                    Me._Term.Entity = Nothing
                    previousValue.ClassRooms.Remove(Me)
                End If
                Me._Term.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.ClassRooms.Add(Me)
                    ' The key is copied from the term's current TermID, so it matches whatever
                    ' that property holds at the moment of assignment.
                    Me._TermID = value.TermID
                Else
                    Me._TermID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Term")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Lesson_ClassRoom", Storage:="_Lesson", ThisKey:="LessonID", OtherKey:="LessonID", IsForeignKey:=True)> _
    Public Property Lesson() As Lesson
        Get
            Return Me._Lesson.Entity
        End Get
        Set(ByVal value As Lesson)
            Dim previousValue As Lesson = Me._Lesson.Entity
            ' Same rule as Institute and Term for the Lesson link.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Lesson.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._Lesson.Entity = Nothing
                    previousValue.ClassRooms.Remove(Me)
                End If
                Me._Lesson.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.ClassRooms.Add(Me)
                    ' Keeps _LessonID equal to the assigned lesson's key, or Nothing below when no
                    ' lesson is given.
                    Me._LessonID = value.LessonID
                Else
                    Me._LessonID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Lesson")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before a field changes, always with the shared empty-name arguments.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a field changes, carrying the property's name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Tests the event's backing delegate, so nothing is raised when no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' New arguments are built for each call because each one carries a different property
            ' name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the Exams set when an exam is added: a changing event is raised on this ClassRoom
    ''' first, then the exam is pointed back at it.
    ''' </summary>
    Private Sub attach_Exams(ByVal entity As Exam)
        Me.SendPropertyChanging()
        entity.ClassRoom = Me
    End Sub

    ''' <summary>
    ''' Called when an exam leaves the Exams set; it clears the exam's ClassRoom so the child no
    ''' longer refers to this row.
    ''' </summary>
    Private Sub detach_Exams(ByVal entity As Exam)
        Me.SendPropertyChanging()
        entity.ClassRoom = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern as attach_Exams, for registration files added to this class room.
    ''' </summary>
    Private Sub attach_MemberCoreEducationRegistrationFiles(ByVal entity As MemberCoreEducationRegistrationFile)
        Me.SendPropertyChanging()
        entity.ClassRoom = Me
    End Sub

    ''' <summary>
    ''' Clears the registration file's back reference when it is removed from the set.
    ''' </summary>
    Private Sub detach_MemberCoreEducationRegistrationFiles(ByVal entity As MemberCoreEducationRegistrationFile)
        Me.SendPropertyChanging()
        entity.ClassRoom = Nothing
    End Sub

    ''' <summary>
    ''' Points a newly added ClassRoomDay at this ClassRoom after signalling the change.
    ''' </summary>
    Private Sub attach_ClassRoomDays(ByVal entity As ClassRoomDay)
        Me.SendPropertyChanging()
        entity.ClassRoom = Me
    End Sub

    ''' <summary>
    ''' Clears the ClassRoomDay's link on removal.
    ''' </summary>
    Private Sub detach_ClassRoomDays(ByVal entity As ClassRoomDay)
        Me.SendPropertyChanging()
        entity.ClassRoom = Nothing
    End Sub

    ''' <summary>
    ''' Links an added ClassRoomEngineer back to this row.
    ''' </summary>
    Private Sub attach_ClassRoomEngineers(ByVal entity As ClassRoomEngineer)
        Me.SendPropertyChanging()
        entity.ClassRoom = Me
    End Sub

    ''' <summary>
    ''' Unlinks a removed ClassRoomEngineer.
    ''' </summary>
    Private Sub detach_ClassRoomEngineers(ByVal entity As ClassRoomEngineer)
        Me.SendPropertyChanging()
        entity.ClassRoom = Nothing
    End Sub

    ''' <summary>
    ''' Links an added ClassRoomEngineersAgain back to this row.
    ''' </summary>
    Private Sub attach_ClassRoomEngineersAgains(ByVal entity As ClassRoomEngineersAgain)
        Me.SendPropertyChanging()
        entity.ClassRoom = Me
    End Sub

    ''' <summary>
    ''' Unlinks a removed ClassRoomEngineersAgain.
    ''' </summary>
    Private Sub detach_ClassRoomEngineersAgains(ByVal entity As ClassRoomEngineersAgain)
        Me.SendPropertyChanging()
        entity.ClassRoom = Nothing
    End Sub

    ''' <summary>
    ''' Links an added ClassRoomLesson back to this row, following the same order as the other
    ''' attach callbacks.
    ''' </summary>
    Private Sub attach_ClassRoomLessons(ByVal entity As ClassRoomLesson)
        Me.SendPropertyChanging()
        entity.ClassRoom = Me
    End Sub

    ''' <summary>
    ''' Unlinks a removed ClassRoomLesson, again raising a changing event on this ClassRoom before
    ''' the child's reference is cleared.
    ''' </summary>
    Private Sub detach_ClassRoomLessons(ByVal entity As ClassRoomLesson)
        Me.SendPropertyChanging()
        entity.ClassRoom = Nothing
    End Sub
End Class
