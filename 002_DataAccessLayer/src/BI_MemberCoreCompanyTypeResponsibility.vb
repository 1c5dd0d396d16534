' Maps a LINQ to SQL entity onto the dbo.BI_MemberCoreCompanyTypeResponsibility table, with a
' database-generated key, two text columns and a one-to-many set of MemberCoreInfo rows. Each
' column setter compares the new value with the stored one and, only on a real change, raises
' PropertyChanging before the write and PropertyChanged after it. The child set calls back into
' the attach and detach handlers, so adding or removing a MemberCoreInfo also sets or clears that
' child's back-reference.
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_MemberCoreCompanyTypeResponsibility")>  _
Public Class BI_MemberCoreCompanyTypeResponsibility
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every changing notification,
    ''' so listeners never learn which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
    
    Public Sub New()
        MyBase.New
        ' The set is built with the attach and detach callbacks; without them, adding a child
        ' would leave its reference to this parent unset.
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
    End Sub
    
    ''' <summary>
    ''' AutoSync.OnInsert reads the identity value back into _ID after an insert, so a new object
    ''' holds 0 until it is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If (Me._ID <> value) Then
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
            ' String.Equals accepts Nothing on either side, so Nothing replaced by Nothing raises
            ' no events, while Nothing replaced by an empty string counts as a change.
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreCompanyTypeResponsibility_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_MemberCoreCompanyTypeResponsibility")>  _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            ' Assign copies the contents of value into the existing set rather than replacing the
            ' reference, so the attach and detach callbacks stay wired.
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' The hidden event field is Nothing when no handler is subscribed, and in that case no
        ' event is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        ' Setting the child's reference keeps both ends of the association in step.
        entity.BI_MemberCoreCompanyTypeResponsibility1 = Me
    End Sub
    
    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_MemberCoreCompanyTypeResponsibility1 = Nothing
    End Sub
End Class
