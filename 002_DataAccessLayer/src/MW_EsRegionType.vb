' A LINQ to SQL entity class mapped to dbo.MW_EsRegionType, a lookup table with a Short key and a
' description. Its BI_EsRegions collection holds the regions whose MW_EsRegionType column matches
' ID. The collection's attach/detach callbacks assign or clear each region's MW_EsRegionType1
' reference, and that setter updates the region's raw key and this collection.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_EsRegionType")>  _
Public Class MW_EsRegionType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' No IsDbGenerated flag is set on this key, so the caller must set ID before an insert.
    ''' </summary>
    Private _ID As Short
    
    Private _Description As String
    
    Private _BI_EsRegions As EntitySet(Of BI_EsRegion)
    
    Public Sub New()
        MyBase.New
        ' Wiring the callbacks here is what keeps regions added to or removed from BI_EsRegions
        ' pointing at this type.
        Me._BI_EsRegions = New EntitySet(Of BI_EsRegion)(AddressOf Me.attach_BI_EsRegions, AddressOf Me.detach_BI_EsRegions)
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
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_EsRegionType_BI_EsRegion", Storage:="_BI_EsRegions", ThisKey:="ID", OtherKey:="MW_EsRegionType")>  _
    Public Property BI_EsRegions() As EntitySet(Of BI_EsRegion)
        Get
            Return Me._BI_EsRegions
        End Get
        Set
            ' Assign replaces the contents of the existing EntitySet, so the callback-wired
            ' instance stays in place.
            Me._BI_EsRegions.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Setting the region's MW_EsRegionType1 to Me makes that setter copy this ID into the region's
    ''' raw key.
    ''' </summary>
    Private Sub attach_BI_EsRegions(ByVal entity As BI_EsRegion)
        Me.SendPropertyChanging
        entity.MW_EsRegionType1 = Me
    End Sub
    
    ''' <summary>
    ''' Clearing the reference makes the region's setter set its MW_EsRegionType key to Nothing.
    ''' </summary>
    Private Sub detach_BI_EsRegions(ByVal entity As BI_EsRegion)
        Me.SendPropertyChanging
        entity.MW_EsRegionType1 = Nothing
    End Sub
    
End Class
