' Maps one row of the Question.QuestionAnswer table for LINQ to SQL: scalar columns plus four
' foreign-key links to an answer archive, a question, a question item and a member. Each column
' setter compares the new value with the stored one and, only on a change, raises PropertyChanging
' before the write and PropertyChanged after it. Each foreign key is held twice, as a nullable ID
' field and as an EntityRef. The association setters keep both in step and move this row between
' the parents' QuestionAnswers collections. The ID setters refuse to run once the matching
' reference is loaded or assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="Question.QuestionAnswer")>
Public Class QuestionAnswer
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance and every call to SendPropertyChanging, so PropertyChanging always
    ''' reports an empty property name, never the name of the property being changed.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _QuestionAnswerID As Integer

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _QuestionID As System.Nullable(Of Long)

    Private _AnswerArchiveID As System.Nullable(Of Integer)

    Private _QuestionItemID As System.Nullable(Of Integer)

    Private _TrueAnswer As System.Nullable(Of Boolean)

    Private _FACreateDate As String

    Private _CreateDate As System.Nullable(Of Date)

    Private _CreateTime As System.Nullable(Of System.TimeSpan)

    Private _Delr As System.Nullable(Of Boolean)

    Private _AnswerArchive As EntityRef(Of AnswerArchive)

    Private _Question As EntityRef(Of Question)

    Private _QuestionItem As EntityRef(Of QuestionItem)

    ''' <summary>
    ''' Backs the MemberCore1 association; its key column is the _MemberCore field, matched against
    ''' MemberCore.ID.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        ' Each reference starts as a default EntityRef holding no entity, with
        ' HasLoadedOrAssignedValue False, so the ID setters stay usable until a reference is
        ' loaded or assigned.
        Me._AnswerArchive = CType(Nothing, EntityRef(Of AnswerArchive))
        Me._Question = CType(Nothing, EntityRef(Of Question))
        Me._QuestionItem = CType(Nothing, EntityRef(Of QuestionItem))
        Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
    End Sub

    ''' <summary>
    ''' The database generates this identity key, and AutoSync.OnInsert copies it back after an
    ''' insert, so a new row reads 0 here until it is submitted.
    ''' </summary>
    <Column(Storage:="_QuestionAnswerID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property QuestionAnswerID() As Integer
        Get
            Return Me._QuestionAnswerID
        End Get
        Set(ByVal value As Integer)
            ' A non-nullable Integer needs only plain equality; an equal value raises no events.
            If ((Me._QuestionAnswerID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._QuestionAnswerID = value
                Me.SendPropertyChanged("QuestionAnswerID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' DECIMAL(36,0) holds whole numbers only; this value is the key that the MemberCore1
    ''' association matches to MemberCore.ID.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing as unequal to 0, so
            ' going from Nothing to 0 counts as a change and raises both events.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Once MemberCore1 is loaded or assigned, the key can only change through that
                ' association, which keeps the ID and the referenced entity from disagreeing; the
                ' throw comes before any event or write, so the object is left untouched.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If

        End Set
    End Property

    <Column(Storage:="_QuestionID", DbType:="BigInt")>
    Public Property QuestionID() As System.Nullable(Of Long)
        Get
            Return Me._QuestionID
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._QuestionID.Equals(value) = False) Then
                ' Same guard as MemberCore: this ID can be written only while the Question
                ' reference is untouched; otherwise assign Question instead.
                If Me._Question.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._QuestionID = value
                Me.SendPropertyChanged("QuestionID")
            End If

        End Set
    End Property

    <Column(Storage:="_AnswerArchiveID", DbType:="Int")>
    Public Property AnswerArchiveID() As System.Nullable(Of Integer)
        Get
            Return Me._AnswerArchiveID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._AnswerArchiveID.Equals(value) = False) Then
                If Me._AnswerArchive.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._AnswerArchiveID = value
                Me.SendPropertyChanged("AnswerArchiveID")
            End If

        End Set
    End Property

    <Column(Storage:="_QuestionItemID", DbType:="Int")>
    Public Property QuestionItemID() As System.Nullable(Of Integer)
        Get
            Return Me._QuestionItemID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._QuestionItemID.Equals(value) = False) Then
                If Me._QuestionItem.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._QuestionItemID = value
                Me.SendPropertyChanged("QuestionItemID")
            End If

        End Set
    End Property

    <Column(Storage:="_TrueAnswer", DbType:="Bit")>
    Public Property TrueAnswer() As System.Nullable(Of Boolean)
        Get
            Return Me._TrueAnswer
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._TrueAnswer.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TrueAnswer = value
                Me.SendPropertyChanged("TrueAnswer")
            End If

        End Set
    End Property

    <Column(Storage:="_FACreateDate", DbType:="NVarChar(10)")>
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set(ByVal value As String)
            ' String.Equals compares ordinally and accepts Nothing on either side; Nothing and an
            ' empty string count as different, so switching between them raises events.
            If (String.Equals(Me._FACreateDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If

        End Set
    End Property

    <Column(Storage:="_CreateDate", DbType:="Date")>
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

    <Column(Storage:="_CreateTime", DbType:="Time")>
    Public Property CreateTime() As System.Nullable(Of System.TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set(ByVal value As System.Nullable(Of System.TimeSpan))
            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If

        End Set
    End Property

    <Column(Storage:="_Delr", DbType:="Bit")>
    Public Property Delr() As System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Foreign-key side of the link to AnswerArchive, joined on AnswerArchiveID in both tables.
    ''' </summary>
    <Association(Name:="AnswerArchive_QuestionAnswer", Storage:="_AnswerArchive", ThisKey:="AnswerArchiveID", OtherKey:="AnswerArchiveID", IsForeignKey:=True)>
    Public Property AnswerArchive() As AnswerArchive
        Get
            Return Me._AnswerArchive.Entity
        End Get
        Set(ByVal value As AnswerArchive)
            Dim previousValue As AnswerArchive = Me._AnswerArchive.Entity
            ' Runs when a different entity is given, or when the reference was never loaded or
            ' assigned; the second case lets assigning Nothing to a fresh row still mark the
            ' reference as assigned and clear the ID, after which the AnswerArchiveID setter
            ' throws.
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._AnswerArchive.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Entity is cleared before Remove, so if the old parent's collection calls
                    ' back into this setter with Nothing, previousValue Is value and the reference
                    ' is assigned, and the call does nothing.
                    Me._AnswerArchive.Entity = Nothing
                    previousValue.QuestionAnswers.Remove(Me)
                End If

                ' Entity is set before Add for the same reason: a callback that assigns this row
                ' back to value finds it already referenced and returns instead of recursing.
                Me._AnswerArchive.Entity = value
                If (Not (value) Is Nothing) Then
                    value.QuestionAnswers.Add(Me)
                    ' The ID field is written directly, bypassing the AnswerArchiveID setter's
                    ' guard and raising no AnswerArchiveID event; an archive whose AnswerArchiveID
                    ' is 7 leaves 7 here, and Nothing leaves Nothing.
                    Me._AnswerArchiveID = value.AnswerArchiveID
                Else
                    Me._AnswerArchiveID = Nothing
                End If

                Me.SendPropertyChanged("AnswerArchive")
            End If

        End Set
    End Property

    <Association(Name:="Question_QuestionAnswer", Storage:="_Question", ThisKey:="QuestionID", OtherKey:="QuestionID", IsForeignKey:=True)>
    Public Property Question() As Question
        Get
            Return Me._Question.Entity
        End Get
        Set(ByVal value As Question)
            Dim previousValue As Question = Me._Question.Entity
            ' Same flow as AnswerArchive, keyed on QuestionID: the row leaves the old Question's
            ' QuestionAnswers, joins the new one's, and _QuestionID follows.
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._Question.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._Question.Entity = Nothing
                    previousValue.QuestionAnswers.Remove(Me)
                End If

                Me._Question.Entity = value
                If (Not (value) Is Nothing) Then
                    value.QuestionAnswers.Add(Me)
                    Me._QuestionID = value.QuestionID
                Else
                    Me._QuestionID = Nothing
                End If

                Me.SendPropertyChanged("Question")
            End If

        End Set
    End Property

    <Association(Name:="QuestionItem_QuestionAnswer", Storage:="_QuestionItem", ThisKey:="QuestionItemID", OtherKey:="QuestionItemID", IsForeignKey:=True)>
    Public Property QuestionItem() As QuestionItem
        Get
            Return Me._QuestionItem.Entity
        End Get
        Set(ByVal value As QuestionItem)
            Dim previousValue As QuestionItem = Me._QuestionItem.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._QuestionItem.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._QuestionItem.Entity = Nothing
                    previousValue.QuestionAnswers.Remove(Me)
                End If

                Me._QuestionItem.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Add runs the item's attach_QuestionAnswers, which assigns QuestionItem =
                    ' value again; because _QuestionItem.Entity already is value, that nested call
                    ' raises nothing and changes nothing.
                    value.QuestionAnswers.Add(Me)
                    Me._QuestionItemID = value.QuestionItemID
                Else
                    Me._QuestionItemID = Nothing
                End If

                Me.SendPropertyChanged("QuestionItem")
            End If

        End Set
    End Property

    <Association(Name:="MemberCore_QuestionAnswer", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.QuestionAnswers.Remove(Me)
                End If

                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.QuestionAnswers.Add(Me)
                    ' The member's ID is copied into _MemberCore, so the scalar MemberCore
                    ' property reflects it without raising a MemberCore event.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If

                Me.SendPropertyChanged("MemberCore1")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Reads the event's hidden backing field so the event is raised only when a handler is
    ''' attached; every setter calls it before writing its field.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Builds fresh arguments carrying the changed property's name, and only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
