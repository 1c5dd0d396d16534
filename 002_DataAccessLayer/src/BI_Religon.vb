' Maps each row of dbo.BI_Religon to an object LINQ to SQL can load, track and save. Besides its
' scalar columns, it holds three child collections: BI_ReligonSub, MemberProfile and
' MemberCoreInfo rows whose BI_Religon column equals this ID. It has no parent reference, so each
' scalar setter follows one pattern: compare, raise PropertyChanging, write, raise
' PropertyChanged. The constructor wires each child set to callbacks that point the child's
' BI_Religon1 at this object or clear it.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports Persia
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_Religon")> _
Public Class BI_Religon
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared across all instances and all properties; its empty name means a changing notice never
    ''' says which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' SmallInt identity maps to Short, so keys run only up to 32767.
    ''' </summary>
    Private _ID As Short
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _BI_ReligonSubs As EntitySet(Of BI_ReligonSub)
    
    Private _MemberProfiles As EntitySet(Of MemberProfile)
    
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        ' The callbacks passed here run whenever an item enters or leaves the set, so adding a
        ' MemberProfile to MemberProfiles also sets its BI_Religon1 to this object.
        Me._BI_ReligonSubs = New EntitySet(Of BI_ReligonSub)(AddressOf Me.attach_BI_ReligonSubs, AddressOf Me.detach_BI_ReligonSubs)
        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
    End Sub
    
    ''' <summary>
    ''' The database produces the value on insert and it is synced back into _ID afterwards, so a
    ''' new object holds 0 here unless set, until its insert completes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Only a real change raises events, so reassigning the loaded value leaves the entity
            ' unmarked.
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
            ' The comparison is ordinal and case-sensitive, so changing only the letter case
            ' counts as a change and raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column is narrower than Description: text over 50 characters fits the property but not
    ''' the column, so it cannot be stored when changes are saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Both sides empty counts as equal, so setting Nothing over Nothing raises nothing.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Dates are kept as text in a fixed ten-character column rather than a date type, so no date
    ''' checking happens here.
    ''' </summary>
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
    
    ''' <summary>
    ''' ThisKey and OtherKey join this ID to each BI_ReligonSub's BI_Religon column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Religon_BI_ReligonSub", Storage:="_BI_ReligonSubs", ThisKey:="ID", OtherKey:="BI_Religon")>  _
    Public Property BI_ReligonSubs() As EntitySet(Of BI_ReligonSub)
        Get
            Return Me._BI_ReligonSubs
        End Get
        Set
            ' Assign copies the given items into the existing set rather than replacing it, so new
            ' items pass through the attach callback and dropped ones through detach.
            Me._BI_ReligonSubs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Religon_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="BI_Religon")>  _
    Public Property MemberProfiles() As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set
            Me._MemberProfiles.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Religon_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_Religon")>  _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Raising is skipped when nothing has subscribed; being Overridable, a subclass can replace
    ''' how changing notices are sent.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds fresh arguments per call so each changed notice names its property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Raises this object's changing notice first, since gaining a child alters its collection,
    ''' then points the child back here.
    ''' </summary>
    Private Sub attach_BI_ReligonSubs(ByVal entity As BI_ReligonSub)
        Me.SendPropertyChanging
        entity.BI_Religon1 = Me
    End Sub
    
    ''' <summary>
    ''' Mirror of the attach step: announces the change, then clears the child's BI_Religon1
    ''' reference.
    ''' </summary>
    Private Sub detach_BI_ReligonSubs(ByVal entity As BI_ReligonSub)
        Me.SendPropertyChanging
        entity.BI_Religon1 = Nothing
    End Sub
    
    ''' <summary>
    ''' The MemberProfiles and MemberCoreInfos callbacks below repeat the same two steps for their
    ''' own child types.
    ''' </summary>
    Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_Religon1 = Me
    End Sub
    
    Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_Religon1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_Religon1 = Me
    End Sub
    
    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_Religon1 = Nothing
    End Sub
End Class
