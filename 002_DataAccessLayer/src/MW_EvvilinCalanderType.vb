' Maps rows of dbo.MW_EvvilinCalanderType to LINQ to SQL objects, each with a small-integer key, a
' description and the set of SelnoFenCalanderEvent rows whose MW_EvvilinCalanderType column holds
' this ID. Each scalar setter raises PropertyChanging before it stores a new value and
' PropertyChanged after it, so a change tracker can keep the old state first. When an event is
' added to the set or removed from it, the attach or detach callback notifies this object and then
' sets or clears the event's back-reference.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


<Table(Name:="dbo.MW_EvvilinCalanderType")>  _
Public Class MW_EvvilinCalanderType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Public Sub New()
        MyBase.New
        ' The callbacks keep each SelnoFenCalanderEvent's back-reference in step with its
        ' membership of this set.
        Me._SelnoFenCalanderEvents = New EntitySet(Of SelnoFenCalanderEvent)(AddressOf Me.attach_SelnoFenCalanderEvents, AddressOf Me.detach_SelnoFenCalanderEvents)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Events fire only on a real change, so setting ID to 5 when it is already 5 raises
            ' nothing.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals compares ordinally and treats two Nothing values as equal, so
            ' "Holiday" to "holiday" raises both events and Nothing to Nothing raises none; the
            ' 250-character column limit is not checked here.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_EvvilinCalanderType_SelnoFenCalanderEvent", Storage:="_SelnoFenCalanderEvents", ThisKey:="ID", OtherKey:="MW_EvvilinCalanderType")>  _
    Public Property SelnoFenCalanderEvents() As EntitySet(Of SelnoFenCalanderEvent)
        Get
            Return Me._SelnoFenCalanderEvents
        End Get
        Set
            ' Assign replaces the contents of the existing set rather than the instance, so the
            ' callbacks wired in the constructor still run for each item.
            Me._SelnoFenCalanderEvents.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' One shared args object with an empty property name serves every instance and
            ' property, so listeners learn only that this object is about to change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_SelnoFenCalanderEvents(ByVal entity As SelnoFenCalanderEvent)
        ' Notifying this side first marks the parent as changing before the child's reference is
        ' rewritten.
        Me.SendPropertyChanging
        entity.MW_EvvilinCalanderType1 = Me
    End Sub
    
    Private Sub detach_SelnoFenCalanderEvents(ByVal entity As SelnoFenCalanderEvent)
        Me.SendPropertyChanging
        entity.MW_EvvilinCalanderType1 = Nothing
    End Sub
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _SelnoFenCalanderEvents As EntitySet(Of SelnoFenCalanderEvent)
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
