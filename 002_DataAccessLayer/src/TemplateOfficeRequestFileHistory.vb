' Maps one row of the history table to a LINQ to SQL entity whose properties report changes and
' keep both sides of each relationship in step. Scalar setters skip unchanged values and raise
' PropertyChanging before storing and PropertyChanged after. Three child collections are
' EntitySets whose attach and detach callbacks point each child's back-reference at this row or
' clear it. Two parent links are EntityRefs. Assigning one updates the parent's collection and
' copies the parent's ID into the matching key column. Once such a link is loaded or assigned,
' that key column can no longer be set directly.
Imports System.Linq.Expressions
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.TemplateOfficeRequestFileHistory")> _
Public Class TemplateOfficeRequestFileHistory
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging event,
	''' so listeners learn only that this object is about to change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _BI_ProjectReqType As System.Nullable(Of Integer)
	
	Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _Comment As String
	
	Private _MW_TaskTemplateNecessary As System.Nullable(Of Short)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _TemplateOfficeRequestFiles As EntitySet(Of TemplateOfficeRequestFile)
	
	Private _OfficeRequestFiles As EntitySet(Of OfficeRequestFile)
	
	Private _OfficeRequestMemberCores As EntitySet(Of OfficeRequestMemberCore)
	
	''' <summary>
	''' Holds the loaded or assigned parent object, separate from the raw key in _MW_MemberCourse.
	''' The two are kept consistent by the MW_MemberCourse1 setter.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Public Sub New()
		MyBase.New
		' Passing the attach and detach callbacks here makes every Add to or Remove from these
		' sets also update the child's reference back to this row.
		Me._TemplateOfficeRequestFiles = New EntitySet(Of TemplateOfficeRequestFile)(AddressOf Me.attach_TemplateOfficeRequestFiles, AddressOf Me.detach_TemplateOfficeRequestFiles)
		Me._OfficeRequestFiles = New EntitySet(Of OfficeRequestFile)(AddressOf Me.attach_OfficeRequestFiles, AddressOf Me.detach_OfficeRequestFiles)
		Me._OfficeRequestMemberCores = New EntitySet(Of OfficeRequestMemberCore)(AddressOf Me.attach_OfficeRequestMemberCores, AddressOf Me.detach_OfficeRequestMemberCores)
		Me._MW_MemberCourse1 = Nothing
		Me._MW_MemberTask1 = Nothing
	End Sub
	
	''' <summary>
	''' AutoSync.OnInsert reads the database-generated identity back into _ID after an insert, so ID
	''' is only meaningful for rows that have been saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Equal values return without raising either event, so assigning the same value never
			' marks the entity as changed.
			If ((Me._ID = value)  _
						= false) Then
				' PropertyChanging must come before the field is overwritten so that a change
				' tracker listening to it can still see the original value.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
	Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ProjectReqType
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus 5 as
			' different, so clearing a value still raises both events.
			If (Me._BI_ProjectReqType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_ProjectReqType = value
				Me.SendPropertyChanged("BI_ProjectReqType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_BaseGroupProjectType
		End Get
		Set
			If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_BaseGroupProjectType = value
				Me.SendPropertyChanged("MW_BaseGroupProjectType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals accepts Nothing on either side, but Nothing and an empty string
			' compare as different, so replacing Nothing with "" raises both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
	Public Property Comment() As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TaskTemplateNecessary", DbType:="SmallInt")>  _
	Public Property MW_TaskTemplateNecessary() As System.Nullable(Of Short)
		Get
			Return Me._MW_TaskTemplateNecessary
		End Get
		Set
			If (Me._MW_TaskTemplateNecessary.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_TaskTemplateNecessary = value
				Me.SendPropertyChanged("MW_TaskTemplateNecessary")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' When the parent object is already loaded or assigned, changing the key alone
				' would leave it out of step, so the setter throws. The key must then be changed
				' through MW_MemberCourse1. Setting the same value returns earlier and does not
				' throw.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link: the children are the rows whose TemplateOfficeRequestFileHistory column
	''' equals this row's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TemplateOfficeRequestFileHistory_TemplateOfficeRequestFile", Storage:="_TemplateOfficeRequestFiles", ThisKey:="ID", OtherKey:="TemplateOfficeRequestFileHistory")>  _
	Public Property TemplateOfficeRequestFiles() As EntitySet(Of TemplateOfficeRequestFile)
		Get
			Return Me._TemplateOfficeRequestFiles
		End Get
		Set
			' Assign keeps the existing set object, with its callbacks, and replaces only its
			' contents.
			Me._TemplateOfficeRequestFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TemplateOfficeRequestFileHistory_OfficeRequestFile", Storage:="_OfficeRequestFiles", ThisKey:="ID", OtherKey:="TemplateOfficeRequestFileHistory")>  _
	Public Property OfficeRequestFiles() As EntitySet(Of OfficeRequestFile)
		Get
			Return Me._OfficeRequestFiles
		End Get
		Set
			Me._OfficeRequestFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TemplateOfficeRequestFileHistory_OfficeRequestMemberCore", Storage:="_OfficeRequestMemberCores", ThisKey:="ID", OtherKey:="TemplateOfficeRequestFileHistory")>  _
	Public Property OfficeRequestMemberCores() As EntitySet(Of OfficeRequestMemberCore)
		Get
			Return Me._OfficeRequestMemberCores
		End Get
		Set
			Me._OfficeRequestMemberCores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TemplateOfficeRequestFileHistory", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' Runs either when the parent differs or when the reference has never been loaded or
			' assigned. So assigning Nothing to an untouched reference still marks it as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before removal from the old parent's collection. If
					' that removal sets this property again, the setter then sees an unchanged,
					' assigned value and returns instead of recursing.
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.TemplateOfficeRequestFileHistories.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TemplateOfficeRequestFileHistories.Add(Me)
					' Writes the field directly because the MW_MemberCourse setter would now
					' throw. For example, assigning a course whose ID is 7 stores 7, and assigning
					' Nothing stores a null key.
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
				End If
				' Only the reference's name is reported, even though the MW_MemberCourse key
				' column changed too.
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as MW_MemberCourse1: the key column MW_MemberTask is filled from the task's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_TemplateOfficeRequestFileHistory", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.TemplateOfficeRequestFileHistories.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TemplateOfficeRequestFileHistories.Add(Me)
					' Written to the field for the same reason as the course key, since the
					' reference now counts as assigned.
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The generated PropertyChangingEvent field is Nothing when no handler is attached, and
		' the event is then skipped.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' A new args object is created per call because, unlike the changing event, this one
			' carries the property name.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the set's Add. This row raises PropertyChanging because its collection is
	''' changing, then the child is pointed at this row through TemplateOfficeRequestFileHistory1.
	''' </summary>
	Private Sub attach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
		Me.SendPropertyChanging
		entity.TemplateOfficeRequestFileHistory1 = Me
	End Sub
	
	''' <summary>
	''' Called by the set's Remove; clearing the child's reference detaches it from this row.
	''' </summary>
	Private Sub detach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
		Me.SendPropertyChanging
		entity.TemplateOfficeRequestFileHistory1 = Nothing
	End Sub
	
	''' <summary>
	''' Same attach step as for TemplateOfficeRequestFiles, applied to OfficeRequestFile children.
	''' </summary>
	Private Sub attach_OfficeRequestFiles(ByVal entity As OfficeRequestFile)
		Me.SendPropertyChanging
		entity.TemplateOfficeRequestFileHistory1 = Me
	End Sub
	
	Private Sub detach_OfficeRequestFiles(ByVal entity As OfficeRequestFile)
		Me.SendPropertyChanging
		entity.TemplateOfficeRequestFileHistory1 = Nothing
	End Sub
	
	''' <summary>
	''' Same attach step, applied to OfficeRequestMemberCore children.
	''' </summary>
	Private Sub attach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)
		Me.SendPropertyChanging
		entity.TemplateOfficeRequestFileHistory1 = Me
	End Sub
	
	''' <summary>
	''' Clears the member-core child's link when it is removed from OfficeRequestMemberCores.
	''' </summary>
	Private Sub detach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)
		Me.SendPropertyChanging
		entity.TemplateOfficeRequestFileHistory1 = Nothing
	End Sub
End Class
