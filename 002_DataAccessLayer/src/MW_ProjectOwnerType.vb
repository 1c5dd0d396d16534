' Maps the dbo.MW_ProjectOwnerType table to a LINQ to SQL entity holding a small-integer key, a
' description and two child collections. Property setters notify listeners only when the value
' really differs, raising the changing event before the write and the changed event after it.
' Adding a row to either EntitySet runs an attach callback that sets the row's
' MW_ProjectOwnerType1 reference to this entity, and removing one runs a detach callback that sets
' it to Nothing.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel



<Table(Name:="dbo.MW_ProjectOwnerType")>  _
Public Class MW_ProjectOwnerType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Reused for every changing notification, so no per-change allocation occurs and no property
	''' name is reported.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _OwnerProjects As EntitySet(Of OwnerProject)
	
	Private _OwnerPlanRequests As EntitySet(Of OwnerPlanRequest)
	
   Public Sub New()
		MyBase.New
		' Both sets get their callbacks here so that every later add or remove keeps the child's
		' reference side consistent with this collection.
		Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
		Me._OwnerPlanRequests = New EntitySet(Of OwnerPlanRequest)(AddressOf Me.attach_OwnerPlanRequests, AddressOf Me.detach_OwnerPlanRequests)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
       ' The changing event fires while _ID still holds the old key, and the changed event only
       ' after the new one is stored.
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
       If (String.Equals(Me._Description, value) = false) Then
         Me.SendPropertyChanging
         Me._Description = value
         Me.SendPropertyChanged("Description")
       End If
		End Set
	End Property
	
	''' <summary>
	''' OwnerProject rows belong to this set when their MW_ProjectOwnerType key equals this row's
	''' ID.
	''' </summary>
	<Association(Name:="MW_ProjectOwnerType_OwnerProject", Storage:="_OwnerProjects", OtherKey:="MW_ProjectOwnerType", ThisKey:="ID")>  _
	Public Property OwnerProjects() As EntitySet(Of OwnerProject)
		Get
			Return Me._OwnerProjects
		End Get
		Set
			' Assigning copies the given items into the existing set, triggering detach for
			' dropped children and attach for new ones.
			Me._OwnerProjects.Assign(value)
		End Set
	End Property
	
	<Association(Name:="MW_ProjectOwnerType_OwnerPlanRequest", Storage:="_OwnerPlanRequests", OtherKey:="MW_ProjectOwnerType", ThisKey:="ID")>  _
	Public Property OwnerPlanRequests() As EntitySet(Of OwnerPlanRequest)
		Get
			Return Me._OwnerPlanRequests
		End Get
		Set
			Me._OwnerPlanRequests.Assign(value)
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
		' With no subscribers the notification is skipped entirely.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_ProjectOwnerType1 = Me
	End Sub
	
	Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.MW_ProjectOwnerType1 = Nothing
	End Sub
	
	Private Sub attach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
		Me.SendPropertyChanging
		entity.MW_ProjectOwnerType1 = Me
	End Sub
	
	Private Sub detach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
		Me.SendPropertyChanging
		entity.MW_ProjectOwnerType1 = Nothing
	End Sub
End Class
