' Maps one row of the Education.Exam table for LINQ to SQL. Each column has a scalar property, and
' navigation properties lead to the related ExamAnswerTemp, SurvayAnswer and Question rows and to
' the owning ClassRoom. Every scalar setter works the same way: it does nothing when the value is
' unchanged, and otherwise raises PropertyChanging, stores the value and raises PropertyChanged,
' so a DataContext tracking the object can record the edit. The child collections are EntitySets
' whose attach and detach callbacks set each child's Exam. The ClassRoom setter updates both the
' room's Exams collection and the ClassRoomID key, so both sides of each relationship stay in
' step.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Table attribute binds the class to Education.Exam. Each Column attribute below names its
''' backing field through Storage, so LINQ to SQL reads and writes the fields directly when it
''' materializes rows and does not run the setters.
''' </summary>
<Table(Name:="Education.Exam")> _
Public Class Exam
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Fields"

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise.
    ''' Changing events here never say which property is about to change, so there is no need to
    ''' allocate new arguments on each set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ExamID As Integer
    ''' <summary>
    ''' This is the foreign key to ClassRoom. The ClassRoom setter writes it directly, and its own
    ''' setter refuses changes once the reference is in use.
    ''' </summary>
    Private _ClassRoomID As Nullable(Of Integer)
    Private _Name As String
    Private _Description As String
    Private _Score As Nullable(Of Byte)
    Private _AcceptScore As Nullable(Of Byte)
    Private _TimeLimit As Nullable(Of Short)
    Private _StartDate As Nullable(Of Date)
    Private _StartTime As Nullable(Of TimeSpan)
    Private _ShowAnswerDate As Nullable(Of Date)
    Private _ShowAnswerTime As Nullable(Of TimeSpan)
    Private _NegativeScore As Nullable(Of Byte)
    Private _ShowSurvay As Nullable(Of Boolean)
    Private _ExamHasNegativeScore As Nullable(Of Boolean)
    Private _CalculationTimeWhenStart As Nullable(Of Boolean)
    Private _ShowAnswertWhenFinish As Nullable(Of Boolean)
    Private _PresenceNecessary As Nullable(Of Boolean)
    Private _FACreateDate As String
    Private _CreateDate As Nullable(Of Date)
    Private _CreateTime As Nullable(Of TimeSpan)
    Private _CreateUser As Nullable(Of Integer)
    Private _Delr As Nullable(Of Boolean)
    ''' <summary>
    ''' These are the child collections of the one-to-many associations. The constructor creates
    ''' them with attach and detach callbacks, and they are never replaced, because the navigation
    ''' setters copy into them with Assign.
    ''' </summary>
    Private _ExamAnswerTemps As EntitySet(Of ExamAnswerTemp)
    Private _SurvayAnswers As EntitySet(Of SurvayAnswer)
    Private _Questions As EntitySet(Of Question)
    ''' <summary>
    ''' Holds the owning ClassRoom. Its HasLoadedOrAssignedValue flag decides whether ClassRoomID
    ''' may still be set directly.
    ''' </summary>
    Private _ClassRoom As EntityRef(Of ClassRoom)

#End Region

    ''' <summary>
    ''' Each EntitySet is built with this object's attach and detach methods. Adding a child to a
    ''' collection, or removing one, therefore rewrites that child's Exam reference straight away,
    ''' so the collection and the back reference cannot drift apart.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._ExamAnswerTemps = New EntitySet(Of ExamAnswerTemp)(AddressOf Me.attach_ExamAnswerTemps, AddressOf Me.detach_ExamAnswerTemps)
        Me._SurvayAnswers = New EntitySet(Of SurvayAnswer)(AddressOf Me.attach_SurvayAnswers, AddressOf Me.detach_SurvayAnswers)
        Me._Questions = New EntitySet(Of Question)(AddressOf Me.attach_Questions, AddressOf Me.detach_Questions)
        ' The default EntityRef is empty, with no loaded or assigned value, so ClassRoomID stays
        ' directly settable until a ClassRoom is loaded or assigned.
        Me._ClassRoom = CType(Nothing, EntityRef(Of ClassRoom))
    End Sub

