' Maps each row of dbo.AdvancedSearchGroupItem, holding its parent group both as the raw nullable
' key AdvancedSearchGroup and as the AdvancedSearchGroup1 object reference. Setting the reference
' keeps three things in step: the key, the old parent's item collection and the new parent's item
' collection. Once the reference has been loaded or assigned, writing the raw key throws, so the
' key and the object cannot disagree. Every setter follows the same pattern: check for a change,
' raise PropertyChanging, store the value, then raise PropertyChanged.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.AdvancedSearchGroupItem")>  _
Public Class AdvancedSearchGroupItem
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    ''' <summary>
    ''' Nothing here means the item has no parent group.
    ''' </summary>
    Private _AdvancedSearchGroup As System.Nullable(Of Integer)
    
    Private _Description As String
    
    Private _JoinFieldNameToMain As String
    
    ''' <summary>
    ''' Holds the parent object. It counts as loaded once the parent has been fetched or assigned.
    ''' </summary>
    Private _AdvancedSearchGroup1 As EntityRef(Of AdvancedSearchGroup)
    
    Public Sub New()
        MyBase.New
        Me._AdvancedSearchGroup1 = New EntityRef(Of AdvancedSearchGroup)
    End Sub
    
    ''' <summary>
    ''' The database generates this identity value and it is copied back on insert.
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
    
    <Column(Storage:="_AdvancedSearchGroup", DbType:="Int")>  _
    Public Property AdvancedSearchGroup() As System.Nullable(Of Integer)
        Get
            Return Me._AdvancedSearchGroup
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing,
            ' or 5 over 5, does nothing.
            If (Me._AdvancedSearchGroup.Equals(value) = false) Then
                ' After the parent object is in play, the key may change only through
                ' AdvancedSearchGroup1.
                If Me._AdvancedSearchGroup1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._AdvancedSearchGroup = value
                Me.SendPropertyChanged("AdvancedSearchGroup")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
    
    <Column(Storage:="_JoinFieldNameToMain", DbType:="NVarChar(250)")>  _
    Public Property JoinFieldNameToMain() As String
        Get
            Return Me._JoinFieldNameToMain
        End Get
        Set
            If (String.Equals(Me._JoinFieldNameToMain, value) = false) Then
                Me.SendPropertyChanging
                Me._JoinFieldNameToMain = value
                Me.SendPropertyChanged("JoinFieldNameToMain")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' IsForeignKey marks this side as the one holding the key column.
    ''' </summary>
    <Association(Name:="AdvancedSearchGroup_AdvancedSearchGroupItem", Storage:="_AdvancedSearchGroup1", ThisKey:="AdvancedSearchGroup", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property AdvancedSearchGroup1() As AdvancedSearchGroup
        Get
            Return Me._AdvancedSearchGroup1.Entity
        End Get
        Set
            Dim previousValue As AdvancedSearchGroup = Me._AdvancedSearchGroup1.Entity
            ' The setter also runs when the reference has never been loaded or assigned, so
            ' assigning Nothing to a fresh item still marks the reference as assigned.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._AdvancedSearchGroup1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove. When Remove runs
                    ' detach_AdvancedSearchGroupItems, that callback sets this property to
                    ' Nothing; it then finds the reference already Nothing and loaded, so the
                    ' guard above skips it instead of repeating the work.
                    Me._AdvancedSearchGroup1.Entity = Nothing
                    previousValue.AdvancedSearchGroupItems.Remove(Me)
                End If
                ' The reference is set before Add for the same reason: the attach callback assigns
                ' the same group again and the guard sees no change.
                Me._AdvancedSearchGroup1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.AdvancedSearchGroupItems.Add(Me)
                    ' The key is copied from the parent's ID as it is now. For example, a parent
                    ' with ID 7 leaves the key at 7, and an unsaved parent gives 0.
                    Me._AdvancedSearchGroup = value.ID
                Else
                    ' Removing the parent also clears the foreign key column.
                    Me._AdvancedSearchGroup = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("AdvancedSearchGroup1")
            End If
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
End Class
