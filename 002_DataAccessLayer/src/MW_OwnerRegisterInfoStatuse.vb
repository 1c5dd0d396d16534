' Maps the dbo.MW_OwnerRegisterInfoStatuse table to a LINQ to SQL entity with a SmallInt key, a
' description and a one-to-many link to OwnerRegisterInfo rows. Each property setter raises
' PropertyChanging before it stores a new value and PropertyChanged after, so the change tracker
' sees every edit. The child collection is an EntitySet whose attach and detach callbacks keep
' each child's back-reference pointing at this status.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.MW_OwnerRegisterInfoStatuse")> _
Public Class MW_OwnerRegisterInfoStatuse
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private fields"
    Private _ID As Short
    Private _Description As String
    ''' <summary>
    ''' Created once in the constructor and never replaced, so the callbacks wired there stay in
    ''' effect for the object's lifetime.
    ''' </summary>
    Private _OwnerRegisterInfos As EntitySet(Of OwnerRegisterInfo)


#End Region

    Public Sub New()
        ' Adding an OwnerRegisterInfo to the set calls attach_OwnerRegisterInfos, and removing one
        ' calls detach_OwnerRegisterInfos.
        Me._OwnerRegisterInfos = New EntitySet(Of OwnerRegisterInfo)(AddressOf Me.attach_OwnerRegisterInfos, AddressOf Me.detach_OwnerRegisterInfos)
    End Sub

#Region "Public properties"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Events fire only on a real change, so assigning 3 when ID is already 3 raises
            ' nothing.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so going from Nothing to
            ' Nothing raises no events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Children are matched by comparing this entity's ID with the child's member named in
    ''' OtherKey.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerRegisterInfoStatuse_OwnerRegisterInfo", Storage:="_OwnerRegisterInfos", ThisKey:="ID", OtherKey:="MW_OwnerRegisterInfoStatuse")> _
    Public Property OwnerRegisterInfos() As EntitySet(Of OwnerRegisterInfo)
        Get
            Return Me._OwnerRegisterInfos
        End Get
        Set(ByVal value As EntitySet(Of OwnerRegisterInfo))
            ' Assign copies the given items into the existing set instead of swapping the
            ' instance, so the attach and detach callbacks stay in place.
            Me._OwnerRegisterInfos.Assign(value)
        End Set
    End Property


#End Region

#Region "INotifyPropertyChanging Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' A single shared instance is reused for every notification, and its empty name does not tell
    ''' listeners which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

#Region "INotifyPropertyChanging Methods"
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's hidden backing delegate and is Nothing while no
        ' handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "INotifyPropertyChanged Methods"
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The parent's changing notice goes out before the child's back-reference is set.
    ''' </summary>
    Private Sub attach_OwnerRegisterInfos(ByVal entity As OwnerRegisterInfo)
        Me.SendPropertyChanging()
        entity.MW_OwnerRegisterInfoStatuse1 = Me
    End Sub

    Private Sub detach_OwnerRegisterInfos(ByVal entity As OwnerRegisterInfo)
        Me.SendPropertyChanging()
        entity.MW_OwnerRegisterInfoStatuse1 = Nothing
    End Sub

End Class
