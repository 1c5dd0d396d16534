' Maps one row of dbo.BI_NIDExtraInformationType to an object that LINQ to SQL can load, track and
' save, and links it to its child ProjectNIDExtraInformation rows. Each column setter compares the
' new value with the stored one. Only on a real change does it raise PropertyChanging, store the
' value, then raise PropertyChanged, so a DataContext hears of the edit before the field moves.
' The constructor wires the child collection to attach and detach callbacks that keep each child's
' back reference pointing at this object.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_NIDExtraInformationType")>  _
Partial Public Class BI_NIDExtraInformationType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every PropertyChanging event because that event carries no
    ''' property name, so no new arguments are allocated on each edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _CreatedDate As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Holds the one-to-many children and must exist before any child is added, which is why the
    ''' constructor creates it instead of leaving it Nothing.
    ''' </summary>
    Private _ProjectNIDExtraInformations As EntitySet(Of ProjectNIDExtraInformation)
    
    #Region "Extensibility Method Definitions"
    #End Region
    
    Public Sub New()
        MyBase.New
        ' Passing both callbacks means every add to or remove from the set runs attach or detach,
        ' so the child's reference and this set stay in step.
        Me._ProjectNIDExtraInformations = New EntitySet(Of ProjectNIDExtraInformation)(AddressOf Me.attach_ProjectNIDExtraInformations, AddressOf Me.detach_ProjectNIDExtraInformations)
    End Sub
    
    ''' <summary>
    ''' Filled by the database identity column; with AutoSync.OnInsert the generated number is read
    ''' back into this property after the insert, so a new object keeps its default of 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the value already held does nothing: no events fire and the row is not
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
            ' String.Equals is ordinal and treats two Nothing values as equal, so Nothing to
            ' Nothing is skipped while Nothing to an empty string counts as a change.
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
    
    ''' <summary>
    ''' NChar(10) is fixed width, so text shorter than ten characters comes back padded with spaces,
    ''' and an ordinal comparison against the unpadded text then counts as a change.
    ''' </summary>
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals covers the empty case: Nothing against Nothing is equal and nothing
            ' fires, while Nothing against 5, or 5 against 7, raises both events.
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
    
    ''' <summary>
    ''' Children belong here when their BI_NIDExtraInformationType value equals this object's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_NIDExtraInformationType_ProjectNIDExtraInformation", Storage:="_ProjectNIDExtraInformations", ThisKey:="ID", OtherKey:="BI_NIDExtraInformationType")>  _
    Public Property ProjectNIDExtraInformations() As EntitySet(Of ProjectNIDExtraInformation)
        Get
            Return Me._ProjectNIDExtraInformations
        End Get
        Set
            ' Assign replaces the set's contents with the given items, and each item removed or
            ' added passes through the detach or attach callback below.
            Me._ProjectNIDExtraInformations.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Tests the backing delegate so the event is raised only when at least one handler is
        ' subscribed.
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
    
    Private Sub attach_ProjectNIDExtraInformations(ByVal entity As ProjectNIDExtraInformation)
        Me.SendPropertyChanging
        ' Announces a change on this object first, then points the child's back reference here so
        ' both sides of the link agree.
        entity.BI_NIDExtraInformationType1 = Me
    End Sub
    
    Private Sub detach_ProjectNIDExtraInformations(ByVal entity As ProjectNIDExtraInformation)
        Me.SendPropertyChanging
        ' Runs when a child leaves the set and clears its back reference, after the same change
        ' announcement as attach.
        entity.BI_NIDExtraInformationType1 = Nothing
    End Sub
End Class
