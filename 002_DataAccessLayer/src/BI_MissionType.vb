' Maps one row of dbo.BI_MissionType for LINQ to SQL. The row holds an identity key, two text
' columns, nullable integer Modifier and Creator columns, two dates kept as fixed-length text, and
' a one-to-many link to MemberCoreInMissionDetail rows. Every scalar setter first compares the old
' and new values. Only when they differ does it raise PropertyChanging, store the value, then
' raise PropertyChanged with its own name. The collection built in the constructor calls attach or
' detach whenever a detail is added or removed, which sets or clears that detail's
' BI_MissionType1.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.BI_MissionType")>  _
Partial Public Class BI_MissionType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
    ''' <summary>
    ''' Reused for every PropertyChanging event; its empty name tells listeners only that this
    ''' entity is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Integer
	
    Private _Description As String
	
    Private _EntityCode As String
	
    Private _Modifier As Nullable(Of Integer)
	
    Private _ModifiedDate As String
	
    Private _Creator As Nullable(Of Integer)
	
    Private _CreatedDate As String
	
    Private _MemberCoreInMissionDetails As EntitySet(Of MemberCoreInMissionDetail)
	
    Public Sub New()
        MyBase.New
        ' Wiring the callbacks at construction means every later add or remove on the collection
        ' runs attach or detach.
        Me._MemberCoreInMissionDetails = New EntitySet(Of MemberCoreInMissionDetail)(AddressOf Me.attach_MemberCoreInMissionDetails, AddressOf Me.detach_MemberCoreInMissionDetails)
    End Sub
	
    ''' <summary>
    ''' Generated by the database; after an insert is submitted, AutoSync.OnInsert reads the new
    ''' value back into _ID, which stays 0 on a new object until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Ordinal, case-sensitive comparison: changing only the case of a letter counts as a
            ' change, and Nothing differs from an empty string.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
	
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
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals counts two Nothing values as equal and Nothing versus 0 as
            ' different, so clearing a value of 0 raises both events.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' NChar(10) is fixed-length, so SQL Server pads shorter text with trailing spaces. A value
    ''' read back can then differ from the one written when checked by the ordinal String.Equals
    ''' below.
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
    Public Property Creator() As Nullable(Of Integer)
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
    ''' Same fixed-length text type as ModifiedDate, so the same padding applies to values read
    ''' back.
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
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MissionType_MemberCoreInMissionDetail", Storage:="_MemberCoreInMissionDetails", ThisKey:="ID", OtherKey:="BI_MissionType")>  _
    Public Property MemberCoreInMissionDetails() As EntitySet(Of MemberCoreInMissionDetail)
        Get
            Return Me._MemberCoreInMissionDetails
        End Get
        Set
            ' Assign replaces the contents rather than the EntitySet instance, so attach and
            ' detach run for each detail added or dropped.
            Me._MemberCoreInMissionDetails.Assign(value)
        End Set
    End Property
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            ' Raised before the field is overwritten so a subscriber such as a tracking
            ' DataContext can capture the old state.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' A new args object carries the property name, unlike the shared nameless one used for
            ' PropertyChanging.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
    Private Sub attach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        ' Raised on this mission type, not on the detail, before the detail's reference is pointed
        ' here.
        Me.SendPropertyChanging
        entity.BI_MissionType1 = Me
    End Sub
	
    Private Sub detach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        ' Only clears the detail's reference to this mission type; nothing else is done to the
        ' detail here.
        Me.SendPropertyChanging
        entity.BI_MissionType1 = Nothing
    End Sub
End Class
