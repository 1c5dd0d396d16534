''' <summary>
''' Maps each row of dbo.MW_MemberFreez to an object with a SmallInt primary key, a description of
''' up to 250 characters, and the MemberCore rows whose MW_MemberFreez column matches that key. ID
''' and Description setters notify listeners only when the value actually differs, raising changing
''' before the store and changed after it. The MemberCores set is built in the constructor with
''' callbacks that keep each member's back-reference to this row in step with membership in the set.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberFreez")>  _
Public Class MW_MemberFreez
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCores As System.Data.Linq.EntitySet(Of MemberCore)
    
    Public Sub New()
        MyBase.New
        Me._MemberCores = New System.Data.Linq.EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
    End Sub
    
    ''' <summary>
    ''' The key is a SmallInt, so IDs range from -32768 to 32767.
    ''' </summary>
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
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
            
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey and OtherKey pair this ID with the MW_MemberFreez column on MemberCore, so each
    ''' member refers to at most one row here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberFreez_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_MemberFreez")>  _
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
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
    
    Private Sub attach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_MemberFreez1 = Me
    End Sub
    
    Private Sub detach_MemberCores(ByVal entity As MemberCore)
        ' Clearing the back-reference after raising changing keeps the member and this set
        ' consistent when the member is taken out.
        Me.SendPropertyChanging
        entity.MW_MemberFreez1 = Nothing
    End Sub
    
End Class
