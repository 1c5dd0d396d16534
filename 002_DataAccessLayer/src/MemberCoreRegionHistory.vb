' MemberCoreRegionHistory maps rows of dbo.MemberCoreRegionHistory and repeats the column layout
' of MemberCoreRegion. Its key-like columns are plain values here with no association guards. It
' is the parent side of the MemberCoreRegionHistory_MemberCoreRegion link: an EntitySet holds the
' MemberCoreRegion rows whose MemberCoreRegionHistory column equals this ID. The set's attach and
' detach callbacks set each child's MemberCoreRegionHistory1. Because of this, adding or removing
' a child through the collection also updates the child's link and key column, and the child's
' setter in turn keeps this collection current.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreRegionHistory")> _
Public Class MemberCoreRegionHistory
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared arguments object with an empty property name, reused for every PropertyChanging
    ''' raise.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _MemberCore As Decimal
    
    Private _MemberCoreLicense As System.Nullable(Of Decimal)
    
    Private _BI_EsRegion As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _RegionFromDate As String
    
    Private _RegionEndDate As String
    
    Private _MemberCoreRegions As EntitySet(Of MemberCoreRegion)
    
    Public Sub New()
        MyBase.New
        ' The EntitySet calls attach_MemberCoreRegions when an entity is added and
        ' detach_MemberCoreRegions when one is removed; these callbacks are what keep the child
        ' side consistent.
        Me._MemberCoreRegions = New EntitySet(Of MemberCoreRegion)(AddressOf Me.attach_MemberCoreRegions, AddressOf Me.detach_MemberCoreRegions)
    End Sub
    
    ''' <summary>
    ''' The database generates the value; AutoSync.OnInsert refreshes it after insert, so children
    ''' linked before then copy 0 as their key.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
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
    
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set
            ' No association reads MemberCore in this class, so any value is accepted without a
            ' link check.
            If ((Me._MemberCore = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MemberCoreLicense", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreLicense() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreLicense
        End Get
        Set
            If (Me._MemberCoreLicense.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreLicense = value
                Me.SendPropertyChanged("MemberCoreLicense")
            End If
        End Set
    End Property
    
    <Column(Storage:="_BI_EsRegion", DbType:="Int")>  _
    Public Property BI_EsRegion() As System.Nullable(Of Integer)
        Get
            Return Me._BI_EsRegion
        End Get
        Set
            If (Me._BI_EsRegion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_EsRegion = value
                Me.SendPropertyChanged("BI_EsRegion")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_Creator", DbType:="Int")>  _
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
    
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_RegionFromDate", DbType:="NVarChar(50)")>  _
    Public Property RegionFromDate() As String
        Get
            Return Me._RegionFromDate
        End Get
        Set
            If (String.Equals(Me._RegionFromDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RegionFromDate = value
                Me.SendPropertyChanged("RegionFromDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_RegionEndDate", DbType:="NVarChar(50)")>  _
    Public Property RegionEndDate() As String
        Get
            Return Me._RegionEndDate
        End Get
        Set
            If (String.Equals(Me._RegionEndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RegionEndDate = value
                Me.SendPropertyChanged("RegionEndDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The missing IsForeignKey marks this as the parent side: the children's
    ''' MemberCoreRegionHistory column matches this object's ID.
    ''' </summary>
    <Association(Name:="MemberCoreRegionHistory_MemberCoreRegion", Storage:="_MemberCoreRegions", ThisKey:="ID", OtherKey:="MemberCoreRegionHistory")>  _
    Public Property MemberCoreRegions() As EntitySet(Of MemberCoreRegion)
        Get
            Return Me._MemberCoreRegions
        End Get
        Set
            ' Assign replaces the contents of the existing set rather than swapping the set
            ' object, so the callbacks wired in the constructor stay attached.
            Me._MemberCoreRegions.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_MemberCoreRegions(ByVal entity As MemberCoreRegion)
        ' This object's PropertyChanging is raised first, so the tracker sees this parent change
        ' as well as the child, whose own setter raises its events next.
        Me.SendPropertyChanging
        ' Assigning the child's link also copies this ID into the child's MemberCoreRegionHistory
        ' column.
        entity.MemberCoreRegionHistory1 = Me
    End Sub
    
    Private Sub detach_MemberCoreRegions(ByVal entity As MemberCoreRegion)
        Me.SendPropertyChanging
        ' Clearing the child's link also sets its MemberCoreRegionHistory column to null; the
        ' child row is not deleted.
        entity.MemberCoreRegionHistory1 = Nothing
    End Sub
End Class
