' Maps each row of the dbo.AdvancedSearchGroup table to an object that LINQ to SQL can query,
' track and save, and links it to its child AdvancedSearchGroupItem rows. Each column setter
' raises PropertyChanging before and PropertyChanged after storing a new value, and raises neither
' when the value is unchanged. The item collection is an EntitySet whose attach and detach
' callbacks set each item's back-reference. Adding or removing an item here therefore also
' rewrites that item's foreign key.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.AdvancedSearchGroup")>  _
Public Class AdvancedSearchGroup
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared argument object with an empty property name is reused for every PropertyChanging
    ''' event, so listeners learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _MainEntityName As String
    
    Private _AdvancedSearchGroupItems As EntitySet(Of AdvancedSearchGroupItem)
    
    Public Sub New()
        MyBase.New
        ' The two callbacks run when an item enters or leaves this set, which is how the items'
        ' side of the link is kept in step.
        Me._AdvancedSearchGroupItems = New EntitySet(Of AdvancedSearchGroupItem)(AddressOf Me.attach_AdvancedSearchGroupItems, AddressOf Me.detach_AdvancedSearchGroupItems)
    End Sub
    
    ''' <summary>
    ''' The database assigns the identity value, and AutoSync.OnInsert copies it back after an
    ''' insert, so a new object reads 0 until it has been saved.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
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
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so going from Nothing to an
            ' empty string counts as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MainEntityName", DbType:="NVarChar(250)")>  _
    Public Property MainEntityName() As String
        Get
            Return Me._MainEntityName
        End Get
        Set
            If (String.Equals(Me._MainEntityName, value) = false) Then
                Me.SendPropertyChanging
                Me._MainEntityName = value
                Me.SendPropertyChanged("MainEntityName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Items belong to this group when their AdvancedSearchGroup column equals this ID.
    ''' </summary>
    <Association(Name:="AdvancedSearchGroup_AdvancedSearchGroupItem", Storage:="_AdvancedSearchGroupItems", ThisKey:="ID", OtherKey:="AdvancedSearchGroup")>  _
    Public Property AdvancedSearchGroupItems() As EntitySet(Of AdvancedSearchGroupItem)
        Get
            Return Me._AdvancedSearchGroupItems
        End Get
        Set
            ' Assign replaces the contents of the existing set instead of swapping the field, so
            ' the attach and detach callbacks from the constructor stay in force.
            Me._AdvancedSearchGroupItems.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' The item's AdvancedSearchGroup1 setter also copies this group's ID into the item's foreign
    ''' key column.
    ''' </summary>
    Private Sub attach_AdvancedSearchGroupItems(ByVal entity As AdvancedSearchGroupItem)
        Me.SendPropertyChanging
        entity.AdvancedSearchGroup1 = Me
    End Sub
    
    ''' <summary>
    ''' Through the item's setter, clearing the reference also sets the item's foreign key to
    ''' Nothing.
    ''' </summary>
    Private Sub detach_AdvancedSearchGroupItems(ByVal entity As AdvancedSearchGroupItem)
        Me.SendPropertyChanging
        entity.AdvancedSearchGroup1 = Nothing
    End Sub
End Class
