' Maps one row of the dbo.BI_TransferType table for LINQ to SQL. Its column properties share one
' setter pattern: an unchanged value is ignored; otherwise the changing hook, PropertyChanging,
' the field write, PropertyChanged and the changed hook run in that order. A single EntitySet
' holds the MemberCoreTransfer rows whose BI_TransferType key equals ID. Its attach and detach
' callbacks set or clear each child's BI_TransferType1 as the child enters or leaves the set.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

'''<summary>
'''There are no comments for BI_TransferType in the schema.
'''</summary>
<Table(Name:="dbo.BI_TransferType")> _
Partial Public Class BI_TransferType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Every instance and every changing notification uses this one shared
	''' PropertyChangingEventArgs, which has an empty property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' These are the children keyed to this row. The set is built in the constructor with
	''' callbacks, and the MemberCoreTransfers setter refills it rather than replacing it.
	''' </summary>
	Private _MemberCoreTransfers As EntitySet(Of MemberCoreTransfer)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Integer)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnDescriptionChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnDescriptionChanged()
	End Sub
	Partial Private Sub OnEntityCodeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnEntityCodeChanged()
	End Sub
	Partial Private Sub OnModifierChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnModifierChanged()
	End Sub
	Partial Private Sub OnModifiedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnModifiedDateChanged()
	End Sub
	Partial Private Sub OnCreatorChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnCreatorChanged()
	End Sub
	Partial Private Sub OnCreatedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnCreatedDateChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		' Because the set is created before OnCreated, a partial OnCreated implementation can
		' already add children, which goes through attach_MemberCoreTransfers.
		Me._MemberCoreTransfers = New EntitySet(Of MemberCoreTransfer)(AddressOf Me.attach_MemberCoreTransfers, AddressOf Me.detach_MemberCoreTransfers)
		OnCreated
	End Sub
	
	''' <summary>
	''' This is an Int identity primary key: the database generates it on insert and
	''' AutoSync.OnInsert loads it back into _ID.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' The comparison is ordinal and case-sensitive, and two Nothing values count as equal,
			' so only different text raises events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50) is the declared limit, but the setter accepts longer text without checking.
	''' </summary>
	<Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.OnEntityCodeChanging(value)
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
				Me.OnEntityCodeChanged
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
				Me.OnModifierChanging(value)
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
				Me.OnModifierChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The value is stored as NChar(10), so the database pads shorter text with spaces to 10
	''' characters.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.OnModifiedDateChanging(value)
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
				Me.OnModifiedDateChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			' Under Nullable.Equals, 12 replacing 12 is skipped, but Nothing replacing 12 counts
			' as a change.
			If (Me._Creator.Equals(value) = false) Then
				Me.OnCreatorChanging(value)
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
				Me.OnCreatorChanged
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
				Me.OnCreatedDateChanging(value)
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
				Me.OnCreatedDateChanged
			End If
		End Set
	End Property
	
	<Association(Name:="BI_TransferType_MemberCoreTransfer", Storage:="_MemberCoreTransfers", ThisKey:="ID", OtherKey:="BI_TransferType")>  _
	Public Property MemberCoreTransfers() As EntitySet(Of MemberCoreTransfer)
		Get
			Return Me._MemberCoreTransfers
		End Get
		Set
			' Assign refills the existing set, which keeps the constructor's callbacks attached to
			' it.
			Me._MemberCoreTransfers.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is VB's backing field for the event, and it is Nothing while no
		' handlers are attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Unlike the changing event, each changed notification names its property, so a new args
		' object is built on every call.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreTransfers(ByVal entity As MemberCoreTransfer)
		' The changing event for this object is raised before the child's BI_TransferType1 is
		' pointed here.
		Me.SendPropertyChanging
		entity.BI_TransferType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreTransfers(ByVal entity As MemberCoreTransfer)
		' On removal, the child's BI_TransferType1 is set to Nothing after the same notification.
		Me.SendPropertyChanging
		entity.BI_TransferType1 = Nothing
	End Sub
End Class
