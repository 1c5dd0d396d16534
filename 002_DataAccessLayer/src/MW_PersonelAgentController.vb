' Maps the dbo.MW_PersonelAgentController table as a LINQ to SQL entity with a SmallInt key, a
' description and a one-to-many set of PersonelAgent rows. Each scalar setter does nothing when
' the value is unchanged. Otherwise it raises PropertyChanging, writes the field, then raises
' PropertyChanged, which is how a DataContext's change tracking notices edits. Adding agents to
' the set or removing them runs the attach or detach callback, which points the agent's
' back-reference at this object or clears it.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_PersonelAgentController")>
Partial Public Class MW_PersonelAgentController
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so no allocation happens per change; listeners learn only that this object is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short
    Private _Description As String
    Private _PersonelAgents As EntitySet(Of PersonelAgent)

    Public Sub New()
        MyBase.New()
        ' Wiring the callbacks here means every Add or Remove on the set also updates the other
        ' side of the relation.
        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)
    End Sub

    ''' <summary>
    ''' The key is not database-generated, so the caller must assign a distinct Short value (-32768
    ''' to 32767) before insert.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(value As Short)
            ' Skipping equal values keeps a redundant assignment from raising events or being
            ' tracked as a change.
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
        Set(value As String)
            ' Shared String.Equals accepts Nothing on either side: Nothing to Nothing counts as no
            ' change, but Nothing to an empty string does.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="MW_PersonelAgentController_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="MW_PersonelAgentController")>
    Public Property PersonelAgents() As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set(value As EntitySet(Of PersonelAgent))
            ' Assign replaces the contents of the existing set rather than the set object, so the
            ' callbacks wired in the constructor stay in force.
            Me._PersonelAgents.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging()
        entity.MW_PersonelAgentController1 = Me
    End Sub

    Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging()
        entity.MW_PersonelAgentController1 = Nothing
    End Sub

End Class
