' Maps rows of the Education.SurvayQuestion table for LINQ to SQL, with a link to one SurvayType
' and a set of SurvayAnswer rows. Each column setter first checks that the value really changed.
' It then raises PropertyChanging before writing the field and PropertyChanged after it, so
' listeners can take the old state first. The SurvayType setter and the EntitySet callbacks keep
' both ends of each link and the SurvayTypeID key in step. Each side is updated before the other
' is touched, which stops the calls between them from recursing.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.SurvayQuestion")> _
Public Class SurvayQuestion
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    ''' <summary>
    ''' One shared argument with an empty property name serves every PropertyChanging call, so no
    ''' object is created per change. Listeners are therefore not told which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)

    Private _SurvayQuestionID As Short

    Private _SurvayTypeID As Global.System.Nullable(Of Byte)

    Private _Name As String

    Private _SurvayAnswers As EntitySet(Of SurvayAnswer)

    Private _SurvayType As EntityRef(Of SurvayType)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        ' Wires the answer set to callbacks that run on each add and remove. The SurvayType
        ' reference starts empty, so HasLoadedOrAssignedValue is False until it is loaded or set.
        Me._SurvayAnswers = New EntitySet(Of SurvayAnswer)(AddressOf Me.attach_SurvayAnswers, AddressOf Me.detach_SurvayAnswers)
        Me._SurvayType = Nothing

    End Sub

    ''' <summary>
    ''' The database identity column fills in this key, and it is copied back after insert. SmallInt
    ''' keeps it within -32768 to 32767.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SurvayQuestionID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property SurvayQuestionID() As Short
        Get
            Return Me._SurvayQuestionID
        End Get
        Set(value As Short)
            If ((Me._SurvayQuestionID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._SurvayQuestionID = value
                Me.SendPropertyChanged("SurvayQuestionID")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SurvayTypeID", DbType:="TinyInt")> _
    Public Property SurvayTypeID() As Global.System.Nullable(Of Byte)
        Get
            Return Me._SurvayTypeID
        End Get
        Set(value As Global.System.Nullable(Of Byte))
            ' Under Nullable equality, two Nothing values are equal but Nothing and 0 are not.
            ' Once the SurvayType reference has been loaded or assigned, a direct write here
            ' throws, so key and reference cannot disagree.
            If (Me._SurvayTypeID.Equals(value) = False) Then
                If Me._SurvayType.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging()
                Me._SurvayTypeID = value
                Me.SendPropertyChanged("SurvayTypeID")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(250)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(value As String)
            If (String.Equals(Me._Name, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SurvayQuestion_SurvayAnswer", Storage:="_SurvayAnswers", ThisKey:="SurvayQuestionID", OtherKey:="SurvayQuestionID")> _
    Public Property SurvayAnswers() As EntitySet(Of SurvayAnswer)
        Get
            Return Me._SurvayAnswers
        End Get
        Set(value As EntitySet(Of SurvayAnswer))
            ' Assign replaces the contents while keeping this same EntitySet, so the callbacks
            ' wired in the constructor still fire for each answer.
            Me._SurvayAnswers.Assign(value)
        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SurvayType_SurvayQuestion", Storage:="_SurvayType", ThisKey:="SurvayTypeID", OtherKey:="SurvayTypeID", IsForeignKey:=True)> _
    Public Property SurvayType() As SurvayType
        Get
            Return Me._SurvayType.Entity
        End Get
        Set(value As SurvayType)
            Dim previousValue As SurvayType = Me._SurvayType.Entity
            ' Also runs when the reference was never loaded or assigned, so a first assignment of
            ' Nothing still marks it as assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._SurvayType.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' Clearing the entity before Remove means the old type's detach callback,
                    ' which sets SurvayType to Nothing, finds old and new values both Nothing and
                    ' does nothing.
                    Me._SurvayType.Entity = Nothing
                    previousValue.SurvayQuestions.Remove(Me)
                End If

                ' The entity is set before Add, so the attach callback's SurvayType = Me equals
                ' the stored entity and returns at once. Example: moving from type A to type B
                ' leaves A's set, joins B's set, and copies B's SurvayTypeID into the key.
                Me._SurvayType.Entity = value
                If ((value Is Nothing) = False) Then
                    value.SurvayQuestions.Add(Me)
                    ' The key field is written directly, which skips the foreign-key guard and
                    ' raises no SurvayTypeID notification.
                    Me._SurvayTypeID = value.SurvayTypeID
                Else
                    Me._SurvayTypeID = Nothing
                End If

                Me.SendPropertyChanged("SurvayType")
            End If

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
    ''' Runs when an answer joins SurvayAnswers: reports a pending change here and points the answer
    ''' back at this question. The detach callback below does the same with Nothing.
    ''' </summary>
    Private Sub attach_SurvayAnswers(ByVal entity As SurvayAnswer)
        Me.SendPropertyChanging()
        entity.SurvayQuestion = Me
    End Sub

    Private Sub detach_SurvayAnswers(ByVal entity As SurvayAnswer)
        Me.SendPropertyChanging()
        entity.SurvayQuestion = Nothing
    End Sub

End Class
