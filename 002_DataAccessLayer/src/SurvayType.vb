' Maps rows of the Education.SurvayType table for LINQ to SQL, with the set of SurvayQuestion rows
' that reference its key. Column setters raise PropertyChanging and PropertyChanged only when the
' value actually differs. The question set's callbacks set each question's SurvayType, and that
' setter updates the question's key and membership.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.SurvayType")> _
Public Class SurvayType
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    ''' <summary>
    ''' One shared argument with an empty property name is reused for every PropertyChanging call
    ''' instead of naming the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)

    Private _SurvayTypeID As Byte

    Private _Name As String

    Private _Description As String

    Private _SurvayQuestions As EntitySet(Of SurvayQuestion)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        ' Each add or remove on SurvayQuestions runs attach_SurvayQuestions or
        ' detach_SurvayQuestions, so every question's reference follows set membership.
        Me._SurvayQuestions = New EntitySet(Of SurvayQuestion)(AddressOf Me.attach_SurvayQuestions, AddressOf Me.detach_SurvayQuestions)

    End Sub

    ''' <summary>
    ''' TinyInt identity: the database assigns the value, it is read back after insert, and it fits
    ''' a Byte, 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SurvayTypeID", AutoSync:=AutoSync.OnInsert, DbType:="TinyInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property SurvayTypeID() As Byte
        Get
            Return Me._SurvayTypeID
        End Get
        Set(value As Byte)
            If ((Me._SurvayTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._SurvayTypeID = value
                Me.SendPropertyChanged("SurvayTypeID")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(value As String)
            ' String.Equals is ordinal and handles Nothing, so Nothing to "" or "abc" to "ABC"
            ' each count as a change. The 50-character limit is enforced only by the database.
            If (String.Equals(Me._Name, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(50)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            If (String.Equals(Me._Description, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SurvayType_SurvayQuestion", Storage:="_SurvayQuestions", ThisKey:="SurvayTypeID", OtherKey:="SurvayTypeID")> _
    Public Property SurvayQuestions() As EntitySet(Of SurvayQuestion)
        Get
            Return Me._SurvayQuestions
        End Get
        Set(value As EntitySet(Of SurvayQuestion))
            ' Assign keeps this EntitySet instance and swaps its contents, so the callbacks still
            ' fire per question.
            Me._SurvayQuestions.Assign(value)
        End Set

    End Property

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
    ''' Reports a pending change on this type, then assigns the question's SurvayType. That setter
    ''' removes it from any earlier type and copies this SurvayTypeID into its key.
    ''' </summary>
    Private Sub attach_SurvayQuestions(ByVal entity As SurvayQuestion)
        Me.SendPropertyChanging()
        entity.SurvayType = Me
    End Sub

    Private Sub detach_SurvayQuestions(ByVal entity As SurvayQuestion)
        ' Clearing the reference also sets the question's SurvayTypeID to Nothing.
        Me.SendPropertyChanging()
        entity.SurvayType = Nothing
    End Sub

End Class
