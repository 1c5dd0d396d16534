' Maps rows of the dbo.MW_PersonelAgentRole table to LINQ to SQL objects, each with a
' small-integer key, a short description and the PersonelAgent rows that refer to it. Setters
' notify listeners before and after a value actually changes. The constructor gives the
' PersonelAgents set attach and detach callbacks, which set or clear each agent's back-reference
' to this role as the set gains or loses members.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.MW_PersonelAgentRole")>  _
Public Class MW_PersonelAgentRole
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every PropertyChanging event, since no property name is passed.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _PersonelAgents As EntitySet(Of PersonelAgent)
    
    Public Sub New()
        MyBase.New
        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values skip both events. For example, with _ID at 2, setting 2 is silent,
            ' while setting 4 notifies, stores 4 and reports "ID".
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(50)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Nothing over Nothing compares equal and raises no events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Agents are matched where their MW_PersonelAgentRole column equals this ID.
    ''' </summary>
    <Association(Name:="MW_PersonelAgentRole_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="MW_PersonelAgentRole")>  _
    Public Property PersonelAgents() As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set
            ' Assign fills the existing set, so the callbacks attached in the constructor remain
            ' in effect.
            Me._PersonelAgents.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
    
    Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
        ' The change is announced on the role before the agent is pointed back at it.
        Me.SendPropertyChanging
        entity.MW_PersonelAgentRole1 = Me
    End Sub
    
    Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        ' The agent's back-reference is cleared once it leaves this role's set.
        entity.MW_PersonelAgentRole1 = Nothing
    End Sub
End Class
