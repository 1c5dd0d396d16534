' Maps a row of Question.QuestionType for LINQ to SQL: a name, a description, a flag, and the set
' of Question rows that reference the type. Scalar setters raise PropertyChanging before a real
' change and PropertyChanged after it. The Questions EntitySet calls attach_Questions and
' detach_Questions on add and remove; these assign or clear each Question's QuestionType so both
' sides stay linked.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="Question.QuestionType")>
Public Class QuestionType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _QuestionTypeID As Byte

    Private _Name As String

    Private _Description As String

    Private _Delr As System.Nullable(Of Boolean)

    Private _Questions As EntitySet(Of Question)

    Public Sub New()
        MyBase.New()
        ' The callbacks are bound in the constructor, so every later add or remove on Questions
        ' passes through them.
        Me._Questions = New EntitySet(Of Question)(AddressOf Me.attach_Questions, AddressOf Me.detach_Questions)
    End Sub

    ''' <summary>
    ''' A TinyInt identity held as a Byte, so keys fall in 0 to 255. The database generates the key,
    ''' and AutoSync.OnInsert writes it back after an insert.
    ''' </summary>
    <Column(Storage:="_QuestionTypeID", AutoSync:=AutoSync.OnInsert, DbType:="TinyInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property QuestionTypeID() As Byte
        Get
            Return Me._QuestionTypeID
        End Get
        Set(ByVal value As Byte)
            If ((Me._QuestionTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._QuestionTypeID = value
                Me.SendPropertyChanged("QuestionTypeID")
            End If

        End Set
    End Property

    <Column(Storage:="_Name", DbType:="NVarChar(50)")>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison: Nothing and an empty string differ, so switching between them
            ' raises both events.
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If

        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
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
    ''' One-to-many side; the matching QuestionTypeID column belongs to the Question rows.
    ''' </summary>
    <Association(Name:="QuestionType_Question", Storage:="_Questions", ThisKey:="QuestionTypeID", OtherKey:="QuestionTypeID")>
    Public Property Questions() As EntitySet(Of Question)
        Get
            Return Me._Questions
        End Get
        Set(ByVal value As EntitySet(Of Question))
            ' Assign changes the contents of the existing set, so the attach and detach callbacks
            ' run for each Question added or removed.
            Me._Questions.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Raised only when a handler is attached; the shared empty-name arguments mean listeners
        ' cannot tell which property is changing.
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

    Private Sub attach_Questions(ByVal entity As Question)
        Me.SendPropertyChanging()
        ' Points the added Question back at this type, so the link holds from both ends.
        entity.QuestionType = Me
    End Sub

    Private Sub detach_Questions(ByVal entity As Question)
        Me.SendPropertyChanging()
        ' Clears the removed Question's link to this type; the Question row itself stays.
        entity.QuestionType = Nothing
    End Sub

End Class
