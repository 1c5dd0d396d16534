Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


<Table(Name:="dbo.MW_OfficeRequestType")>  _
Public Class MW_OfficeRequestType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Public Sub New()
        MyBase.New
        ' The callbacks passed here keep the request side of the link in step with this set.
        Me._OfficeRequests = New EntitySet(Of OfficeRequest)(AddressOf Me.attach_OfficeRequests, AddressOf Me.detach_OfficeRequests)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Notifications go out only when the key actually changes; a value outside -32768 to
            ' 32767 cannot be stored in a Short.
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
            ' A case-only difference such as "Leave" versus "leave" counts as a change and raises
            ' both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_OfficeRequestType_OfficeRequest", Storage:="_OfficeRequests", ThisKey:="ID", OtherKey:="MW_OfficeRequestType")>  _
    Public Property OfficeRequests() As EntitySet(Of OfficeRequest)
        Get
            Return Me._OfficeRequests
        End Get
        Set
            ' Assign puts the given requests into the existing set, and each one runs through
            ' attach_OfficeRequests.
            Me._OfficeRequests.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' A new args object carries the property name, so listeners can tell which property
            ' changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_OfficeRequests(ByVal entity As OfficeRequest)
        Me.SendPropertyChanging
        ' The parent raises PropertyChanging before the request's reference is set to this object.
        entity.MW_OfficeRequestType1 = Me
    End Sub
    
    Private Sub detach_OfficeRequests(ByVal entity As OfficeRequest)
        Me.SendPropertyChanging
        entity.MW_OfficeRequestType1 = Nothing
    End Sub
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _OfficeRequests As EntitySet(Of OfficeRequest)
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
