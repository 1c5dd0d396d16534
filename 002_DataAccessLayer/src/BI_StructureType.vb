' Maps one row of the dbo.BI_StructureType table for LINQ to SQL and exposes the rows that refer
' to it. It has no parent reference. Instead, four EntitySet collections hold the
' ProjectStructureType, TaskTemplate, TaskTemplateHistory and PlanOwnerStructureType rows whose
' BI_StructureType key matches ID. Each column setter ignores an unchanged value; otherwise it
' runs its changing hook, PropertyChanging, the field write, PropertyChanged and its changed hook,
' in that order. Adding a child to a collection assigns this object to the child's
' BI_StructureType1 property, and removing the child assigns Nothing to it.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

'''<summary>
'''There are no comments for BI_StructureType in the schema.
'''</summary>
<Table(Name:="dbo.BI_StructureType")> _
Partial Public Class BI_StructureType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' All instances share this object and reuse it for every changing notification. It carries
	''' String.Empty as the property name, so it signals that the object is changing without naming
	''' what.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Both date columns are NChar(10) text, fixed at 10 characters, and the database pads shorter
	''' values with trailing spaces.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _ProjectStructureTypes As EntitySet(Of ProjectStructureType)
	
	Private _TaskTemplates As EntitySet(Of TaskTemplate)
	
	Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)
	
	Private _PlanOwnerStructureTypes As EntitySet(Of PlanOwnerStructureType)
	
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
		' Each set gets its own pair of callbacks. The library calls the first when an item is
		' added and the second when one is removed.
		Me._ProjectStructureTypes = New EntitySet(Of ProjectStructureType)(AddressOf Me.attach_ProjectStructureTypes, AddressOf Me.detach_ProjectStructureTypes)
		Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
		Me._TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf Me.attach_TaskTemplateHistories, AddressOf Me.detach_TaskTemplateHistories)
		Me._PlanOwnerStructureTypes = New EntitySet(Of PlanOwnerStructureType)(AddressOf Me.attach_PlanOwnerStructureTypes, AddressOf Me.detach_PlanOwnerStructureTypes)
		' OnCreated runs only after all four sets exist, so a partial implementation can use them.
		OnCreated
	End Sub
	
	''' <summary>
	''' This identity primary key is Int in the database and Integer here. The database assigns it
	''' on insert and AutoSync.OnInsert copies it back, so on a new object that was never given a
	''' value it reads 0 until the insert.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Equal values return early, so no events or hooks fire and a change tracker records
			' no modification.
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				' The changing event comes before the write so a listener such as a DataContext
				' change tracker can still read the old value.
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
			' The comparison is ordinal and case-sensitive: replacing "Beam" with "beam" raises
			' both events, while Nothing replacing Nothing raises none.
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
	''' EntityCode is declared as NVarChar(250) here, which is wider than in the other tables of
	''' this document. The setter does not check length against it.
	''' </summary>
	<Column(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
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
			' Under Nullable.Equals, Nothing against Nothing is equal but Nothing against 0 is
			' not, so clearing a value of 0 does raise the events.
			If (Me._Modifier.Equals(value) = false) Then
				Me.OnModifierChanging(value)
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
				Me.OnModifierChanged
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
	
	<Association(Name:="BI_StructureType_ProjectStructureType", Storage:="_ProjectStructureTypes", ThisKey:="ID", OtherKey:="BI_StructureType")>  _
	Public Property ProjectStructureTypes() As EntitySet(Of ProjectStructureType)
		Get
			Return Me._ProjectStructureTypes
		End Get
		Set
			' Assign copies the given items into the existing set rather than swapping the set
			' object, so the callbacks wired up in the constructor keep working.
			Me._ProjectStructureTypes.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_StructureType_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="BI_StructureType")>  _
	Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
		Get
			Return Me._TaskTemplates
		End Get
		Set
			Me._TaskTemplates.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_StructureType_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="BI_StructureType")>  _
	Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
		Get
			Return Me._TaskTemplateHistories
		End Get
		Set
			Me._TaskTemplateHistories.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_StructureType_PlanOwnerStructureType", Storage:="_PlanOwnerStructureTypes", ThisKey:="ID", OtherKey:="BI_StructureType")>  _
	Public Property PlanOwnerStructureTypes() As EntitySet(Of PlanOwnerStructureType)
		Get
			Return Me._PlanOwnerStructureTypes
		End Get
		Set
			Me._PlanOwnerStructureTypes.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the backing field VB creates for the PropertyChanging event,
		' and it stays Nothing until a handler is attached.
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
	
	Private Sub attach_ProjectStructureTypes(ByVal entity As ProjectStructureType)
		' The library calls this when an item joins ProjectStructureTypes. The changing event for
		' this object goes out before the child's BI_StructureType1 is set.
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Me
	End Sub
	
	Private Sub detach_ProjectStructureTypes(ByVal entity As ProjectStructureType)
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Me
	End Sub
	
	Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		' Detach mirrors attach: after the same notification, the removed history row is given
		' Nothing as its BI_StructureType1.
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Nothing
	End Sub
	
	Private Sub attach_PlanOwnerStructureTypes(ByVal entity As PlanOwnerStructureType)
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Me
	End Sub
	
	Private Sub detach_PlanOwnerStructureTypes(ByVal entity As PlanOwnerStructureType)
		' PlanOwnerStructureTypes follows the same pattern: notify first, then clear the child's
		' BI_StructureType1.
		Me.SendPropertyChanging
		entity.BI_StructureType1 = Nothing
	End Sub
End Class