#Region "Properties"

    ''' <summary>
    ''' ExamID is an identity column that the database generates. AutoSync.OnInsert copies the
    ''' generated value back into _ExamID after the insert, so a new Exam reads 0 until its row is
    ''' submitted.
    ''' </summary>
    <Column(Storage:="_ExamID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ExamID() As Integer
        Get
            Return Me._ExamID
        End Get
        Set(ByVal value As Integer)
            ' Comparing first means that assigning the current value raises no events, so the
            ' change tracker never sees a write that changes nothing.
            If (Me._ExamID <> value) Then
                Me.SendPropertyChanging()
                Me._ExamID = value
                Me.SendPropertyChanged("ExamID")
            End If
        End Set
    End Property

    <Column(Storage:="_ClassRoomID", DbType:="Int")> _
    Public Property ClassRoomID() As Nullable(Of Integer)
        Get
            Return Me._ClassRoomID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal, and an empty value as different
            ' from any number. Going from Nothing to 5, or from 5 to Nothing, therefore counts as
            ' a change.
            If (Me._ClassRoomID.Equals(value) = False) Then
                ' Once the ClassRoom reference is loaded or assigned, the key can only change
                ' through the ClassRoom property. Otherwise the key and the referenced object
                ' could name different rooms, so the setter throws
                ' ForeignKeyReferenceAlreadyHasValueException instead.
                If Me._ClassRoom.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ClassRoomID = value
                Me.SendPropertyChanged("ClassRoomID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(150) is only mapping metadata here; the setter does not check the length of the
    ''' text.
    ''' </summary>
    <Column(Storage:="_Name", DbType:="NVarChar(150)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals compares by value and accepts Nothing on either side. Switching
            ' between Nothing and any text counts as a change, while setting equal text does
            ' nothing.
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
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
    ''' TinyInt maps to Byte, so the type itself limits Score to 0 through 255. AcceptScore and
    ''' NegativeScore below are limited to the same range.
    ''' </summary>
    <Column(Storage:="_Score", DbType:="TinyInt")> _
    Public Property Score() As Nullable(Of Byte)
        Get
            Return Me._Score
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._Score.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Score = value
                Me.SendPropertyChanged("Score")
            End If
        End Set
    End Property

    <Column(Storage:="_AcceptScore", DbType:="TinyInt")> _
    Public Property AcceptScore() As Nullable(Of Byte)
        Get
            Return Me._AcceptScore
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._AcceptScore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._AcceptScore = value
                Me.SendPropertyChanged("AcceptScore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, which gives TimeLimit a range of -32768 to 32767. Nothing in this
    ''' code fixes its unit.
    ''' </summary>
    <Column(Storage:="_TimeLimit", DbType:="SmallInt")> _
    Public Property TimeLimit() As Nullable(Of Short)
        Get
            Return Me._TimeLimit
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._TimeLimit.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TimeLimit = value
                Me.SendPropertyChanged("TimeLimit")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date and the time of day are kept in separate Date and Time columns, typed here as
    ''' Nullable Date and Nullable TimeSpan. ShowAnswerDate with ShowAnswerTime, and CreateDate with
    ''' CreateTime, use the same split.
    ''' </summary>
    <Column(Storage:="_StartDate", DbType:="Date")> _
    Public Property StartDate() As Nullable(Of Date)
        Get
            Return Me._StartDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._StartDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._StartDate = value
                Me.SendPropertyChanged("StartDate")
            End If
        End Set
    End Property

    <Column(Storage:="_StartTime", DbType:="Time")> _
    Public Property StartTime() As Nullable(Of TimeSpan)
        Get
            Return Me._StartTime
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            If (Me._StartTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._StartTime = value
                Me.SendPropertyChanged("StartTime")
            End If
        End Set
    End Property

    <Column(Storage:="_ShowAnswerDate", DbType:="Date")> _
    Public Property ShowAnswerDate() As Nullable(Of Date)
        Get
            Return Me._ShowAnswerDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._ShowAnswerDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ShowAnswerDate = value
                Me.SendPropertyChanged("ShowAnswerDate")
            End If
        End Set
    End Property

    <Column(Storage:="_ShowAnswerTime", DbType:="Time")> _
    Public Property ShowAnswerTime() As Nullable(Of TimeSpan)
        Get
            Return Me._ShowAnswerTime
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            If (Me._ShowAnswerTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ShowAnswerTime = value
                Me.SendPropertyChanged("ShowAnswerTime")
            End If
        End Set
    End Property

    <Column(Storage:="_NegativeScore", DbType:="TinyInt")> _
    Public Property NegativeScore() As Nullable(Of Byte)
        Get
            Return Me._NegativeScore
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._NegativeScore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._NegativeScore = value
                Me.SendPropertyChanged("NegativeScore")
            End If
        End Set
    End Property

    <Column(Storage:="_ShowSurvay", DbType:="Bit")> _
    Public Property ShowSurvay() As Nullable(Of Boolean)
        Get
            Return Me._ShowSurvay
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._ShowSurvay.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ShowSurvay = value
                Me.SendPropertyChanged("ShowSurvay")
            End If
        End Set
    End Property

    <Column(Storage:="_ExamHasNegativeScore", DbType:="Bit")> _
    Public Property ExamHasNegativeScore() As Nullable(Of Boolean)
        Get
            Return Me._ExamHasNegativeScore
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._ExamHasNegativeScore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ExamHasNegativeScore = value
                Me.SendPropertyChanged("ExamHasNegativeScore")
            End If
        End Set
    End Property

    <Column(Storage:="_CalculationTimeWhenStart", DbType:="Bit")> _
    Public Property CalculationTimeWhenStart() As Nullable(Of Boolean)
        Get
            Return Me._CalculationTimeWhenStart
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._CalculationTimeWhenStart.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CalculationTimeWhenStart = value
                Me.SendPropertyChanged("CalculationTimeWhenStart")
            End If
        End Set
    End Property

    <Column(Storage:="_ShowAnswertWhenFinish", DbType:="Bit")> _
    Public Property ShowAnswertWhenFinish() As Nullable(Of Boolean)
        Get
            Return Me._ShowAnswertWhenFinish
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._ShowAnswertWhenFinish.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ShowAnswertWhenFinish = value
                Me.SendPropertyChanged("ShowAnswertWhenFinish")
            End If
        End Set
    End Property

    <Column(Storage:="_PresenceNecessary", DbType:="Bit")> _
    Public Property PresenceNecessary() As Nullable(Of Boolean)
        Get
            Return Me._PresenceNecessary
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._PresenceNecessary.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PresenceNecessary = value
                Me.SendPropertyChanged("PresenceNecessary")
            End If
        End Set
    End Property

    ''' <summary>
    ''' FACreateDate is a separate NVarChar(10) text column kept alongside CreateDate. The setter
    ''' stores it as given, without parsing it or checking its length.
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

    <Column(Storage:="_CreateTime", DbType:="Time")> _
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

    <Column(Storage:="_CreateUser", DbType:="Int")> _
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

    <Column(Storage:="_Delr", DbType:="Bit")> _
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

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' ThisKey and OtherKey pair this Exam's ExamID with the ExamID of each ExamAnswerTemp, so LINQ
    ''' to SQL fills this set with the rows whose ExamID matches.
    ''' </summary>
    <Association(Name:="Exam_ExamAnswerTemp", Storage:="_ExamAnswerTemps", ThisKey:="ExamID", OtherKey:="ExamID")> _
    Public Property ExamAnswerTemps() As EntitySet(Of ExamAnswerTemp)
        Get
            Return Me._ExamAnswerTemps
        End Get
        Set(ByVal value As EntitySet(Of ExamAnswerTemp))
            ' Assign replaces the contents of the existing EntitySet rather than swapping the
            ' field. The attach and detach callbacks wired in the constructor therefore still run
            ' for the children that are added and removed.
            Me._ExamAnswerTemps.Assign(value)
        End Set
    End Property

    <Association(Name:="Exam_SurvayAnswer", Storage:="_SurvayAnswers", ThisKey:="ExamID", OtherKey:="ExamID")> _
    Public Property SurvayAnswers() As EntitySet(Of SurvayAnswer)
        Get
            Return Me._SurvayAnswers
        End Get
        Set(ByVal value As EntitySet(Of SurvayAnswer))
            Me._SurvayAnswers.Assign(value)
        End Set
    End Property

    <Association(Name:="Exam_Question", Storage:="_Questions", ThisKey:="ExamID", OtherKey:="ExamID")> _
    Public Property Questions() As EntitySet(Of Question)
        Get
            Return Me._Questions
        End Get
        Set(ByVal value As EntitySet(Of Question))
            Me._Questions.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks ClassRoomID on this side as the key that references
    ''' ClassRoom.ClassRoomID, which makes Exam the many side of ClassRoom_Exam.
    ''' </summary>
    <Association(Name:="ClassRoom_Exam", Storage:="_ClassRoom", ThisKey:="ClassRoomID", OtherKey:="ClassRoomID", IsForeignKey:=True)> _
    Public Property ClassRoom() As ClassRoom
        Get
            Return Me._ClassRoom.Entity
        End Get
        Set(ByVal value As ClassRoom)
            Dim previousValue As ClassRoom = Me._ClassRoom.Entity
            ' The OrElse half lets the very first assignment through even when the value equals
            ' the current one. For example, setting Nothing on a fresh Exam marks the reference as
            ' assigned, which locks ClassRoomID against direct edits.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._ClassRoom.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old reference is cleared before this Exam is removed from the old room's
                ' Exams. If that removal calls back into this setter with Nothing, the reference
                ' already equals Nothing and is marked assigned, so the call returns without
                ' recursing.
                If (Not (previousValue) Is Nothing) Then
                    Me._ClassRoom.Entity = Nothing
                    previousValue.Exams.Remove(Me)
                End If
                ' The new room is stored before this Exam is added to its Exams for the same
                ' reason: a callback that sets ClassRoom to this room finds it unchanged.
                Me._ClassRoom.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Exams.Add(Me)
                    ' The key is written to the field rather than through ClassRoomID, whose
                    ' setter would throw now that the reference is assigned. For example,
                    ' assigning a room whose ClassRoomID is 7 sets ClassRoomID to 7, and assigning
                    ' Nothing leaves it empty.
                    Me._ClassRoomID = value.ClassRoomID
                Else
                    Me._ClassRoomID = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("ClassRoom")
            End If
        End Set
    End Property

#End Region

#Region "Change Notification"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field that VB creates for the event, so raising
    ''' is skipped when nobody has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this one carries the property name, so it allocates new arguments
    ''' on each call that has subscribers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' _ExamAnswerTemps calls this when a child is added. Setting the child's Exam runs the Exam
    ''' setter in ExamAnswerTemp, which records the reference and copies this ExamID into the
    ''' child's key.
    ''' </summary>
    Private Sub attach_ExamAnswerTemps(ByVal entity As ExamAnswerTemp)
        Me.SendPropertyChanging()
        entity.Exam = Me
    End Sub

    ''' <summary>
    ''' _ExamAnswerTemps calls this when a child is removed. Setting the child's Exam to Nothing
    ''' also empties that child's ExamID through the same setter.
    ''' </summary>
    Private Sub detach_ExamAnswerTemps(ByVal entity As ExamAnswerTemp)
        Me.SendPropertyChanging()
        entity.Exam = Nothing
    End Sub

    ''' <summary>
    ''' The SurvayAnswer and Question callbacks follow the same pattern. They mark this Exam as
    ''' changing and leave the reference update to the child's Exam property.
    ''' </summary>
    Private Sub attach_SurvayAnswers(ByVal entity As SurvayAnswer)
        Me.SendPropertyChanging()
        entity.Exam = Me
    End Sub

    Private Sub detach_SurvayAnswers(ByVal entity As SurvayAnswer)
        Me.SendPropertyChanging()
        entity.Exam = Nothing
    End Sub

    Private Sub attach_Questions(ByVal entity As Question)
        Me.SendPropertyChanging()
        entity.Exam = Me
    End Sub

    Private Sub detach_Questions(ByVal entity As Question)
        Me.SendPropertyChanging()
        entity.Exam = Nothing
    End Sub

#End Region

End Class
