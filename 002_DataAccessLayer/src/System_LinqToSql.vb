' Maps three lookup tables to entity classes for LINQ to SQL, each with a smallint key, a
' description and a one-to-many link to child rows. Every setter compares the new value with the
' stored one and, only when it differs, raises PropertyChanging, writes the field and raises
' PropertyChanged, so a DataContext can track edits. Each child collection is an EntitySet built
' in the constructor with attach and detach callbacks, which keep each child's back reference to
' its parent in step with the set.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.MW_AddressBookType")>  _
Public Class MW_AddressBookType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' One shared instance serves every change notice, because the event carries no property name
	''' and so never differs between calls.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _KeyWord As String
	
	Private _AddressBookAgents As EntitySet(Of AddressBookAgent)
	
	Public Sub New()
		MyBase.New
		' Creating the set here means the getter never returns Nothing, and the callbacks are
		' wired before any child can be added.
		Me._AddressBookAgents = New EntitySet(Of AddressBookAgent)(AddressOf Me.attach_AddressBookAgents, AddressOf Me.detach_AddressBookAgents)
	End Sub
	
	''' <summary>
	''' Storage names the backing field, so LINQ to SQL fills _ID directly when loading rows, and
	''' the setter's notifications run only when code assigns ID.
	''' </summary>
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID As Short
		Get
			Return Me._ID
		End Get
		Set
			' An equal value returns early, so assigning the current value raises no events and
			' leaves the entity unmodified in the tracker.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description As String
		Get
			Return Me._Description
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side: Nothing against Nothing
			' counts as equal and skips the update. The comparison is ordinal, so replacing "abc"
			' with "Abc" counts as a change.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Column(Storage:="_KeyWord", DbType:="NVarChar(50)")>  _
	Public Property KeyWord As String
		Get
			Return Me._KeyWord
		End Get
		Set
			If (String.Equals(Me._KeyWord, value) = false) Then
				Me.SendPropertyChanging
				Me._KeyWord = value
				Me.SendPropertyChanged("KeyWord")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A child row belongs here when its MW_AddressBookType column holds this object's ID; for
	''' example, ID 3 matches children whose MW_AddressBookType is 3.
	''' </summary>
	<Association(Name:="MW_AddressBookType_AddressBookAgent", Storage:="_AddressBookAgents", ThisKey:="ID", OtherKey:="MW_AddressBookType")>  _
	Public Property AddressBookAgents As EntitySet(Of AddressBookAgent)
		Get
			Return Me._AddressBookAgents
		End Get
		Set
			' Assign copies the given items into the existing set instead of replacing the field,
			' so the constructor's attach and detach callbacks still run for each item.
			Me._AddressBookAgents.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' This is raised before the field is written, so a listening DataContext can record the entity
	''' as modified while the old value is still in place.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	''' <summary>
	''' This runs when an agent is added to AddressBookAgents and points the agent's
	''' MW_AddressBookType1 at this object, so both ends of the link agree.
	''' </summary>
	Private Sub attach_AddressBookAgents(ByVal entity As AddressBookAgent)
		Me.SendPropertyChanging
		entity.MW_AddressBookType1 = Me
	End Sub
	
	Private Sub detach_AddressBookAgents(ByVal entity As AddressBookAgent)
		Me.SendPropertyChanging
		entity.MW_AddressBookType1 = Nothing
	End Sub
End Class

''' <summary>
''' This class has the same shape as MW_AddressBookType but no KeyWord column, and its children are
''' BaseFormTemplate rows.
''' </summary>
<Table(Name:="dbo.MW_BaseFormType")>  _
Public Class MW_BaseFormType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)
	
	Public Sub New()
		MyBase.New
		Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID As Short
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description As String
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
	
	''' <summary>
	''' A template belongs to this type when its MW_BaseFormType column equals this ID.
	''' </summary>
	<Association(Name:="MW_BaseFormType_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="MW_BaseFormType")>  _
	Public Property BaseFormTemplates As EntitySet(Of BaseFormTemplate)
		Get
			Return Me._BaseFormTemplates
		End Get
		Set
			Me._BaseFormTemplates.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	Private Sub attach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		' The back reference set here is MW_BaseFormType1, while MW_BaseFormUploadTemplate sets
		' MW_BaseFormUploadTemplate1 on the same BaseFormTemplate type, so one template can hold a
		' parent of each kind.
		entity.MW_BaseFormType1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.MW_BaseFormType1 = Nothing
	End Sub
End Class

<Table(Name:="dbo.MW_BaseFormUploadTemplate")>  _
Public Class MW_BaseFormUploadTemplate
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)
	
	Public Sub New()
		MyBase.New
		Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID As Short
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description As String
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
	
	''' <summary>
	''' Matching uses the child's MW_BaseFormUploadTemplate column, not the MW_BaseFormType column
	''' used by MW_BaseFormType.
	''' </summary>
	<Association(Name:="MW_BaseFormUploadTemplate_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="MW_BaseFormUploadTemplate")>  _
	Public Property BaseFormTemplates As EntitySet(Of BaseFormTemplate)
		Get
			Return Me._BaseFormTemplates
		End Get
		Set
			Me._BaseFormTemplates.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	Private Sub attach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.MW_BaseFormUploadTemplate1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		' Only MW_BaseFormUploadTemplate1 is assigned here; this method does not touch the
		' template's other parent link.
		Me.SendPropertyChanging
		entity.MW_BaseFormUploadTemplate1 = Nothing
	End Sub
End Class
