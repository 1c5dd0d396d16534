' Maps the dbo.MW_ProjectStatuse table to a LINQ to SQL entity with a small-integer key, a
' description and four child collections: project histories, form template links, project copies
' and projects. Scalar setters raise PropertyChanging, write the field, then raise
' PropertyChanged, and they do nothing when the new value equals the stored one. Each EntitySet is
' created in the constructor with attach and detach callbacks. The set invokes these callbacks on
' adds and removes to set or clear the child's reference to this status. Three of the child types
' use a reference named MW_ProjectStatuse1, while ProjectNIDCopy uses MW_ProjectStatuse.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel



<Table(Name:="dbo.MW_ProjectStatuse")>  _
Public Class MW_ProjectStatuse
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared args object with an empty name is raised for every pending change; handlers
	''' cannot tell from it which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)
	
	Private _BaseFormTemplateProjectStatuses As EntitySet(Of BaseFormTemplateProjectStatuse)
	
	Private _ProjectNIDCopies As EntitySet(Of ProjectNIDCopy)
	
	Private _ProjectNIDs As EntitySet(Of ProjectNID)
	
   Public Sub New()
		MyBase.New
		' Creating the sets with their callbacks before use ensures that no child enters a
		' collection without its back-reference being updated.
		Me._ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf Me.attach_ProjectNIDHistories, AddressOf Me.detach_ProjectNIDHistories)
		Me._BaseFormTemplateProjectStatuses = New EntitySet(Of BaseFormTemplateProjectStatuse)(AddressOf Me.attach_BaseFormTemplateProjectStatuses, AddressOf Me.detach_BaseFormTemplateProjectStatuses)
		Me._ProjectNIDCopies = New EntitySet(Of ProjectNIDCopy)(AddressOf Me.attach_ProjectNIDCopies, AddressOf Me.detach_ProjectNIDCopies)
		Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
       ' Comparison is by value, so writing the current ID again raises no events and leaves the
       ' row unmodified.
       If ((Me._ID = value)  _
             = false) Then
         Me.SendPropertyChanging
         Me._ID = value
         Me.SendPropertyChanged("ID")
       End If
		End Set
	End Property

   <Column(Storage:="_Description", DbType:="NVarChar(250)")>
   Public Property Description() As String
		Get
			Return Me._Description
		End Get
     Set
       ' A description set to the same characters in the same case is ignored; any other
       ' difference raises both notifications.
       If (String.Equals(Me._Description, value) = false) Then
         Me.SendPropertyChanging
         Me._Description = value
         Me.SendPropertyChanged("Description")
       End If
		End Set
	End Property
	
	<Association(Name:="MW_ProjectStatuse_ProjectNIDHistory", Storage:="_ProjectNIDHistories", OtherKey:="MW_ProjectStatuse", ThisKey:="ID")>  _
	Public Property ProjectNIDHistories() As EntitySet(Of ProjectNIDHistory)
		Get
			Return Me._ProjectNIDHistories
		End Get
		Set
			Me._ProjectNIDHistories.Assign(value)
		End Set
	End Property
	
	<Association(Name:="MW_ProjectStatuse_BaseFormTemplateProjectStatuse", Storage:="_BaseFormTemplateProjectStatuses", OtherKey:="MW_ProjectStatuse", ThisKey:="ID")>  _
	Public Property BaseFormTemplateProjectStatuses() As EntitySet(Of BaseFormTemplateProjectStatuse)
		Get
			Return Me._BaseFormTemplateProjectStatuses
		End Get
		Set
			Me._BaseFormTemplateProjectStatuses.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Unlike the other sets, this association joins ID to the child's MW_ProjectStatuseCopy
	''' member, so a copy belongs here when that member equals this row's ID.
	''' </summary>
	<Association(Name:="MW_ProjectStatuse_ProjectNIDCopy", Storage:="_ProjectNIDCopies", OtherKey:="MW_ProjectStatuseCopy", ThisKey:="ID")>  _
	Public Property ProjectNIDCopies() As EntitySet(Of ProjectNIDCopy)
		Get
			Return Me._ProjectNIDCopies
		End Get
		Set
			Me._ProjectNIDCopies.Assign(value)
		End Set
	End Property
	
	<Association(Name:="MW_ProjectStatuse_ProjectNID", Storage:="_ProjectNIDs", OtherKey:="MW_ProjectStatuse", ThisKey:="ID")>  _
	Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
		Get
			Return Me._ProjectNIDs
		End Get
		Set
			' Assign swaps in the given items while keeping this EntitySet and its callbacks, so
			' attach and detach still fire per entity.
			Me._ProjectNIDs.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' A fresh args object carrying the property name is built for each changed event, unlike
		' the shared object used for changing events.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
		Me.SendPropertyChanging
		entity.MW_ProjectStatuse1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
		Me.SendPropertyChanging
		entity.MW_ProjectStatuse1 = Nothing
	End Sub
	
	Private Sub attach_BaseFormTemplateProjectStatuses(ByVal entity As BaseFormTemplateProjectStatuse)
		Me.SendPropertyChanging
		entity.MW_ProjectStatuse1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplateProjectStatuses(ByVal entity As BaseFormTemplateProjectStatuse)
		Me.SendPropertyChanging
		entity.MW_ProjectStatuse1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
		Me.SendPropertyChanging
		' ProjectNIDCopy is wired through its MW_ProjectStatuse reference, not an
		' MW_ProjectStatuse1 reference as the other children are.
		entity.MW_ProjectStatuse = Me
	End Sub
	
	Private Sub detach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
		Me.SendPropertyChanging
		entity.MW_ProjectStatuse = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
		' The parent signals its own pending change first, so the change is recorded before the
		' ProjectNID's status reference moves to this row.
		Me.SendPropertyChanging
		entity.MW_ProjectStatuse1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.MW_ProjectStatuse1 = Nothing
	End Sub
End Class
