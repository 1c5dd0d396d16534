' Maps rows of the dbo.MW_PhoneAccess table to LINQ to SQL objects, each with a small-integer key,
' a description and the MemberCoreInfo rows that refer to it. Setters raise PropertyChanging and
' PropertyChanged around each real change and stay silent when the value is unchanged. The
' constructor attaches callbacks to the MemberCoreInfos set, so adding or removing an item sets or
' clears that item's back-reference to this instance.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.MW_PhoneAccess")>  _
Public Class MW_PhoneAccess
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared across all changes, because PropertyChanging here carries no property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
    
    Public Sub New()
        MyBase.New
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' With _ID at 7, setting 7 raises nothing. Setting 8 raises PropertyChanging, stores
            ' 8, then raises PropertyChanged with "ID".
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
            ' Two Nothing values count as equal, so no event fires.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Child rows match where their MW_PhoneAccess column equals this ID.
    ''' </summary>
    <Association(Name:="MW_PhoneAccess_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MW_PhoneAccess")>  _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            ' Assign fills the set created in the constructor, keeping its callbacks attached.
            Me._MemberCoreInfos.Assign(value)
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
    
    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        ' The parent announces the change before the child is linked back to it.
        Me.SendPropertyChanging
        entity.MW_PhoneAccess1 = Me
    End Sub
    
    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        ' The link is cleared when a child leaves the set.
        entity.MW_PhoneAccess1 = Nothing
    End Sub
End Class
