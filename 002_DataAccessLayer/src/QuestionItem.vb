' Maps a row of Question.QuestionItem for LINQ to SQL: the item text and flags, an optional link
' to its Question, and the set of QuestionAnswer rows that point at it. Scalar setters raise
' PropertyChanging and PropertyChanged only when the value differs. The QuestionAnswers EntitySet
' is built with attach and detach callbacks, so adding or removing an answer there rewrites that
' answer's own QuestionItem reference and key. QuestionAnswer's setter adds the answer to this set
' only after its reference already points here, which keeps the round trip from recurring.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="Question.QuestionItem")>
Public Class QuestionItem
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _QuestionItemID As Integer

    Private _QuestionID As System.Nullable(Of Long)

    Private _Item As String

    Private _Checked As System.Nullable(Of Boolean)

    Private _FACreateDate As String

    Private _CreateDate As System.Nullable(Of Date)

    Private _CreateTime As System.Nullable(Of System.TimeSpan)

    Private _CreateUser As System.Nullable(Of Integer)

    Private _Delr As System.Nullable(Of Boolean)

    ''' <summary>
    ''' The inverse side of QuestionAnswer.QuestionItem; the foreign key lives on the answers, not
    ''' here.
    ''' </summary>
    Private _QuestionAnswers As EntitySet(Of QuestionAnswer)

    Private _Question As EntityRef(Of Question)

    Public Sub New()
        MyBase.New()
        ' The callbacks must be bound before any answer is added; otherwise adding an answer would
        ' leave its QuestionItem and QuestionItemID unchanged.
        Me._QuestionAnswers = New EntitySet(Of QuestionAnswer)(AddressOf Me.attach_QuestionAnswers, AddressOf Me.detach_QuestionAnswers)
        Me._Question = CType(Nothing, EntityRef(Of Question))
    End Sub

    ''' <summary>
    ''' QuestionAnswer.QuestionItem copies this value into the answer's QuestionItemID at assignment
    ''' time, so an answer linked to an item that is not yet inserted takes 0.
    ''' </summary>
    <Column(Storage:="_QuestionItemID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property QuestionItemID() As Integer
        Get
            Return Me._QuestionItemID
        End Get
        Set(ByVal value As Integer)
            If ((Me._QuestionItemID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._QuestionItemID = value
                Me.SendPropertyChanged("QuestionItemID")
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
                ' Locked once the Question reference is loaded or assigned; change the link
                ' through the Question property instead.
                If Me._Question.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._QuestionID = value
                Me.SendPropertyChanged("QuestionID")
            End If

        End Set
    End Property

    <Column(Storage:="_Item", DbType:="NVarChar(500)")>
    Public Property Item() As String
        Get
            Return Me._Item
        End Get
        Set(ByVal value As String)
            ' Up to 500 characters; the ordinal String.Equals treats Nothing and an empty string
            ' as different values.
            If (String.Equals(Me._Item, value) = False) Then
                Me.SendPropertyChanging()
                Me._Item = value
                Me.SendPropertyChanged("Item")
            End If

        End Set
    End Property

    <Column(Storage:="_Checked", DbType:="Bit")>
    Public Property Checked() As System.Nullable(Of Boolean)
        Get
            Return Me._Checked
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Checked.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Checked = value
                Me.SendPropertyChanged("Checked")
            End If

        End Set
    End Property

    <Column(Storage:="_FACreateDate", DbType:="NVarChar(10)")>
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

    <Column(Storage:="_CreateUser", DbType:="Int")>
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

    <Association(Name:="QuestionItem_QuestionAnswer", Storage:="_QuestionAnswers", ThisKey:="QuestionItemID", OtherKey:="QuestionItemID")>
    Public Property QuestionAnswers() As EntitySet(Of QuestionAnswer)
        Get
            Return Me._QuestionAnswers
        End Get
        Set(ByVal value As EntitySet(Of QuestionAnswer))
            ' Assign replaces the contents of the existing set rather than the set object, so the
            ' detach and attach callbacks run for the answers removed and added.
            Me._QuestionAnswers.Assign(value)
        End Set
    End Property

    <Association(Name:="Question_QuestionItem", Storage:="_Question", ThisKey:="QuestionID", OtherKey:="QuestionID", IsForeignKey:=True)>
    Public Property Question() As Question
        Get
            Return Me._Question.Entity
        End Get
        Set(ByVal value As Question)
            Dim previousValue As Question = Me._Question.Entity
            ' Skips only when value is already the referenced entity and the reference was loaded
            ' or assigned; on a fresh item, even assigning Nothing runs and locks the QuestionID
            ' setter.
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._Question.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Entity is changed before the parent's QuestionItems collection is touched,
                    ' so a callback from that collection re-entering this setter finds nothing to
                    ' do.
                    Me._Question.Entity = Nothing
                    previousValue.QuestionItems.Remove(Me)
                End If

                Me._Question.Entity = value
                If (Not (value) Is Nothing) Then
                    value.QuestionItems.Add(Me)
                    ' Written straight to the field, so no QuestionID event is raised and the
                    ' QuestionID setter's guard is not consulted.
                    Me._QuestionID = value.QuestionID
                Else
                    Me._QuestionID = Nothing
                End If

                Me.SendPropertyChanged("Question")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Runs when an answer is added to QuestionAnswers: the answer's setter records this item as
    ''' its reference and copies QuestionItemID into the answer's key.
    ''' </summary>
    Private Sub attach_QuestionAnswers(ByVal entity As QuestionAnswer)
        Me.SendPropertyChanging()
        entity.QuestionItem = Me
    End Sub

    ''' <summary>
    ''' Runs when an answer is removed: the answer's reference and QuestionItemID become Nothing;
    ''' the answer itself is not deleted here.
    ''' </summary>
    Private Sub detach_QuestionAnswers(ByVal entity As QuestionAnswer)
        Me.SendPropertyChanging()
        entity.QuestionItem = Nothing
    End Sub

End Class
