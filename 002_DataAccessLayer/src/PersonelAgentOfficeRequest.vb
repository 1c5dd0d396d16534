' Maps rows of dbo.PersonelAgentOfficeRequest to objects for LINQ to SQL, with one association to
' PersonelAgent through the PersonelAgent key column. It uses the same change-tracking pattern as
' the other entity classes: each setter checks for a real change, then raises PropertyChanging,
' writes and raises PropertyChanged. The PersonelAgent1 setter moves this request between agents'
' PersonelAgentOfficeRequests collections and copies the agent's ID into the key. After that
' association is loaded or assigned, the raw key setter throws.
Imports Persia
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.PersonelAgentOfficeRequest")>
Public Class PersonelAgentOfficeRequest
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared, name-less args object serves every PropertyChanging raise on every instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _NID As String

    Private _District As System.Nullable(Of Short)

    Private _PersonelAgent As System.Nullable(Of Decimal)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String


    Private _PersonelAgent1 As EntityRef(Of PersonelAgent)

    ''' <summary>
    ''' Leaves the agent association with no loaded or assigned value, so PersonelAgent can still be
    ''' set directly on a new object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._PersonelAgent1 = New EntityRef(Of PersonelAgent)
    End Sub

    ''' <summary>
    ''' The database generates this identity: inserts omit it, and AutoSync.OnInsert writes the new
    ''' value back after the insert.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NID is a plain NVarChar(50) text column; values longer than 50 characters are not checked
    ''' here and depend on the database.
    ''' </summary>
    <Column(Storage:="_NID", DbType:="NVarChar(50)")>
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set(value As String)
            If (String.Equals(Me._NID, value) = False) Then
                Me.SendPropertyChanging()
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property

    <Column(Storage:="_District", DbType:="SmallInt")>
    Public Property District() As System.Nullable(Of Short)
        Get
            Return Me._District
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._District.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._District = value
                Me.SendPropertyChanged("District")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raw key for the PersonelAgent1 association.
    ''' </summary>
    <Column(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")>
    Public Property PersonelAgent() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelAgent
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._PersonelAgent.Equals(value) = False) Then
                ' Once PersonelAgent1 has been loaded or assigned, changing the key directly would
                ' contradict the stored agent, so it throws; set PersonelAgent1 instead.
                If Me._PersonelAgent1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._PersonelAgent = value
                Me.SendPropertyChanged("PersonelAgent")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) pads shorter values with spaces, so a value read back can differ from what was
    ''' written.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links this row's PersonelAgent column to the agent's ID.
    ''' </summary>
    <Association(Name:="PersonelAgent_PersonelAgentOfficeRequest", Storage:="_PersonelAgent1", ThisKey:="PersonelAgent", OtherKey:="ID", IsForeignKey:=True)>
    Public Property PersonelAgent1() As PersonelAgent
        Get
            Return Me._PersonelAgent1.Entity
        End Get
        Set(value As PersonelAgent)
            Dim previousValue As PersonelAgent = Me._PersonelAgent1.Entity
            ' The OrElse branch lets the first assignment run even for an equal value, such as
            ' Nothing on a new request, which marks the reference assigned and locks the raw key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._PersonelAgent1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old agent's collection is updated, so
                    ' any callback into this setter sees no change and stops.
                    Me._PersonelAgent1.Entity = Nothing
                    previousValue.PersonelAgentOfficeRequests.Remove(Me)
                End If
                Me._PersonelAgent1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PersonelAgentOfficeRequests.Add(Me)
                    ' Writes the field directly because the PersonelAgent setter would now throw;
                    ' an agent with ID 42 sets _PersonelAgent to 42, and Nothing clears it to
                    ' NULL.
                    Me._PersonelAgent = value.ID
                Else
                    Me._PersonelAgent = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("PersonelAgent1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Runs before each field write so a tracking DataContext can keep the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
            = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds fresh args carrying the changed property's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
            = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    ''' <summary>
    ''' No Column attribute, so LINQ to SQL does not load or save this field; it stays Nothing
    ''' unless other code sets it.
    ''' </summary>
    Public Extra_BaseFormTemplateGroup As String

End Class
