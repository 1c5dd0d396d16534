' Maps one row of dbo.BI_MemberScoreSanadType for LINQ to SQL: an identity key, a description, a
' score, creator and modifier columns, a collection of MemberCoreScoreSanad children and a
' reference to one MW_MemberScore row. Each column setter compares the new value, raises
' PropertyChanging, stores the field and raises PropertyChanged with the property name. The
' nullable key MW_MemberScore and the object reference MW_MemberScore1 are two views of one link.
' Only the object setter updates both, and after the reference is loaded or assigned the key
' setter throws.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_MemberScoreSanadType")>
Public Class BI_MemberScoreSanadType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' The one shared, nameless argument object tells listeners that something on the row is about
    ''' to change without naming the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs =
        New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Description As String

    Private _MW_MemberScore As System.Nullable(Of Short)

    Private _Score As System.Nullable(Of Short)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _MemberCoreScoreSanads As EntitySet(Of MemberCoreScoreSanad)

    Private _MW_MemberScore1 As EntityRef(Of MW_MemberScore)

    Public Sub New()
        MyBase.New()
        ' Adding a MemberCoreScoreSanad to this set runs the attach callback and removing one runs
        ' the detach callback, so each child's BI_MemberScoreSanadType1 tracks membership.
        Me._MemberCoreScoreSanads =
            New EntitySet(Of MemberCoreScoreSanad)(AddressOf Me.attach_MemberCoreScoreSanads,
                                                   AddressOf Me.detach_MemberCoreScoreSanads)
        ' The reference starts empty and not yet loaded, which leaves the key setter free until
        ' the reference is read or assigned.
        Me._MW_MemberScore1 = New EntityRef(Of MW_MemberScore)()
    End Sub

    ''' <summary>
    ''' The identity value is produced by the database; AutoSync.OnInsert writes it back into _ID
    ''' through Storage after an insert, bypassing the setter.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True,
            IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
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

    <Column(Storage:="_MW_MemberScore", DbType:="SmallInt")>
    Public Property MW_MemberScore() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberScore
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberScore.Equals(value) = False) Then
                ' A loaded or assigned MW_MemberScore1 makes this setter throw
                ' ForeignKeyReferenceAlreadyHasValueException, so the key cannot silently drift
                ' from the referenced object.
                If ((Me._MW_MemberScore1.HasLoadedOrAssignedValue = False) = False) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberScore = value
                Me.SendPropertyChanged("MW_MemberScore")
            End If
        End Set
    End Property

    <Column(Storage:="_Score", DbType:="SmallInt")>
    Public Property Score() As System.Nullable(Of Short)
        Get
            Return Me._Score
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable Equals counts two empty values as equal, so setting Nothing over Nothing
            ' raises no events.
            If (Me._Score.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Score = value
                Me.SendPropertyChanged("Score")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is a fixed-length column, so a shorter string is stored padded with spaces to 10
    ''' characters and comes back padded when the row is read.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Creator and Modifier are plain nullable integers here, with no association to another
    ''' entity.
    ''' </summary>
    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CreatedDate is text in the same 10-character fixed form as ModifiedDate, so it is compared
    ''' as a string, not as a date.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Children are matched when their BI_MemberScoreSanadType column equals this row's ID.
    ''' </summary>
    <Association(Name:="BI_MemberScoreSanadType_MemberCoreScoreSanad", Storage:="_MemberCoreScoreSanads",
                 ThisKey:="ID", OtherKey:="BI_MemberScoreSanadType")>
    Public Property MemberCoreScoreSanads() As EntitySet(Of MemberCoreScoreSanad)
        Get
            Return Me._MemberCoreScoreSanads
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreScoreSanad))
            Me._MemberCoreScoreSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberScore_BI_MemberScoreSanadType", Storage:="_MW_MemberScore1",
                 ThisKey:="MW_MemberScore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberScore1() As MW_MemberScore
        Get
            Return Me._MW_MemberScore1.Entity
        End Get
        Set(ByVal value As MW_MemberScore)
            Dim previousValue As MW_MemberScore = Me._MW_MemberScore1.Entity
            ' Passes on a real change, and on the first assignment even when both old and new are
            ' Nothing, because that assignment is what marks the reference as assigned.
            If (((previousValue Is value) = False) OrElse (Me._MW_MemberScore1.HasLoadedOrAssignedValue = False)) _
                Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is emptied before this row leaves the old score's collection,
                    ' so a call back into this setter with Nothing during Remove finds nothing
                    ' left to change.
                    Me._MW_MemberScore1.Entity = Nothing
                    previousValue.BI_MemberScoreSanadTypes.Remove(Me)
                End If
                Me._MW_MemberScore1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.BI_MemberScoreSanadTypes.Add(Me)
                    ' The key is copied from the new object: assigning an MW_MemberScore whose ID
                    ' is 5 stores 5, while assigning Nothing clears the key; the field is written
                    ' directly, so only the MW_MemberScore1 events fire.
                    Me._MW_MemberScore = value.ID
                Else
                    Me._MW_MemberScore = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberScore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' With no handler attached the backing field PropertyChangingEvent is Nothing and the
        ' raise is skipped.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
        ' The parent raises PropertyChanging before the child's reference moves to it, so
        ' listeners on this row hear of the change to its collection.
        Me.SendPropertyChanging()
        entity.BI_MemberScoreSanadType1 = Me
    End Sub

    Private Sub detach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
        ' On removal the child's reference is cleared, so it stops pointing at this row once it
        ' has left the set.
        Me.SendPropertyChanging()
        entity.BI_MemberScoreSanadType1 = Nothing
    End Sub

End Class
