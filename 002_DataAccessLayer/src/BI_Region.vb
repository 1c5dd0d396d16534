' Maps each row of the dbo.BI_Region table to an object that LINQ to SQL can load, track and save.
' Besides its scalar columns, it holds two child collections, ProjectNIDHistory and ProjectNID
' rows whose BI_Region column equals this ID, and one parent BI_City. A setter that sees a real
' change raises PropertyChanging before writing and PropertyChanged after, so a DataContext can
' record the original values. The BI_City1 setter keeps the raw key, the parent reference and the
' parent's BI_Regions in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports Persia

''' <summary>
''' The Storage names in the column attributes below point LINQ to SQL at the private fields, so
''' rows read from the database fill the fields directly without running the setters or raising
''' events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_Region")> _
Public Class BI_Region
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty name serves every changing notice, so nothing is allocated
    ''' per change, but listeners cannot tell which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    ''' <summary>
    ''' Raw foreign key value; _BI_City1 below holds the matching BI_City object, and the two must
    ''' agree when changes are saved.
    ''' </summary>
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)
    
    Private _ProjectNIDs As EntitySet(Of ProjectNID)
    
    ''' <summary>
    ''' Starts empty; HasLoadedOrAssignedValue stays False until the parent is loaded or assigned,
    ''' which decides whether the BI_City key may still be set directly.
    ''' </summary>
    Private _BI_City1 As EntityRef(Of BI_City)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        ' Passing attach and detach callbacks makes every Add or Remove on these sets also set or
        ' clear the child's BI_Region1 reference.
        Me._ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf Me.attach_ProjectNIDHistories, AddressOf Me.detach_ProjectNIDHistories)
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
        Me._BI_City1 = New EntityRef(Of BI_City)
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated leaves the value out of inserts, and AutoSync.OnInsert reads the identity back
    ''' into _ID after an insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the current value does nothing, so no events fire and the entity is not
            ' marked as changed.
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
            ' Nothing equals Nothing, but Nothing and an empty string differ, so replacing one
            ' with the other counts as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number, so going from Nothing to 5 is a change.
            If (Me._BI_City.Equals(value) = false) Then
                ' Once a BI_City object is loaded or assigned, the key can change only through
                ' BI_City1, so this throws before any event fires rather than let key and object
                ' disagree.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Region_ProjectNIDHistory", Storage:="_ProjectNIDHistories", ThisKey:="ID", OtherKey:="BI_Region")>  _
    Public Property ProjectNIDHistories() As EntitySet(Of ProjectNIDHistory)
        Get
            Return Me._ProjectNIDHistories
        End Get
        Set
            ' Assign replaces the contents of the existing set instead of swapping in the given
            ' instance, so the attach and detach callbacks wired in the constructor keep running
            ' for each item.
            Me._ProjectNIDHistories.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Region_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="BI_Region")>  _
    Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_BI_Region", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The second test lets an assignment equal to the current value still run on a
            ' reference never loaded or assigned, for example Nothing, so the key gets written.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before this region is removed from the old parent's
                ' BI_Regions, so anything reading BI_City1 during that removal already sees no
                ' parent.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.BI_Regions.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_Regions.Add(Me)
                    ' Written to the field, not through the BI_City setter, which would now throw;
                    ' a city with ID 7 gives a key of 7, Nothing gives an empty key.
                    Me._BI_City = value.ID
                Else
                    Me._BI_City = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when an item is added to ProjectNIDHistories: the collection change is announced for
    ''' this object, then the child's back-reference is pointed here.
    ''' </summary>
    Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        entity.BI_Region1 = Me
    End Sub
    
    Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        entity.BI_Region1 = Nothing
    End Sub
    
    Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        entity.BI_Region1 = Me
    End Sub
    
    Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        entity.BI_Region1 = Nothing
    End Sub
End Class
