' Maps one row of the Question.Question table to a LINQ to SQL entity whose column properties
' raise PropertyChanging before and PropertyChanged after each real change, so a DataContext can
' record original values. A question has two parent links, Exam and QuestionType, and two child
' sets, QuestionAnswers and QuestionItems. Each parent setter moves the question between the
' parents' Questions collections and copies the parent's key into ExamID or QuestionTypeID. Each
' raw key setter throws once its parent reference has been loaded or assigned. The child sets run
' callbacks that set each child's Question back-reference on add and remove.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Question.Question")>  _
Public Class Question
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One args instance with an empty name is shared by every PropertyChanging event of every
    ''' Question, so subscribers cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' BigInt key held as Long. The database generates it.
    ''' </summary>
    Private _QuestionID As Long
    
    ''' <summary>
    ''' Raw key behind the Exam reference. Once Exam has been loaded or assigned, this can change
    ''' only through Exam.
    ''' </summary>
    Private _ExamID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Raw Byte key behind the QuestionType reference, tied to it in the same way as ExamID is to
    ''' Exam.
    ''' </summary>
    Private _QuestionTypeID As System.Nullable(Of Byte)
    
    Private _Description As String
    
    Private _Score As System.Nullable(Of Byte)
    
    Private _FACreateDate As String
    
    Private _CreateDate As System.Nullable(Of Date)
    
    Private _CreateTime As System.Nullable(Of TimeSpan)
    
    Private _CreateUser As System.Nullable(Of Integer)
    
    Private _Delr As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' The constructor creates this set with attach and detach callbacks so that its membership
    ''' drives each QuestionAnswer's Question property.
    ''' </summary>
    Private _QuestionAnswers As EntitySet(Of QuestionAnswer)
    
    ''' <summary>
    ''' Like QuestionAnswers, but for QuestionItem rows that share this QuestionID.
    ''' </summary>
    Private _QuestionItems As EntitySet(Of QuestionItem)
    
    Private _Exam As EntityRef(Of Exam)
    
    Private _QuestionType As EntityRef(Of QuestionType)
    
    ''' <summary>
    ''' All four association holders are created here because the getters, setters and key guards
    ''' read them without null checks.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._QuestionAnswers = New EntitySet(Of QuestionAnswer)(AddressOf Me.attach_QuestionAnswers, AddressOf Me.detach_QuestionAnswers)
        Me._QuestionItems = New EntitySet(Of QuestionItem)(AddressOf Me.attach_QuestionItems, AddressOf Me.detach_QuestionItems)
        Me._Exam = New EntityRef(Of Exam)
        Me._QuestionType = New EntityRef(Of QuestionType)
    End Sub
    
    ''' <summary>
    ''' AutoSync.OnInsert copies the identity value back after insert, so a question not yet
    ''' inserted reports 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_QuestionID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property QuestionID() As Long
        Get
            Return Me._QuestionID
        End Get
        Set
            ' A direct comparison is enough because Long cannot be Nothing.
            If ((Me._QuestionID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._QuestionID = value
                Me.SendPropertyChanged("QuestionID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExamID", DbType:="Int")>  _
    Public Property ExamID() As System.Nullable(Of Integer)
        Get
            Return Me._ExamID
        End Get
        Set
            If (Me._ExamID.Equals(value) = false) Then
                ' Rejecting the change keeps the key from drifting away from the loaded Exam. To
                ' move a question, assign Exam instead.
                If Me._Exam.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ExamID = value
                Me.SendPropertyChanged("ExamID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_QuestionTypeID", DbType:="TinyInt")>  _
    Public Property QuestionTypeID() As System.Nullable(Of Byte)
        Get
            Return Me._QuestionTypeID
        End Get
        Set
            If (Me._QuestionTypeID.Equals(value) = false) Then
                ' Same guard for QuestionTypeID against the QuestionType reference.
                If Me._QuestionType.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._QuestionTypeID = value
                Me.SendPropertyChanged("QuestionTypeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(1500) bounds the stored text. The property itself does not check the length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(1500)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals treats Nothing and Nothing as equal without calling a
            ' method on a null instance.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Byte typing limits a question's score to 0 through 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="TinyInt")>  _
    Public Property Score() As System.Nullable(Of Byte)
        Get
            Return Me._Score
        End Get
        Set
            If (Me._Score.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Score = value
                Me.SendPropertyChanged("Score")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>  _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set
            If (String.Equals(Me._FACreateDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")>  _
    Public Property CreateDate() As System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set
            If (Me._CreateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")>  _
    Public Property CreateTime() As System.Nullable(Of TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set
            If (Me._CreateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")>  _
    Public Property CreateUser() As System.Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set
            If (Me._CreateUser.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")>  _
    Public Property Delr() As System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set
            If (Me._Delr.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Rows of QuestionAnswer whose QuestionID equals this question's QuestionID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Question_QuestionAnswer", Storage:="_QuestionAnswers", ThisKey:="QuestionID", OtherKey:="QuestionID")>  _
    Public Property QuestionAnswers() As EntitySet(Of QuestionAnswer)
        Get
            Return Me._QuestionAnswers
        End Get
        Set
            ' Assign refills the existing set instead of replacing it, so the constructor's
            ' callbacks remain wired.
            Me._QuestionAnswers.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Question_QuestionItem", Storage:="_QuestionItems", ThisKey:="QuestionID", OtherKey:="QuestionID")>  _
    Public Property QuestionItems() As EntitySet(Of QuestionItem)
        Get
            Return Me._QuestionItems
        End Get
        Set
            Me._QuestionItems.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Foreign-key side of Exam_Question. This row's ExamID matches the Exam's ExamID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Exam_Question", Storage:="_Exam", ThisKey:="ExamID", OtherKey:="ExamID", IsForeignKey:=true)>  _
    Public Property Exam() As Exam
        Get
            Return Me._Exam.Entity
        End Get
        Set
            Dim previousValue As Exam = Me._Exam.Entity
            ' Assignment runs when the target differs, or when nothing has been loaded or assigned
            ' yet even if the target is equal. For example, Nothing on a new question still marks
            ' the reference as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Exam.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Entity is cleared before leaving the old exam's collection. If that removal
                    ' calls back into this setter, the nested call sees Nothing against Nothing
                    ' with a value already assigned and stops.
                    Me._Exam.Entity = Nothing
                    previousValue.Questions.Remove(Me)
                End If
                Me._Exam.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' The question joins the new exam's collection and takes its ExamID through
                    ' the field. The ExamID setter would throw here because the reference is now
                    ' assigned.
                    value.Questions.Add(Me)
                    Me._ExamID = value.ExamID
                Else
                    ' Setting Exam to Nothing leaves ExamID empty, so the column is saved as NULL.
                    Me._ExamID = Nothing
                End If
                ' The event names only Exam. No separate notice is raised for ExamID.
                Me.SendPropertyChanged("Exam")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Foreign-key side of QuestionType_Question, keyed on QuestionTypeID in both tables.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="QuestionType_Question", Storage:="_QuestionType", ThisKey:="QuestionTypeID", OtherKey:="QuestionTypeID", IsForeignKey:=true)>  _
    Public Property QuestionType() As QuestionType
        Get
            Return Me._QuestionType.Entity
        End Get
        Set
            Dim previousValue As QuestionType = Me._QuestionType.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._QuestionType.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Cleared before removal from the old type's Questions so that any re-entry
                    ' into this setter finds nothing left to change.
                    Me._QuestionType.Entity = Nothing
                    previousValue.Questions.Remove(Me)
                End If
                Me._QuestionType.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.Questions.Add(Me)
                    ' The key copies the new type's QuestionTypeID, or becomes Nothing in the Else
                    ' branch, without going through the guarded QuestionTypeID setter.
                    Me._QuestionTypeID = value.QuestionTypeID
                Else
                    Me._QuestionTypeID = Nothing
                End If
                Me.SendPropertyChanged("QuestionType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the event's hidden backing field. With no subscribers it is
    ''' Nothing, and nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds a new args object on each call to carry the changed property's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' The QuestionAnswers set runs this when a child is added. It announces a change on this
    ''' question, then points the child's Question at it.
    ''' </summary>
    Private Sub attach_QuestionAnswers(ByVal entity As QuestionAnswer)
        Me.SendPropertyChanging
        entity.Question = Me
    End Sub
    
    ''' <summary>
    ''' The removal counterpart clears the child's Question back-reference.
    ''' </summary>
    Private Sub detach_QuestionAnswers(ByVal entity As QuestionAnswer)
        Me.SendPropertyChanging
        entity.Question = Nothing
    End Sub
    
    ''' <summary>
    ''' The QuestionItems set runs this when an item is added. It sets the item's Question to this
    ''' question.
    ''' </summary>
    Private Sub attach_QuestionItems(ByVal entity As QuestionItem)
        Me.SendPropertyChanging
        entity.Question = Me
    End Sub
    
    ''' <summary>
    ''' When an item leaves QuestionItems, its Question is set to Nothing.
    ''' </summary>
    Private Sub detach_QuestionItems(ByVal entity As QuestionItem)
        Me.SendPropertyChanging
        entity.Question = Nothing
    End Sub
End Class
