' Maps rows of Education.SurvayAnswer to LINQ to SQL entity objects: a BigInt identity key,
' foreign key columns to a question, an exam and a MemberCore row, the answer value, and creation
' details. Each of the three relations is held twice, once as a raw key field and once as an
' EntityRef. The setters keep the two in step: assigning the related object writes the key, and
' assigning the key directly is refused once the related object has been loaded or assigned. The
' reference setters also move this answer between the SurvayAnswers collections of the old and new
' parent. All changes raise PropertyChanging before the write and PropertyChanged after it, and
' only when the value differs.
Option Explicit On
Option Infer Off
Option Strict On
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Education.SurvayAnswer")> _
Public Class SurvayAnswer
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args instance with an empty name is used for every PropertyChanging event,
    ''' so the event does not identify the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _SurvayAnswerID As Long

    Private _SurvayQuestionID As Short?

    Private _ExamID As Int32?

    ''' <summary>
    ''' This is the key matched against MemberCore.ID; the related object itself is kept separately
    ''' in _MemberCore1.
    ''' </summary>
    Private _MemberCore As Decimal?

    Private _Answer As Byte?

    Private _CreateIP As String

    Private _FACreateDate As String

    Private _CreateDate As Date?

    ''' <summary>
    ''' Creation date and time are stored in separate Date and Time columns.
    ''' </summary>
    Private _CreateTime As TimeSpan?

    Private _CreateUser As Int32?

    Private _Delr As Boolean?

    Private _Exam As EntityRef(Of Exam)

    Private _SurvayQuestion As EntityRef(Of SurvayQuestion)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()

        ' The EntityRefs start empty, so HasLoadedOrAssignedValue is False. That is what lets the
        ' key setters run on a freshly constructed answer.
        Me._Exam = New EntityRef(Of Exam)()

        Me._SurvayQuestion = New EntityRef(Of SurvayQuestion)()

        Me._MemberCore1 = New EntityRef(Of MemberCore)()

    End Sub

    ''' <summary>
    ''' The database generates the key, and AutoSync.OnInsert copies it back into _SurvayAnswerID
    ''' after an insert; a Long covers the BigInt range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SurvayAnswerID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property SurvayAnswerID As Long

        Get
            Return Me._SurvayAnswerID

        End Get

        Set(value As Long)

            If ((Me._SurvayAnswerID = value) = False) Then
                Me.SendPropertyChanging()
                Me._SurvayAnswerID = value
                Me.SendPropertyChanged("SurvayAnswerID")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SurvayQuestionID", DbType:="SmallInt")>
    Public Property SurvayQuestionID As Short?

        Get
            Return Me._SurvayQuestionID

        End Get

        Set(value As Short?)

            If (Me._SurvayQuestionID.Equals(value) = False) Then

                ' Once the question object is loaded or assigned, changing only the key would
                ' leave it disagreeing with the reference, so the setter throws instead. For
                ' example, after SurvayQuestion is set to a question with id 7, setting
                ' SurvayQuestionID to 8 throws, while setting it to 7 passes the equality test
                ' above and does nothing.
                If Me._SurvayQuestion.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()
                Me._SurvayQuestionID = value
                Me.SendPropertyChanged("SurvayQuestionID")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExamID", DbType:="Int")>
    Public Property ExamID As Int32?

        Get
            Return Me._ExamID

        End Get

        Set(value As Int32?)

            If (Me._ExamID.Equals(value) = False) Then

                ' Same guard for the exam: change the Exam property rather than ExamID after the
                ' exam has been loaded or assigned.
                If Me._Exam.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()
                Me._ExamID = value
                Me.SendPropertyChanged("ExamID")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore As Decimal?

        Get
            Return Me._MemberCore

        End Get

        Set(value As Decimal?)

            If (Me._MemberCore.Equals(value) = False) Then

                ' The MemberCore1 reference guards this key the same way.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Answer", DbType:="TinyInt")>
    Public Property Answer As Byte?

        Get
            Return Me._Answer

        End Get

        Set(value As Byte?)

            ' Answer is a Byte?, so it is limited to 0 to 255 or Nothing, matching a nullable
            ' TinyInt.
            If (Me._Answer.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Answer = value
                Me.SendPropertyChanged("Answer")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateIP", DbType:="NVarChar(50)")>
    Public Property CreateIP As String

        Get
            Return Me._CreateIP

        End Get

        Set(value As String)

            ' The comparison is ordinal, case-sensitive and accepts Nothing on either side.
            If (String.Equals(Me._CreateIP, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateIP = value
                Me.SendPropertyChanged("CreateIP")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>
    Public Property FACreateDate As String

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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")>
    Public Property CreateDate As Date?

        Get
            Return Me._CreateDate

        End Get

        Set(value As Date?)

            If (Me._CreateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")>
    Public Property CreateTime As TimeSpan?

        Get
            Return Me._CreateTime

        End Get

        Set(value As TimeSpan?)

            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")>
    Public Property CreateUser As Int32?

        Get
            Return Me._CreateUser

        End Get

        Set(value As Int32?)

            If (Me._CreateUser.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")>
    Public Property Delr As Boolean?

        Get
            Return Me._Delr

        End Get

        Set(value As Boolean?)

            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Exam_SurvayAnswer", Storage:="_Exam", ThisKey:="ExamID", OtherKey:="ExamID", IsForeignKey:=True)>
    Public Property Exam As Exam

        Get
            Return Me._Exam.Entity

        End Get

        Set(value As Exam)
            Dim previousValue As Exam = Me._Exam.Entity

            ' The body also runs when the old and new values are equal but the reference was never
            ' loaded or assigned. For example, assigning Nothing to a new answer still marks the
            ' reference as assigned and sets ExamID to Nothing. VB's Or evaluates both sides here,
            ' but both are plain reads.
            If ((Object.Equals(previousValue, value) = False) Or (Me._Exam.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (previousValue IsNot Nothing) Then
                    ' The reference is cleared before removing this answer from the old exam's
                    ' collection. If that removal sets Exam back on this answer, as MediaType's
                    ' detach callback does for Media, the nested call then sees no previous value.
                    Me._Exam.Entity = Nothing
                    previousValue.SurvayAnswers.Remove(Me)

                End If

                ' The entity is stored before the Add. If the exam's attach callback assigns this
                ' property again, the nested call finds an equal, already assigned value and does
                ' nothing.
                Me._Exam.Entity = value

                If (value IsNot Nothing) Then
                    value.SurvayAnswers.Add(Me)
                    ' The field is written directly because the ExamID setter would throw now that
                    ' the reference is assigned.
                    Me._ExamID = value.ExamID

                Else
                    ' Produces an empty Int32?, so the column is written as NULL, not 0.
                    Me._ExamID = CType(Nothing, Int32?)

                End If

                ' Only "Exam" is reported, even though the ExamID key changed along with it.
                Me.SendPropertyChanged("Exam")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SurvayQuestion_SurvayAnswer", Storage:="_SurvayQuestion", ThisKey:="SurvayQuestionID", OtherKey:="SurvayQuestionID", IsForeignKey:=True)>
    Public Property SurvayQuestion As SurvayQuestion
        Get
            Return Me._SurvayQuestion.Entity

        End Get

        Set(value As SurvayQuestion)
            Dim previousValue As SurvayQuestion = Me._SurvayQuestion.Entity

            ' Same move-between-parents sequence as Exam, applied to the question and its
            ' SurvayAnswers collection.
            If ((Object.Equals(previousValue, value) = False) Or (Me._SurvayQuestion.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (previousValue IsNot Nothing) Then
                    Me._SurvayQuestion.Entity = Nothing
                    previousValue.SurvayAnswers.Remove(Me)

                End If

                Me._SurvayQuestion.Entity = value

                If (value IsNot Nothing) Then
                    value.SurvayAnswers.Add(Me)
                    ' Writes the key field directly, because the SurvayQuestionID setter would
                    ' throw once the reference is assigned.
                    Me._SurvayQuestionID = value.SurvayQuestionID

                Else
                    Me._SurvayQuestionID = CType(Nothing, Short?)

                End If

                Me.SendPropertyChanged("SurvayQuestion")

            End If

        End Set

    End Property

    ''' <summary>
    ''' The foreign key pairs this entity's MemberCore column with the ID of the MemberCore row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_SurvayAnswer", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore1 As MemberCore

        Get
            Return Me._MemberCore1.Entity

        End Get

        Set(value As MemberCore)

            Dim previousValue As MemberCore = Me._MemberCore1.Entity

            If ((Object.Equals(previousValue, value) = False) Or (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (previousValue IsNot Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.SurvayAnswers.Remove(Me)

                End If

                Me._MemberCore1.Entity = value

                If (value IsNot Nothing) Then
                    value.SurvayAnswers.Add(Me)
                    ' The decimal key is taken from the new member's ID, keeping the MemberCore
                    ' property consistent with MemberCore1.
                    Me._MemberCore = value.ID

                Else
                    Me._MemberCore = CType(Nothing, Decimal?)

                End If

                ' The notification names MemberCore1, not the MemberCore key that was also
                ' rewritten.
                Me.SendPropertyChanged("MemberCore1")

            End If

        End Set

    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()

        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])

        ' Each call creates new args carrying the property's name, unlike the shared empty-name
        ' args used for PropertyChanging.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

End Class
