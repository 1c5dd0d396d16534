Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


<Table(Name:="dbo.MW_MobileAccess")>  _
Public Class MW_MobileAccess
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Public Sub New()
        MyBase.New
        ' Creating the set here means the getter never returns Nothing, and the setter's Assign
        ' call depends on that.
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Short matches SmallInt, so keys range from -32768 to 32767; assigning the current
            ' value is a no-op.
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
            ' The comparison is case-sensitive, so "Full" and "full" count as different values.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_MobileAccess_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MW_MobileAccess")>  _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            ' The given items are copied into this set, and each added item passes through
            ' attach_MemberCoreInfos.
            Me._MemberCoreInfos.Assign(value)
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
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        ' Setting the child's reference keeps both ends of the link pointing at the same parent.
        entity.MW_MobileAccess1 = Me
    End Sub
    
    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        ' Clearing the reference leaves the child with no MW_MobileAccess parent.
        entity.MW_MobileAccess1 = Nothing
    End Sub
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
    
    ''' <summary>
    ''' Shared across all instances so each change notification avoids a new allocation.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
