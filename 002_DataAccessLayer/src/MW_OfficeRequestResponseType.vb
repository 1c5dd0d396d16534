Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


<Table(Name:="dbo.MW_OfficeRequestResponseType")>  _
Public Class MW_OfficeRequestResponseType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._OfficeRequests = New EntitySet(Of OfficeRequest)(AddressOf Me.attach_OfficeRequests, AddressOf Me.detach_OfficeRequests)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' The comparison skips both events when the new key equals the stored one, so repeated
            ' assignments cause no extra change notifications.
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
            ' Because the comparison is ordinal, "Approved" replacing "approved" counts as a
            ' change, while Nothing replacing Nothing does not.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_OfficeRequestResponseType_OfficeRequest", Storage:="_OfficeRequests", ThisKey:="ID", OtherKey:="MW_OfficeRequestResponseType")>  _
    Public Property OfficeRequests() As EntitySet(Of OfficeRequest)
        Get
            Return Me._OfficeRequests
        End Get
        Set
            ' The existing set instance is kept and its items are replaced, so the callbacks still
            ' apply to every new item.
            Me._OfficeRequests.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' The empty name in the shared args gives listeners no hint of which property is
            ' changing.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_OfficeRequests(ByVal entity As OfficeRequest)
        Me.SendPropertyChanging
        ' This is the step that links the request back to this response type when it joins the
        ' set.
        entity.MW_OfficeRequestResponseType1 = Me
    End Sub
    
    Private Sub detach_OfficeRequests(ByVal entity As OfficeRequest)
        Me.SendPropertyChanging
        ' A request removed from the set is left with no response type.
        entity.MW_OfficeRequestResponseType1 = Nothing
    End Sub
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _OfficeRequests As EntitySet(Of OfficeRequest)
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
