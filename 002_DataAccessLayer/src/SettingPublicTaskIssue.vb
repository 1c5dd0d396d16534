' Maps one row of the dbo.SettingPublicTaskIssue table to an object for LINQ to SQL, so that a
' DataContext can query, track and save it. Each column property's setter compares the old and new
' values, raises PropertyChanging, stores the value and then raises PropertyChanged. This lets
' change tracking see every edit before it happens. Three nullable key columns are paired with
' EntityRef-backed association properties. Assigning an association keeps the related entity's
' SettingPublicTaskIssues collection and the key column in step. Assigning a key column directly
' is refused once its reference has been loaded or assigned.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SettingPublicTaskIssue")>  _
Public Class SettingPublicTaskIssue
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging event,
	''' so no event arguments are allocated per change. It also means listeners are not told which
	''' property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' The database generates this identity value. AutoSync.OnInsert copies it back into this field
	''' after an insert, so a new row's ID is only meaningful once it has been submitted.
	''' </summary>
	Private _ID As Decimal
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _Creator As System.Nullable(Of Integer)
	
	''' <summary>
	''' The column is NChar(10), which is fixed width. The database pads shorter strings with
	''' spaces, so a value read back may differ from the string that was assigned.
	''' </summary>
	Private _CreatedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _MW_PriorityInTaskIssue As System.Nullable(Of Short)
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _Comment As String
	
	''' <summary>
	''' These EntityRef fields hold the related rows behind the key columns, and the trailing 1
	''' keeps their property names apart from the key columns. Each one starts empty, and its
	''' HasLoadedOrAssignedValue flag drives the foreign key guards below.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Public Sub New
		MyBase.New
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' If the value is unchanged, the setter returns without raising either event, so
			' assigning the same value does not mark the row as modified.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				' Once the related MW_MemberTask is loaded or assigned, the key may only change
				' through MW_MemberTask1. Otherwise the key and the reference could point at
				' different rows. For example, after MW_MemberTask1 is set to a task with ID 3,
				' assigning 5 here throws.
				If (Me._MW_MemberTask1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator As System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, so changing between Nothing
			' and a string is detected without a null check.
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_PriorityInTaskIssue", DbType:="SmallInt")>  _
	Public Property MW_PriorityInTaskIssue As System.Nullable(Of Short)
		Get
			Return Me._MW_PriorityInTaskIssue
		End Get
		Set
			If (Me._MW_PriorityInTaskIssue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_PriorityInTaskIssue = value
				Me.SendPropertyChanged("MW_PriorityInTaskIssue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This key is held as a nullable Decimal so it can match the ID of the related ProjectNID
	''' entity, which MW_ProjectNID1 copies in below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				' This follows the same rule as the other key columns: after ProjectNID1 has a
				' loaded or assigned value, this key can only be changed through ProjectNID1.
				If (Me._ProjectNID1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
	Public Property Comment As String
		Get
			Return Me._Comment
		End Get
		Set
			If (String.Equals(Me._Comment, value) = false) Then
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_SettingPublicTaskIssue", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1 As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' The setter proceeds when the entity differs, or when the reference was never loaded.
			' In the second case, even assigning Nothing to an empty reference marks it as
			' assigned and locks the key column.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The old course loses this row before the new course gains it, so the row
					' sits in at most one SettingPublicTaskIssues collection. Moving from course A
					' to course B runs A.Remove, then sets the entity to B, then B.Add, then sets
					' the key to B.ID.
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.SettingPublicTaskIssues.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.SettingPublicTaskIssues.Add(Me)
					' The key is written to the field rather than through the MW_MemberCourse
					' setter. That setter would throw here because the reference now has an
					' assigned value, and writing the field directly also means no separate
					' MW_MemberCourse change event is raised.
					Me._MW_MemberCourse = value.ID
				Else
					' Clearing the association also clears the key, so the saved row ends up with
					' a NULL MW_MemberCourse.
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_SettingPublicTaskIssue", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1 As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			' This uses the same detach, attach and copy-key sequence as MW_MemberCourse1, applied
			' to the task reference and the MW_MemberTask key.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.SettingPublicTaskIssues.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.SettingPublicTaskIssues.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_SettingPublicTaskIssue", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1 As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			' This uses the same sequence again for the project reference. Here value.ID is stored
			' into the nullable Decimal key field.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.SettingPublicTaskIssues.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.SettingPublicTaskIssues.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = Nothing
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The method is called before any field changes so that trackers can record the original
	''' state. It skips raising the event when nothing has subscribed to PropertyChanging.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, this creates new arguments carrying the property name on each
	''' call. Association setters pass their own name, such as MW_MemberCourse1, not the key
	''' column's name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
