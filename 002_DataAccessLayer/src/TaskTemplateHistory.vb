' Maps rows of the dbo.TaskTemplateHistory table for LINQ to SQL, keeping each column in a private
' field behind a property that raises PropertyChanging before and PropertyChanged after a real
' change, so a change tracker can see edits. Eight nullable key columns are each paired with an
' EntityRef to a parent row, and the reference setters keep the key value, the reference and the
' parent's TaskTemplateHistories collection in agreement. Once a reference is loaded or assigned,
' writing the raw key throws, so after that point changes must go through the reference property.
' Five EntitySet collections hold child rows joined on ID, and their attach and detach callbacks
' point each child's TaskTemplateHistory1 back at this row or clear it.
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.TaskTemplateHistory")>  _
Public Class TaskTemplateHistory
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Identity key filled in by the database; a row not yet inserted holds the Decimal default of
	''' zero until AutoSync copies the generated value back.
	''' </summary>
	Private _ID As Decimal
	
	Private _BI_GroupProjectType As Nullable(Of Short)
	
	Private _OfficeBase As Nullable(Of Decimal)
	
	Private _MW_MemberCourse As Nullable(Of Short)
	
	Private _MW_MemberTask As Nullable(Of Short)
	
	Private _MW_MemberDegree As Nullable(Of Short)
	
	Private _MW_MemberCoreType As Nullable(Of Short)
	
	''' <summary>
	''' Creation and modification dates are stored as text in fixed-width NChar(10) columns, so no
	''' property here parses or checks them as dates.
	''' </summary>
	Private _CreatedDate As String
	
	Private _Modifier As Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _MW_TaskTemplateNecessary As Nullable(Of Short)
	
	Private _BI_StructureType As Nullable(Of Integer)
	
	''' <summary>
	''' Child collections; each is built in the constructor with callbacks that keep the child's
	''' back-reference in step with membership.
	''' </summary>
	Private _TaskTemplates As EntitySet(Of TaskTemplate)
	
	Private _TaskTemplateExtras As EntitySet(Of TaskTemplateExtra)
	
	Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
	Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
	
	''' <summary>
	''' Parent references; each pairs with the nullable key field of the same name without the
	''' trailing 1, and the two must agree whenever the reference has a value.
	''' </summary>
	Private _BI_GroupProjectType1 As EntityRef(Of BI_GroupProjectType)
	
	Private _BI_StructureType1 As EntityRef(Of BI_StructureType)
	
	Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_TaskTemplateNecessary1 As EntityRef(Of MW_TaskTemplateNecessary)
	
	Private _OfficeBase1 As EntityRef(Of OfficeBase)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Public Sub New()
		MyBase.New
		' Passing attach and detach delegates makes the set call back into this class whenever a
		' child is added to or removed from it, which is how the child side of the link gets
		' updated.
		Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
		Me._TaskTemplateExtras = New EntitySet(Of TaskTemplateExtra)(AddressOf Me.attach_TaskTemplateExtras, AddressOf Me.detach_TaskTemplateExtras)
		Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		' Each reference starts empty with HasLoadedOrAssignedValue false, so the raw key setters
		' accept writes until the reference is assigned or loaded.
		Me._BI_GroupProjectType1 = New EntityRef(Of BI_GroupProjectType)()
		Me._BI_StructureType1 = New EntityRef(Of BI_StructureType)()
		Me._MW_MemberCoreType1 = New EntityRef(Of MW_MemberCoreType)()
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
		Me._MW_TaskTemplateNecessary1 = New EntityRef(Of MW_TaskTemplateNecessary)()
		Me._OfficeBase1 = New EntityRef(Of OfficeBase)()
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
		Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
	End Sub
	
	''' <summary>
	''' AutoSync.OnInsert makes the generated identity value flow back into this property after an
	''' insert, and code should not set it for new rows because IsDbGenerated leaves the value to
	''' the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Events fire only when the value actually differs; writing the current value is
			' silent, which keeps the change tracker from marking unchanged rows.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key column for the BI_GroupProjectType1 reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GroupProjectType", DbType:="SmallInt")>  _
	Public Property BI_GroupProjectType() As Nullable(Of Short)
		Get
			Return Me._BI_GroupProjectType
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so clearing an already empty key
			' neither raises events nor reaches the exception below.
			If (Me._BI_GroupProjectType.Equals(value) = false) Then
				' After the reference has been loaded or assigned the key is owned by it; for
				' example, once BI_GroupProjectType1 holds a row, setting this property to a
				' different number throws instead of leaving key and reference pointing at
				' different rows.
				If Me._BI_GroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_GroupProjectType = value
				Me.SendPropertyChanged("BI_GroupProjectType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same guarded key pattern as BI_GroupProjectType, tied to the OfficeBase1 reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OfficeBase", DbType:="Decimal(30,0)")>  _
	Public Property OfficeBase() As Nullable(Of Decimal)
		Get
			Return Me._OfficeBase
		End Get
		Set
			If (Me._OfficeBase.Equals(value) = false) Then
				If Me._OfficeBase1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OfficeBase = value
				Me.SendPropertyChanged("OfficeBase")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Guarded key for MW_MemberCourse1; change it through that reference once the reference has a
	''' value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Guarded key for MW_MemberTask1, following the same throw-if-loaded rule.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Guarded key for MW_MemberDegree1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Guarded key for MW_MemberCoreType1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreType() As Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreType
		End Get
		Set
			If (Me._MW_MemberCoreType.Equals(value) = false) Then
				If Me._MW_MemberCoreType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCoreType = value
				Me.SendPropertyChanged("MW_MemberCoreType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			' The shared String.Equals copes with Nothing on either side, so a transition between
			' Nothing and text counts as a change.
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not tied to any reference in this class, so unlike the key columns it can be written at any
	''' time without the loaded check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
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
	
	''' <summary>
	''' Plain integer column with no reference guard, handled like Modifier.
	''' </summary>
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
	''' Guarded key for MW_TaskTemplateNecessary1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TaskTemplateNecessary", DbType:="SmallInt")>  _
	Public Property MW_TaskTemplateNecessary() As Nullable(Of Short)
		Get
			Return Me._MW_TaskTemplateNecessary
		End Get
		Set
			If (Me._MW_TaskTemplateNecessary.Equals(value) = false) Then
				If Me._MW_TaskTemplateNecessary1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_TaskTemplateNecessary = value
				Me.SendPropertyChanged("MW_TaskTemplateNecessary")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column, unlike the SmallInt keys; its value is copied from BI_StructureType1's ID when
	''' that reference is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_StructureType", DbType:="Int")>  _
	Public Property BI_StructureType() As Nullable(Of Integer)
		Get
			Return Me._BI_StructureType
		End Get
		Set
			If (Me._BI_StructureType.Equals(value) = false) Then
				If Me._BI_StructureType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_StructureType = value
				Me.SendPropertyChanged("BI_StructureType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Children whose TaskTemplateHistory column matches this row's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="TaskTemplateHistory")>  _
	Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
		Get
			Return Me._TaskTemplates
		End Get
		Set
			' Assign replaces the contents of the existing set rather than swapping the instance,
			' so the callbacks wired in the constructor stay attached.
			Me._TaskTemplates.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Same ID-to-TaskTemplateHistory join as TaskTemplates, for TaskTemplateExtra rows.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_TaskTemplateExtra", Storage:="_TaskTemplateExtras", ThisKey:="ID", OtherKey:="TaskTemplateHistory")>  _
	Public Property TaskTemplateExtras() As EntitySet(Of TaskTemplateExtra)
		Get
			Return Me._TaskTemplateExtras
		End Get
		Set
			Me._TaskTemplateExtras.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Activity log children joined on ID; the setter keeps the constructed set and its callbacks.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="TaskTemplateHistory")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs
		End Get
		Set
			Me._MemberCoreActivityLogs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Activity children joined on ID, managed like the other collections.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="TaskTemplateHistory")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Activity request children joined on ID, the last of the five child collections.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="TaskTemplateHistory")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
		Get
			Return Me._MemberCoreActivityRequests
		End Get
		Set
			Me._MemberCoreActivityRequests.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Parent reference whose setter is the only path that moves this row between
	''' BI_GroupProjectType parents while keeping both sides and the key consistent.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GroupProjectType_TaskTemplateHistory", Storage:="_BI_GroupProjectType1", ThisKey:="BI_GroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GroupProjectType1() As BI_GroupProjectType
		Get
			Return Me._BI_GroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As BI_GroupProjectType = Me._BI_GroupProjectType1.Entity
			' The second test lets the body run even when the value matches, as long as nothing
			' has been loaded or assigned yet; assigning Nothing to an untouched reference still
			' marks it as assigned and so locks the raw key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Entity is cleared before Remove so that, if removal from the old parent's
					' collection sets this reference back, the nested call finds Nothing already
					' stored and the condition above turns it into a no-op instead of recursing.
					Me._BI_GroupProjectType1.Entity = Nothing
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				' Storing the new parent before Add means any nested assignment triggered by Add
				' sees the same value already in place and does nothing.
				Me._BI_GroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' The key follows the reference; for example, assigning a parent whose ID is 4
					' sets the key to 4, and assigning Nothing clears it, so an insert or update
					' writes a key that matches.
					Me._BI_GroupProjectType = value.ID
				Else
					Me._BI_GroupProjectType = Nothing
				End If
				Me.SendPropertyChanged("BI_GroupProjectType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same detach, attach and key-copy sequence as BI_GroupProjectType1, for the BI_StructureType
	''' parent.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_StructureType_TaskTemplateHistory", Storage:="_BI_StructureType1", ThisKey:="BI_StructureType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_StructureType1() As BI_StructureType
		Get
			Return Me._BI_StructureType1.Entity
		End Get
		Set
			Dim previousValue As BI_StructureType = Me._BI_StructureType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_StructureType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Cleared before Remove so any nested reassignment from the old parent sees no
					' change.
					Me._BI_StructureType1.Entity = Nothing
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				Me._BI_StructureType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' Copies the parent's ID into the Int key column so the stored key matches the
					' reference.
					Me._BI_StructureType = value.ID
				Else
					Me._BI_StructureType = Nothing
				End If
				Me.SendPropertyChanged("BI_StructureType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference to the MW_MemberCoreType parent; it follows the same ordering rules as
	''' BI_GroupProjectType1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreType_TaskTemplateHistory", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCoreType1() As MW_MemberCoreType
		Get
			Return Me._MW_MemberCoreType1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCoreType1.Entity = Nothing
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				Me._MW_MemberCoreType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' Key follows the newly assigned parent, or becomes Nothing when the reference
					' is cleared.
					Me._MW_MemberCoreType = value.ID
				Else
					Me._MW_MemberCoreType = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCoreType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference to the MW_MemberCourse parent, moved between parents by the same remove, store,
	''' add and key-copy steps.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TaskTemplateHistory", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' Keeps the SmallInt key equal to the parent's ID.
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference to the MW_TaskTemplateNecessary parent, using the shared reference-setter
	''' sequence.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TaskTemplateNecessary_TaskTemplateHistory", Storage:="_MW_TaskTemplateNecessary1", ThisKey:="MW_TaskTemplateNecessary", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TaskTemplateNecessary1() As MW_TaskTemplateNecessary
		Get
			Return Me._MW_TaskTemplateNecessary1.Entity
		End Get
		Set
			Dim previousValue As MW_TaskTemplateNecessary = Me._MW_TaskTemplateNecessary1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_TaskTemplateNecessary1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_TaskTemplateNecessary1.Entity = Nothing
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				Me._MW_TaskTemplateNecessary1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' Key copied from the parent so the guarded scalar property stays consistent.
					Me._MW_TaskTemplateNecessary = value.ID
				Else
					Me._MW_TaskTemplateNecessary = Nothing
				End If
				Me.SendPropertyChanged("MW_TaskTemplateNecessary1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference to the OfficeBase parent; its key column is the Decimal OfficeBase property.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OfficeBase_TaskTemplateHistory", Storage:="_OfficeBase1", ThisKey:="OfficeBase", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OfficeBase1() As OfficeBase
		Get
			Return Me._OfficeBase1.Entity
		End Get
		Set
			Dim previousValue As OfficeBase = Me._OfficeBase1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OfficeBase1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OfficeBase1.Entity = Nothing
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				Me._OfficeBase1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' Decimal key taken from the parent's ID, or cleared with the reference.
					Me._OfficeBase = value.ID
				Else
					Me._OfficeBase = Nothing
				End If
				Me.SendPropertyChanged("OfficeBase1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference to the MW_MemberTask parent, following the same ordering rules.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_TaskTemplateHistory", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' Keeps the key in line with the assigned parent.
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Reference to the MW_MemberDegree parent, the last of the eight reference setters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_TaskTemplateHistory", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.TaskTemplateHistories.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TaskTemplateHistories.Add(Me)
					' Key copied from the parent after it has been added to that parent's
					' collection.
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' A single shared argument object is reused for every PropertyChanging event, so handlers
	''' always receive String.Empty as the name and cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Called by every setter and every collection callback before state changes; overridable so
	''' derived classes can add behaviour to each notification.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' Without handlers nothing is raised, and the same check in SendPropertyChanged also skips
		' building a new argument object.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the field has been written, carrying the property's name, including names of
	''' reference properties such as OfficeBase1.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a TaskTemplate is added to TaskTemplates; it signals a pending change on this row,
	''' then points the child's reference at this row so both ends of the link agree.
	''' </summary>
	Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Me
	End Sub
	
	''' <summary>
	''' Runs when a TaskTemplate leaves the set; it clears the child's reference to this row.
	''' </summary>
	Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for TaskTemplateExtras; it sets the child's back-reference to this row.
	''' </summary>
	Private Sub attach_TaskTemplateExtras(ByVal entity As TaskTemplateExtra)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for TaskTemplateExtras; it clears the child's back-reference.
	''' </summary>
	Private Sub detach_TaskTemplateExtras(ByVal entity As TaskTemplateExtra)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for log children, linking each child back to this row.
	''' </summary>
	Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for log children, unlinking the child from this row.
	''' </summary>
	Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for activity children.
	''' </summary>
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for activity children.
	''' </summary>
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for request children, matching the pattern of the other four collections.
	''' </summary>
	Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for request children; like every callback here it raises PropertyChanging on
	''' this row before touching the child.
	''' </summary>
	Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.TaskTemplateHistory1 = Nothing
	End Sub
End Class
