' Maps the tables dbo.OwnerProjectDraft and dbo.OwnerProjectDraftSetting to LINQ to SQL entity
' classes that a DataContext can load, track and save. Each scalar setter ignores an unchanged
' value. Otherwise it calls the partial Changing hook, raises PropertyChanging, writes the field,
' raises PropertyChanged and calls the Changed hook, so subscribers hear of a change before the
' field is overwritten. Foreign-key columns share state with their EntityRef navigation
' properties: assigning the navigation entity rewrites the key field, and a key cannot be set
' directly once its reference has been loaded or assigned. Child collections are EntitySets whose
' attach and detach callbacks set each child's back-reference.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System
Imports Persia


<Table(Name:="dbo.OwnerProjectDraft")> _
Partial Public Class OwnerProjectDraft
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared, immutable argument object with an empty property name is reused for every
	''' PropertyChanging notification, so listeners learn only that this object is about to change,
	''' not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	''' <summary>
	''' Raw foreign-key value for the OwnerProject association; it must stay equal to the ID of the
	''' entity held in _OwnerProject1 whenever that reference has a value.
	''' </summary>
	Private _OwnerProject As System.Nullable(Of Decimal)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _CreatedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MemberConfirmDateTime As String
	
	Private _OwnerConfirmDateTime As String
	
	Private _ResultInvoke As String
	
	''' <summary>
	''' Child rows whose OwnerProjectDraft column points at this draft's ID; they are created with
	''' callbacks in the constructor and are never replaced.
	''' </summary>
	Private _OwnerProjectTemplates As EntitySet(Of OwnerProjectTemplate)
	
	Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
	
	''' <summary>
	''' EntityRef is a structure; an empty one has neither loaded nor assigned an entity, which is
	''' what the foreign-key setters test before allowing a raw key change.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _OwnerProject1 As EntityRef(Of OwnerProject)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Decimal)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnOwnerProjectChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnOwnerProjectChanged()
	End Sub
	Partial Private Sub OnMW_MemberCourseChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_MemberCourseChanged()
	End Sub
	Partial Private Sub OnMW_MemberTaskChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_MemberTaskChanged()
	End Sub
	Partial Private Sub OnCreatedDateChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnCreatedDateChanged()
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
	Partial Private Sub OnMemberCoreChanging(ByVal value As System.Nullable(Of Decimal))
	End Sub
	Partial Private Sub OnMemberCoreChanged()
	End Sub
	Partial Private Sub OnMemberConfirmDateTimeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnMemberConfirmDateTimeChanged()
	End Sub
	Partial Private Sub OnOwnerConfirmDateTimeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnOwnerConfirmDateTimeChanged()
	End Sub
	Partial Private Sub OnResultInvokeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnResultInvokeChanged()
	End Sub
	#End Region
	
	''' <summary>
	''' Both EntitySets get attach and detach callbacks, so adding or removing a child sets or
	''' clears that child's OwnerProjectDraft1. The EntityRefs are reset to empty, and OnCreated
	''' runs last so partial code sees these fields already initialised.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._OwnerProjectTemplates = New EntitySet(Of OwnerProjectTemplate)(AddressOf Me.attach_OwnerProjectTemplates, AddressOf Me.detach_OwnerProjectTemplates)
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._OwnerProject1 = CType(Nothing,EntityRef(Of OwnerProject))
		OnCreated
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means the database assigns the identity on insert and
	''' the generated number is copied back into _ID after the insert.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Equal values return early, so assigning the current ID raises no events and calls no
			' hooks.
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
	
	<Column(Storage:="_OwnerProject", DbType:="Decimal(36,0)")>  _
	Public Property OwnerProject() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerProject
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a number as
			' different, so Nothing to 5 counts as a change but 5 to 5 does not.
			If (Me._OwnerProject.Equals(value) = false) Then
				' Once OwnerProject1 has been loaded or assigned, the key may change only through
				' that navigation property. The exception is thrown before any hook or event, so
				' the entity stays unchanged.
				If Me._OwnerProject1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnOwnerProjectChanging(value)
				Me.SendPropertyChanging
				Me._OwnerProject = value
				Me.SendPropertyChanged("OwnerProject")
				Me.OnOwnerProjectChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			' Same rule as OwnerProject: an unchanged value, including Nothing to Nothing, does
			' nothing.
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' Direct key changes are refused once MW_MemberCourse1 holds a loaded or assigned
				' value; assign the navigation property instead.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_MemberCourseChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
				Me.OnMW_MemberCourseChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				' Guard tied to MW_MemberTask1, working exactly like the course key above.
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_MemberTaskChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
				Me.OnMW_MemberTaskChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed length in SQL Server, so a shorter value read back from the database
	''' comes padded with trailing spaces.
	''' </summary>
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side. Nothing and an empty string
			' compare unequal, so switching between them raises events.
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.OnCreatedDateChanging(value)
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
				Me.OnCreatedDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Modifier has no navigation property in this class, so there is no foreign-key guard and any
	''' value is accepted.
	''' </summary>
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
			' Creator, like Modifier, is a plain nullable integer with no association guard.
			If (Me._Creator.Equals(value) = false) Then
				Me.OnCreatorChanging(value)
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
				Me.OnCreatorChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' MemberCore is not tied to any EntityRef here, so it can be changed freely.
			If (Me._MemberCore.Equals(value) = false) Then
				Me.OnMemberCoreChanging(value)
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
				Me.OnMemberCoreChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The confirmation time is stored as free text up to 50 characters; nothing here parses or
	''' checks its format.
	''' </summary>
	<Column(Storage:="_MemberConfirmDateTime", DbType:="NVarChar(50)")>  _
	Public Property MemberConfirmDateTime() As String
		Get
			Return Me._MemberConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._MemberConfirmDateTime, value) = false) Then
				Me.OnMemberConfirmDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._MemberConfirmDateTime = value
				Me.SendPropertyChanged("MemberConfirmDateTime")
				Me.OnMemberConfirmDateTimeChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_OwnerConfirmDateTime", DbType:="NVarChar(50)")>  _
	Public Property OwnerConfirmDateTime() As String
		Get
			Return Me._OwnerConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._OwnerConfirmDateTime, value) = false) Then
				Me.OnOwnerConfirmDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._OwnerConfirmDateTime = value
				Me.SendPropertyChanged("OwnerConfirmDateTime")
				Me.OnOwnerConfirmDateTimeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX) places no length limit on this text in the mapping.
	''' </summary>
	<Column(Storage:="_ResultInvoke", DbType:="NVarChar(MAX)")>  _
	Public Property ResultInvoke() As String
		Get
			Return Me._ResultInvoke
		End Get
		Set
			If (String.Equals(Me._ResultInvoke, value) = false) Then
				Me.OnResultInvokeChanging(value)
				Me.SendPropertyChanging
				Me._ResultInvoke = value
				Me.SendPropertyChanged("ResultInvoke")
				Me.OnResultInvokeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link: this draft's ID matches each template's OwnerProjectDraft column.
	''' </summary>
	<Association(Name:="OwnerProjectDraft_OwnerProjectTemplate", Storage:="_OwnerProjectTemplates", ThisKey:="ID", OtherKey:="OwnerProjectDraft")>  _
	Public Property OwnerProjectTemplates() As EntitySet(Of OwnerProjectTemplate)
		Get
			Return Me._OwnerProjectTemplates
		End Get
		Set
			' Assign replaces the contents of the existing set rather than swapping the instance,
			' so the attach and detach callbacks stay wired.
			Me._OwnerProjectTemplates.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Second one-to-many link, keyed the same way against each request's OwnerProjectDraft column.
	''' </summary>
	<Association(Name:="OwnerProjectDraft_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="OwnerProjectDraft")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
		Get
			Return Me._MemberCoreActivityRequests
		End Get
		Set
			Me._MemberCoreActivityRequests.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Navigation side of the MW_MemberCourse key; assigning it keeps the entity reference, the
	''' parent's OwnerProjectDrafts collection and the raw key in step.
	''' </summary>
	<Association(Name:="MW_MemberCourse_OwnerProjectDraft", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' It proceeds when the entity differs or when the reference was never loaded or
			' assigned. On a new draft, assigning Nothing still runs: the reference is marked as
			' assigned and the key is cleared.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before the draft is removed from the old parent's
				' collection. If that collection's callback sets this property back to Nothing,
				' the re-entrant call finds Nothing already assigned and does nothing.
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.OwnerProjectDrafts.Remove(Me)
				End If
				' The new parent is stored first, then this draft is added to its collection, so a
				' re-entrant call from that collection sees the same entity and returns.
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerProjectDrafts.Add(Me)
					' The key field is written directly, not through MW_MemberCourse. The property
					' setter would throw because the reference now has a value, and it would also
					' fire the scalar hooks. For a course whose ID is 7, _MW_MemberCourse becomes
					' 7.
					Me._MW_MemberCourse = value.ID
				Else
					' A Nothing parent leaves the key as Nothing, so the draft is saved with no
					' course.
					Me._MW_MemberCourse = CType(Nothing,Nullable(Of Short))
				End If
				' Only the navigation name is reported. Listeners of MW_MemberCourse get no
				' PropertyChanged, and its Changing and Changed hooks do not run.
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Navigation side of MW_MemberTask, using the same clear, reassign and copy-key sequence as
	''' MW_MemberCourse1.
	''' </summary>
	<Association(Name:="MW_MemberTask_OwnerProjectDraft", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.OwnerProjectDrafts.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerProjectDrafts.Add(Me)
					' The task's ID is copied straight into the key field, bypassing the guarded
					' key setter.
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Navigation side of the OwnerProject key; the key is a Decimal(36,0) and receives the
	''' parent's ID.
	''' </summary>
	<Association(Name:="OwnerProject_OwnerProjectDraft", Storage:="_OwnerProject1", ThisKey:="OwnerProject", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerProject1() As OwnerProject
		Get
			Return Me._OwnerProject1.Entity
		End Get
		Set
			Dim previousValue As OwnerProject = Me._OwnerProject1.Entity
			' As with the other references, a first assignment runs even when the new value equals
			' the current empty entity.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerProject1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OwnerProject1.Entity = Nothing
					previousValue.OwnerProjectDrafts.Remove(Me)
				End If
				Me._OwnerProject1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerProjectDrafts.Add(Me)
					' Writing the field skips the guard in OwnerProject that would otherwise throw
					' now that the reference is assigned.
					Me._OwnerProject = value.ID
				Else
					Me._OwnerProject = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("OwnerProject1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Used by every setter and collection callback before a field changes; with no subscribers
	''' nothing is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing notification, each call builds new arguments that carry the actual
	''' property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the EntitySet when a template is added. The draft announces a change, then sets
	''' the template's back-reference, whose setter copies this draft's ID into the template's key.
	''' </summary>
	Private Sub attach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
		Me.SendPropertyChanging
		entity.OwnerProjectDraft1 = Me
	End Sub
	
	''' <summary>
	''' Called when a template is removed; clearing the back-reference leaves the template's key as
	''' Nothing.
	''' </summary>
	Private Sub detach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
		Me.SendPropertyChanging
		entity.OwnerProjectDraft1 = Nothing
	End Sub
	
	''' <summary>
	''' Called when a request is added to MemberCoreActivityRequests; it points the request at this
	''' draft.
	''' </summary>
	Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.OwnerProjectDraft1 = Me
	End Sub
	
	''' <summary>
	''' Called when a request leaves the set; its link to this draft is cleared.
	''' </summary>
	Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.OwnerProjectDraft1 = Nothing
	End Sub
