''' <summary>
''' Maps each row of dbo.MW_MemberInRequest to an object with a SmallInt primary key, a description
''' of up to 250 characters, and the MemberCore rows whose MW_MemberInRequest column holds this ID.
''' Setters raise PropertyChanging, store the value, then raise PropertyChanged with the property
''' name, and do nothing when the new value equals the old. The constructor wires the child set to
''' attach and detach callbacks, so adding or removing a member also updates that member's
''' back-reference.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberInRequest")>  _
Public Class MW_MemberInRequest
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCores As System.Data.Linq.EntitySet(Of MemberCore)
    
    Public Sub New()
        MyBase.New
        ' Without these callbacks, members added to the set would not point back at this row.
        Me._MemberCores = New System.Data.Linq.EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' A Nothing description compared with Nothing counts as unchanged, but Nothing against
            ' an empty string counts as a change and raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberInRequest_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_MemberInRequest")>  _
    Public Property MemberCores() As System.Data.Linq.EntitySet(Of MemberCore)
        Get
            Return Me._MemberCores
        End Get
        Set
            Me._MemberCores.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    ''' <summary>
    ''' A new PropertyChangedEventArgs is built for each call, since each one carries the name of
    ''' the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
    
    Private Sub attach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        ' This row's changing event is raised first, then the member's back-reference is pointed
        ' at this row.
        entity.MW_MemberInRequest1 = Me
    End Sub
    
    Private Sub detach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_MemberInRequest1 = Nothing
    End Sub
    
End Class
