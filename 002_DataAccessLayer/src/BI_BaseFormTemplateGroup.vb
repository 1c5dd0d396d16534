' A LINQ to SQL entity mapped to table dbo.BI_BaseFormTemplateGroup, where each column lives in a
' private field behind a property. Each scalar setter compares the new value with the old one and,
' only on a real change, raises PropertyChanging before storing and PropertyChanged after, so a
' DataContext and bound UI can track edits. Three child collections are EntitySets joined from
' this ID to each child's BI_BaseFormTemplateGroup column. When an entity is added to or removed
' from a set, the attach and detach callbacks wired in the constructor set or clear that child's
' BI_BaseFormTemplateGroup1 reference, keeping both ends of the association consistent.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel



<Table(Name:="dbo.BI_BaseFormTemplateGroup")>  _
Public Class BI_BaseFormTemplateGroup
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' so PropertyChanging handlers cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Dates are kept as text in an NChar(10) column rather than as DateTime, so shorter values
	''' come back space-padded to 10 characters and will then differ from the unpadded string under
	''' String.Equals.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _PersonelAgentBaseFormTemplateGroups As EntitySet(Of PersonelAgentBaseFormTemplateGroup)
	
	Private _PersonelAgentBaseFormTemplateReports As EntitySet(Of PersonelAgentBaseFormTemplateReport)
	
	Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)
	
	Public Sub New()
		MyBase.New
		' The EntitySet calls the first delegate when an entity is added and the second when one
		' is removed, which is how child back-references stay in step with these collections.
		Me._PersonelAgentBaseFormTemplateGroups = New EntitySet(Of PersonelAgentBaseFormTemplateGroup)(AddressOf Me.attach_PersonelAgentBaseFormTemplateGroups, AddressOf Me.detach_PersonelAgentBaseFormTemplateGroups)
		Me._PersonelAgentBaseFormTemplateReports = New EntitySet(Of PersonelAgentBaseFormTemplateReport)(AddressOf Me.attach_PersonelAgentBaseFormTemplateReports, AddressOf Me.detach_PersonelAgentBaseFormTemplateReports)
		Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)
	End Sub
	
	''' <summary>
	''' The database assigns the identity value, so a value set before insert is not sent, and
	''' AutoSync.OnInsert reads the generated key back into _ID after the insert.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current value raises no events, so the change tracker does not mark
			' the row dirty.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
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
	
	<Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals treats Nothing and Nothing as equal and Nothing and 5 as different,
			' so clearing an already empty Modifier raises nothing.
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
	
	<Association(Name:="BI_BaseFormTemplateGroup_PersonelAgentBaseFormTemplateGroup", Storage:="_PersonelAgentBaseFormTemplateGroups", ThisKey:="ID", OtherKey:="BI_BaseFormTemplateGroup")>  _
	Public Property PersonelAgentBaseFormTemplateGroups() As EntitySet(Of PersonelAgentBaseFormTemplateGroup)
		Get
			Return Me._PersonelAgentBaseFormTemplateGroups
		End Get
		Set
			' Assign replaces the set's contents with those of value, which fires the detach
			' callback for dropped entities and the attach callback for new ones.
			Me._PersonelAgentBaseFormTemplateGroups.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_BaseFormTemplateGroup_PersonelAgentBaseFormTemplateReport", Storage:="_PersonelAgentBaseFormTemplateReports", ThisKey:="ID", OtherKey:="BI_BaseFormTemplateGroup")>  _
	Public Property PersonelAgentBaseFormTemplateReports() As EntitySet(Of PersonelAgentBaseFormTemplateReport)
		Get
			Return Me._PersonelAgentBaseFormTemplateReports
		End Get
		Set
			Me._PersonelAgentBaseFormTemplateReports.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_BaseFormTemplateGroup_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="BI_BaseFormTemplateGroup")>  _
	Public Property BaseFormTemplates() As EntitySet(Of BaseFormTemplate)
		Get
			Return Me._BaseFormTemplates
		End Get
		Set
			Me._BaseFormTemplates.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the event's backing delegate, so the notification is built only
		' when at least one handler is subscribed.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' Unlike the changing notification, a new args object is built here and carries the
			' actual property name.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' The parent signals a pending change first, then points the child at this group so the
	''' child's side of the association matches the collection.
	''' </summary>
	Private Sub attach_PersonelAgentBaseFormTemplateGroups(ByVal entity As PersonelAgentBaseFormTemplateGroup)
		Me.SendPropertyChanging
		entity.BI_BaseFormTemplateGroup1 = Me
	End Sub
	
	''' <summary>
	''' Clearing the child's reference mirrors the removal from the set, leaving the child without a
	''' parent group.
	''' </summary>
	Private Sub detach_PersonelAgentBaseFormTemplateGroups(ByVal entity As PersonelAgentBaseFormTemplateGroup)
		Me.SendPropertyChanging
		entity.BI_BaseFormTemplateGroup1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pairing as the group collection, applied to report entries that belong to this group.
	''' </summary>
	Private Sub attach_PersonelAgentBaseFormTemplateReports(ByVal entity As PersonelAgentBaseFormTemplateReport)
		Me.SendPropertyChanging
		entity.BI_BaseFormTemplateGroup1 = Me
	End Sub
	
	Private Sub detach_PersonelAgentBaseFormTemplateReports(ByVal entity As PersonelAgentBaseFormTemplateReport)
		Me.SendPropertyChanging
		entity.BI_BaseFormTemplateGroup1 = Nothing
	End Sub
	
	''' <summary>
	''' Keeps each BaseFormTemplate's BI_BaseFormTemplateGroup1 reference in agreement with
	''' membership in BaseFormTemplates.
	''' </summary>
	Private Sub attach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.BI_BaseFormTemplateGroup1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.BI_BaseFormTemplateGroup1 = Nothing
	End Sub
End Class