End Class

<Table(Name:="dbo.OwnerProjectDraftSetting")> _
Partial Public Class OwnerProjectDraftSetting
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Same shared empty-name argument pattern as OwnerProjectDraft, kept separately for this
	''' class.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	''' <summary>
	''' Unlike in OwnerProjectDraft, MW_MemberTask and MW_MemberCourse here are plain columns with
	''' no EntityRef, so their setters have no foreign-key guard.
	''' </summary>
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	''' <summary>
	''' Raw key for BI_ArchiveFileType1; it must match that entity's ID whenever the reference has a
	''' value.
	''' </summary>
	Private _BI_ArchiveFileType As System.Nullable(Of Short)
	
	Private _MW_ActionOwnerProjectDraftSetting As System.Nullable(Of Short)
	
	Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType)
	
	Private _MW_ActionOwnerProjectDraftSetting1 As EntityRef(Of MW_ActionOwnerProjectDraftSetting)
	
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
	Partial Private Sub OnMW_MemberTaskChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_MemberTaskChanged()
	End Sub
	Partial Private Sub OnMW_MemberCourseChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_MemberCourseChanged()
	End Sub
	Partial Private Sub OnBI_ArchiveFileTypeChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnBI_ArchiveFileTypeChanged()
	End Sub
	Partial Private Sub OnMW_ActionOwnerProjectDraftSettingChanging(ByVal value As System.Nullable(Of Short))
	End Sub
	Partial Private Sub OnMW_ActionOwnerProjectDraftSettingChanged()
	End Sub
	#End Region
	
	''' <summary>
	''' No child collections exist in this class, so only the two EntityRefs are reset before
	''' OnCreated runs.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_ArchiveFileType1 = CType(Nothing,EntityRef(Of BI_ArchiveFileType))
		Me._MW_ActionOwnerProjectDraftSetting1 = CType(Nothing,EntityRef(Of MW_ActionOwnerProjectDraftSetting))
		OnCreated
	End Sub
	
	''' <summary>
	''' An Int identity filled in by the database on insert and copied back into _ID by AutoSync.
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
	
	<Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				Me.OnMW_MemberTaskChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
				Me.OnMW_MemberTaskChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				Me.OnMW_MemberCourseChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
				Me.OnMW_MemberCourseChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
	Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
		Get
			Return Me._BI_ArchiveFileType
		End Get
		Set
			' Nothing to Nothing or an equal number is ignored before the guard is checked.
			If (Me._BI_ArchiveFileType.Equals(value) = false) Then
				' Changing the key directly is refused once BI_ArchiveFileType1 has been loaded or
				' assigned.
				If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnBI_ArchiveFileTypeChanging(value)
				Me.SendPropertyChanging
				Me._BI_ArchiveFileType = value
				Me.SendPropertyChanged("BI_ArchiveFileType")
				Me.OnBI_ArchiveFileTypeChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_ActionOwnerProjectDraftSetting", DbType:="SmallInt")>  _
	Public Property MW_ActionOwnerProjectDraftSetting() As System.Nullable(Of Short)
		Get
			Return Me._MW_ActionOwnerProjectDraftSetting
		End Get
		Set
			If (Me._MW_ActionOwnerProjectDraftSetting.Equals(value) = false) Then
				' Same guard for the action setting key, tied to
				' MW_ActionOwnerProjectDraftSetting1.
				If Me._MW_ActionOwnerProjectDraftSetting1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_ActionOwnerProjectDraftSettingChanging(value)
				Me.SendPropertyChanging
				Me._MW_ActionOwnerProjectDraftSetting = value
				Me.SendPropertyChanged("MW_ActionOwnerProjectDraftSetting")
				Me.OnMW_ActionOwnerProjectDraftSettingChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Assigning the archive file type moves this setting between parents'
	''' OwnerProjectDraftSettings collections and updates the raw key.
	''' </summary>
	<Association(Name:="BI_ArchiveFileType_OwnerProjectDraftSetting", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
		Get
			Return Me._BI_ArchiveFileType1.Entity
		End Get
		Set
			Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
			' A never-loaded reference always takes the first assignment, even Nothing, so later
			' raw key changes are refused.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The old parent is cleared here before the setting is removed from its
				' collection, so a re-entrant reset finds nothing left to change.
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ArchiveFileType1.Entity = Nothing
					previousValue.OwnerProjectDraftSettings.Remove(Me)
				End If
				Me._BI_ArchiveFileType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerProjectDraftSettings.Add(Me)
					' The key is copied from the parent's ID into the field, for example 3 for a
					' file type with ID 3, without raising the key's own notifications.
					Me._BI_ArchiveFileType = value.ID
				Else
					Me._BI_ArchiveFileType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("BI_ArchiveFileType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Navigation side of MW_ActionOwnerProjectDraftSetting, with the same clear, reassign and
	''' copy-key steps.
	''' </summary>
	<Association(Name:="MW_ActionOwnerProjectDraftSetting_OwnerProjectDraftSetting", Storage:="_MW_ActionOwnerProjectDraftSetting1", ThisKey:="MW_ActionOwnerProjectDraftSetting", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ActionOwnerProjectDraftSetting1() As MW_ActionOwnerProjectDraftSetting
		Get
			Return Me._MW_ActionOwnerProjectDraftSetting1.Entity
		End Get
		Set
			Dim previousValue As MW_ActionOwnerProjectDraftSetting = Me._MW_ActionOwnerProjectDraftSetting1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ActionOwnerProjectDraftSetting1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_ActionOwnerProjectDraftSetting1.Entity = Nothing
					previousValue.OwnerProjectDraftSettings.Remove(Me)
				End If
				Me._MW_ActionOwnerProjectDraftSetting1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerProjectDraftSettings.Add(Me)
					Me._MW_ActionOwnerProjectDraftSetting = value.ID
				Else
					' A Nothing parent clears the key, so the setting is saved with no action.
					Me._MW_ActionOwnerProjectDraftSetting = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ActionOwnerProjectDraftSetting1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises the shared empty-name argument before any field of this setting changes.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Reports the changed property by name after the new value is stored.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
