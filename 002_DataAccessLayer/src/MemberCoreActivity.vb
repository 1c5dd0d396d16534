Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Maps one row of dbo.MemberCoreActivity. Every setter raises PropertyChanging before writing
''' its field and PropertyChanged after, which lets a DataContext track edits. Each key column
''' and its reference property (the names ending in 1 or 2) are two views of one link, and the
''' reference setters keep them in step. Columns that leave UpdateCheck unset are compared with
''' the database on update, so a row changed elsewhere since it was read raises a conflict on
''' submit.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivity")>  _
Public Class MemberCoreActivity
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging raise, so no arguments object is
	''' created per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Decimal(36,0) holds whole numbers only. A .NET Decimal carries at most 28 or 29
	''' significant digits, so a larger stored value cannot be read into this field.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Holds the ProjectNID key column. Two paths write it: the ProjectNID setter, which is allowed
	''' only while _ProjectNID1 is neither loaded nor assigned, and the ProjectNID1 setter, which
	''' copies value.ID here or clears it to Nothing.
	''' </summary>
	Private _ProjectNID As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' Key behind TaskTemplateHistory1. Its column is Decimal(18,0), narrower than the
	''' Decimal(36,0) used by most other Decimal keys in this class.
	''' </summary>
	Private _TaskTemplateHistory As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' Key behind MemberCore1, the first of two links to MemberCore. The second link, MemberCore2,
	''' writes _MemberCoreHelper instead, so assigning one reference leaves the other key as it was.
	''' </summary>
	Private _MemberCore As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' SmallInt key behind MW_MemberCourse1. MW_MemberCourseToShow is a separate field that no
	''' setter here copies into or out of.
	''' </summary>
	Private _MW_MemberCourse As Global.System.Nullable(Of Short)
	
	''' <summary>
	''' SmallInt key behind MW_MemberDegree1. Its setter throws once that reference has been loaded
	''' or assigned.
	''' </summary>
	Private _MW_MemberDegree As Global.System.Nullable(Of Short)
	
	''' <summary>
	''' SmallInt key behind MW_MemberTask1. It is stored apart from _MW_MemberTaskToShow.
	''' </summary>
	Private _MW_MemberTask As Global.System.Nullable(Of Short)
	
	''' <summary>
	''' Plain Int with no reference property. No code here derives it from or compares it with
	''' _MemberAfterCapacity, which the database fills.
	''' </summary>
	Private _MemberBeforeCapacity As Global.System.Nullable(Of Integer)
	
	Private _ProjectCapacity As Global.System.Nullable(Of Integer)
	
	Private _MemberAfterCapacity As Global.System.Nullable(Of Integer)
	
	Private _MemberBeforeTaskCount As Global.System.Nullable(Of Decimal)
	
	Private _ProjectTaskCoff As Global.System.Nullable(Of Decimal)
	
	Private _MemberAfterTaskCount As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' Modifier and Creator are plain Int columns with no reference property. Any value is
	''' accepted, and this class neither fills them in nor checks that they name an existing row.
	''' </summary>
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' Held as String although the column is NChar(10). No code here parses, formats or checks this
	''' text.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As Global.System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Key behind MemberCoreSpecialization1. SecondMemberCoreSpecialization keys the second link to
	''' the same table, and the two keys may hold the same ID or different IDs.
	''' </summary>
	Private _MemberCoreSpecialization As Global.System.Nullable(Of Decimal)
	
	Private _BeforeMemberCoreSpecializationHistory As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' SmallInt key behind MW_Activitystatuse1.
	''' </summary>
	Private _MW_Activitystatuse As Global.System.Nullable(Of Short)
	
	Private _ActivityDate As String
	
	Private _RegisterTime As String
	
	''' <summary>
	''' Key behind MemberCoreProjectGift1, written directly by that reference's setter.
	''' </summary>
	Private _MemberCoreProjectGift As Global.System.Nullable(Of Decimal)
	
	Private _PrintUserDateInfo As String
	
	''' <summary>
	''' The Second-prefixed fields mirror the unprefixed capacity and task-count fields with
	''' matching column types, including database-filled After values. No code in this class copies
	''' values between the two groups.
	''' </summary>
	Private _SecondMemberAfterCapacity As Global.System.Nullable(Of Integer)
	
	Private _SecondMemberBeforeCapacity As Global.System.Nullable(Of Integer)
	
	Private _SecondProjectCapacity As Global.System.Nullable(Of Integer)
	
	Private _SecondProjectTaskCoff As Global.System.Nullable(Of Decimal)
	
	Private _SecondMemberAfterTaskCount As Global.System.Nullable(Of Decimal)
	
	Private _SecondMemberBeforeTaskCount As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' Key behind MemberCoreSpecialization2 and the ThisKey of its association.
	''' </summary>
	Private _SecondMemberCoreSpecialization As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' SmallInt key behind MW_ProjectNIDCalcByUser1.
	''' </summary>
	Private _MW_ProjectNIDCalcByUser As Global.System.Nullable(Of Short)
	
	''' <summary>
	''' Key behind ProjectNIDCopy1. AccordingProjectNIDCopy holds the key of a second link into the
	''' same table.
	''' </summary>
	Private _ProjectNIDCopy As Global.System.Nullable(Of Decimal)
	
	Private _MemberCoreActivityParent As Global.System.Nullable(Of Decimal)
	
	Private _PrintActivityDate As String
	
	Private _EndActivityInfo As String
	
	''' <summary>
	''' SmallInt key behind MW_MemberCoreActivityFreeType1. MemberCoreActivityFreeTypeInfo is free
	''' text stored beside it, with no link between the two.
	''' </summary>
	Private _MW_MemberCoreActivityFreeType As Global.System.Nullable(Of Short)
	
	Private _MemberCoreActivityFreeTypeInfo As String
	
	Private _AccordingRefNO As String
	
	''' <summary>
	''' Key behind ProjectNIDCopy2. That reference's setter writes it directly from value.ID.
	''' </summary>
	Private _AccordingProjectNIDCopy As Global.System.Nullable(Of Decimal)
	
	Private _CapacityPrint As String
	
	Private _FloorPrint As String
	
	''' <summary>
	''' Key behind MemberCoreActivityRequest1.
	''' </summary>
	Private _MemberCoreActivityRequest As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' BigInt value held as Long. No scaling or rounding is applied to it in this class.
	''' </summary>
	Private _CostValue As Global.System.Nullable(Of Long)
	
	Private _CostConfirmDateTime As String
	
	Private _CostDocfile As String
	
	''' <summary>
	''' Key behind MemberCore2, written directly by that setter. _MemberCoreHelperFullName is not
	''' touched when this key changes.
	''' </summary>
	Private _MemberCoreHelper As Global.System.Nullable(Of Decimal)
	
	Private _MemberCoreHelperFullName As String
	
	Private _MemberCoreHelperDateTime As String
	
	''' <summary>
	''' SmallInt key behind MW_MemberCoreAssignType1.
	''' </summary>
	Private _MW_MemberCoreAssignType As Global.System.Nullable(Of Short)
	
	''' <summary>
	''' SmallInt key behind MW_FreeType1.
	''' </summary>
	Private _MW_FreeType As Global.System.Nullable(Of Short)
	
	Private _MW_MemberCourseToShow As Global.System.Nullable(Of Short)
	
	Private _MW_MemberTaskToShow As Global.System.Nullable(Of Short)
	
	''' <summary>
	''' Int key behind ESICourseDate1.
	''' </summary>
	Private _ESICourseDate As Global.System.Nullable(Of Integer)
	
	Private _PrintDateComment As String
	
	Private _LetterNo As String
	
	Private _FreeComment As String
	
	''' <summary>
	''' SmallInt key behind MW_FreeMethode1.
	''' </summary>
	Private _MW_FreeMethode As Global.System.Nullable(Of Short)
	
	Private _MW_DeleteReason As Global.System.Nullable(Of Short)
	
	Private _FreeRuleInfo As String
	
	Private _FreeByLimmitation As String
	
	Private _NoneScore As String
	
	''' <summary>
	''' Holds the children whose MemberCoreActivity column matches _ID. Like the other five sets, it
	''' is created once in the constructor and is never replaced; the property setter changes only
	''' its contents.
	''' </summary>
	Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
	
	Private _ElectricRequests As EntitySet(Of ElectricRequest)
	
	Private _MemberCoreActivityDetails As EntitySet(Of MemberCoreActivityDetail)
	
	Private _MemberCoreSpecializationHistories As EntitySet(Of MemberCoreSpecializationHistory)
	
	Private _MemberCoreActivityAgents As EntitySet(Of MemberCoreActivityAgent)
	
	Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)
	
	''' <summary>
	''' Each reference field below backs one foreign-key association and is read through its Entity.
	''' Its HasLoadedOrAssignedValue decides whether the matching key setter may still run.
	''' </summary>
	Private _ESICourseDate1 As EntityRef(Of ESICourseDate)
	
	Private _MemberCoreProjectGift1 As EntityRef(Of MemberCoreProjectGift)
	
	Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)
	
	''' <summary>
	''' Second EntityRef to MemberCoreSpecialization, keyed by SecondMemberCoreSpecialization and
	''' paired with the parent's MemberCoreActivities1.
	''' </summary>
	Private _MemberCoreSpecialization2 As EntityRef(Of MemberCoreSpecialization)
	
	Private _MW_Activitystatuse1 As EntityRef(Of MW_Activitystatuse)
	
	Private _MW_FreeMethode1 As EntityRef(Of MW_FreeMethode)
	
	Private _MW_FreeType1 As EntityRef(Of MW_FreeType)
	
	Private _MW_MemberCoreActivityFreeType1 As EntityRef(Of MW_MemberCoreActivityFreeType)
	
	Private _MW_MemberCoreAssignType1 As EntityRef(Of MW_MemberCoreAssignType)
	
	Private _MW_ProjectNIDCalcByUser1 As EntityRef(Of MW_ProjectNIDCalcByUser)
	
	Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
	
	''' <summary>
	''' Second EntityRef to ProjectNIDCopy, keyed by AccordingProjectNIDCopy.
	''' </summary>
	Private _ProjectNIDCopy2 As EntityRef(Of ProjectNIDCopy)
	
	Private _TaskTemplateHistory1 As EntityRef(Of TaskTemplateHistory)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Second EntityRef to MemberCore, keyed by MemberCoreHelper.
	''' </summary>
	Private _MemberCore2 As EntityRef(Of MemberCore)
	
	Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)
	
	''' <summary>
	''' Builds a detached row with every scalar field at its type default: the Nullable fields and
	''' strings are Nothing and _ID is 0. The insert later replaces _ID. Only the collections and
	''' references are set up here.
	''' </summary>
	Public Sub New()
		MyBase.New
		' Each set calls its attach handler when a row is added and its detach handler when
		' one is removed. These set or clear that row's MemberCoreActivity1 reference. The
		' sets must exist before any property is used.
		Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
		' ElectricRequests gets the same handler pair. Each attach or detach raises
		' PropertyChanging on this row and then sets or clears the child's MemberCoreActivity1.
		Me._ElectricRequests = New EntitySet(Of ElectricRequest)(AddressOf Me.attach_ElectricRequests, AddressOf Me.detach_ElectricRequests)
		Me._MemberCoreActivityDetails = New EntitySet(Of MemberCoreActivityDetail)(AddressOf Me.attach_MemberCoreActivityDetails, AddressOf Me.detach_MemberCoreActivityDetails)
		Me._MemberCoreSpecializationHistories = New EntitySet(Of MemberCoreSpecializationHistory)(AddressOf Me.attach_MemberCoreSpecializationHistories, AddressOf Me.detach_MemberCoreSpecializationHistories)
		Me._MemberCoreActivityAgents = New EntitySet(Of MemberCoreActivityAgent)(AddressOf Me.attach_MemberCoreActivityAgents, AddressOf Me.detach_MemberCoreActivityAgents)
		' This is the last child set. The EntityRef fields below take no handlers because their
		' own property setters keep both ends of each link in step.
		Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		' A default EntityRef is neither loaded nor assigned, so the key properties can be set
		' freely on a new object until a reference is loaded or assigned.
		Me._ESICourseDate1 = CType(Nothing,EntityRef(Of ESICourseDate))
		Me._MemberCoreProjectGift1 = CType(Nothing,EntityRef(Of MemberCoreProjectGift))
		Me._MemberCoreSpecialization1 = CType(Nothing,EntityRef(Of MemberCoreSpecialization))
		' Two EntityRef fields point at MemberCoreSpecialization. _MemberCoreSpecialization1
		' follows the MemberCoreSpecialization column and _MemberCoreSpecialization2 follows
		' SecondMemberCoreSpecialization, so each loads, is assigned and locks its own key on its
		' own.
		Me._MemberCoreSpecialization2 = CType(Nothing,EntityRef(Of MemberCoreSpecialization))
		Me._MW_Activitystatuse1 = CType(Nothing,EntityRef(Of MW_Activitystatuse))
		Me._MW_FreeMethode1 = CType(Nothing,EntityRef(Of MW_FreeMethode))
		Me._MW_FreeType1 = CType(Nothing,EntityRef(Of MW_FreeType))
		Me._MW_MemberCoreActivityFreeType1 = CType(Nothing,EntityRef(Of MW_MemberCoreActivityFreeType))
		Me._MW_MemberCoreAssignType1 = CType(Nothing,EntityRef(Of MW_MemberCoreAssignType))
		Me._MW_ProjectNIDCalcByUser1 = CType(Nothing,EntityRef(Of MW_ProjectNIDCalcByUser))
		Me._ProjectNIDCopy1 = CType(Nothing,EntityRef(Of ProjectNIDCopy))
		' The second ProjectNIDCopy reference starts empty like the first. It is tied to the
		' AccordingProjectNIDCopy column, so assigning ProjectNIDCopy2 leaves the ProjectNIDCopy
		' key free to change.
		Me._ProjectNIDCopy2 = CType(Nothing,EntityRef(Of ProjectNIDCopy))
		Me._TaskTemplateHistory1 = CType(Nothing,EntityRef(Of TaskTemplateHistory))
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberDegree1 = CType(Nothing,EntityRef(Of MW_MemberDegree))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._ProjectNID1 = CType(Nothing,EntityRef(Of ProjectNID))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
		' The second MemberCore reference is keyed by MemberCoreHelper, apart from _MemberCore1,
		' which is keyed by MemberCore.
		Me._MemberCore2 = CType(Nothing,EntityRef(Of MemberCore))
		' Because every reference starts neither loaded nor assigned, the first assignment to any
		' reference property runs its full setter block, even when Nothing is assigned.
		Me._MemberCoreActivityRequest1 = CType(Nothing,EntityRef(Of MemberCoreActivityRequest))
	End Sub
	
	''' <summary>
	''' The database assigns this identity and it is copied back here after insert, so a value
	''' set on a new object is replaced. Every child set below joins on this key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			' On a new object this returns 0, or whatever code assigned, until the insert copies
			' the generated value back.
			Return Me._ID
		End Get
		Set
			' Assigning the current value raises no events, so it does not count as a change.
			If ((Me._ID = value)  _
						= false) Then
				' Unlike the key setters, this checks no reference and no child set, even though
				' every child set joins on ID.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Decimal(36,0) key, so Nothing is saved as NULL. ProjectNID1 is the reference that
	''' fills it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and treats Nothing as
			' different from 0.
			If (Me._ProjectNID.Equals(value) = false) Then
				' The key cannot change here once ProjectNID1 has been loaded or assigned:
				' this throws ForeignKeyReferenceAlreadyHasValueException. Change the link
				' through ProjectNID1 instead, which writes the key field directly. Every key
				' property below that checks its reference follows the same rule.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					' The throw comes before SendPropertyChanging, so a rejected set raises no
					' event and leaves _ProjectNID as it was.
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				' Reached only for a real change. With _ProjectNID at 5, assigning 5.00 is skipped
				' above because Decimal equality ignores trailing zeros, while assigning Nothing
				' counts as a change.
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' TaskTemplateHistory key, mapped as Decimal(18,0) rather than the Decimal(36,0) of the other
	''' Decimal keys here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskTemplateHistory", DbType:="Decimal(18,0)")>  _
	Public Property TaskTemplateHistory() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._TaskTemplateHistory
		End Get
		Set
			If (Me._TaskTemplateHistory.Equals(value) = false) Then
				' The guard reads _TaskTemplateHistory1, the reference whose ThisKey is this
				' column.
				If Me._TaskTemplateHistory1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._TaskTemplateHistory = value
				Me.SendPropertyChanged("TaskTemplateHistory")
			End If
		End Set
	End Property
	
	''' <summary>
	''' MemberCore key, filled through MemberCore1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				' Only _MemberCore1 is checked. Assigning MemberCore2 does not lock this key,
				' because MemberCore2 uses MemberCoreHelper.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, with a range of -32768 to 32767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' A reference assigned Nothing still counts as assigned. Once MW_MemberCourse1 has
				' been set, even to Nothing, this line throws for any new key value.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As Global.System.Nullable(Of Short)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As Global.System.Nullable(Of Short)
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
	''' Plain Int with a range of -2,147,483,648 to 2,147,483,647 and no guard. Any value in that
	''' range is accepted here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberBeforeCapacity", DbType:="Int")>  _
	Public Property MemberBeforeCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._MemberBeforeCapacity
		End Get
		Set
			If (Me._MemberBeforeCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberBeforeCapacity = value
				Me.SendPropertyChanged("MemberBeforeCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain Int like MemberBeforeCapacity. No code here ties it to the capacity fields around it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacity", DbType:="Int")>  _
	Public Property ProjectCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._ProjectCapacity
		End Get
		Set
			If (Me._ProjectCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectCapacity = value
				Me.SendPropertyChanged("ProjectCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The database supplies this value. It is never written on insert or update, and it is
	''' read back after every insert and update, replacing whatever code assigned.
	''' UpdateCheck.Never keeps it out of the concurrency check, so a change made in the
	''' database causes no conflict.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberAfterCapacity", AutoSync:=AutoSync.Always, DbType:="Int", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property MemberAfterCapacity() As Global.System.Nullable(Of Integer)
		Get
			' Returns the value read back after the last insert or update. Before the first submit
			' it returns whatever code last assigned.
			Return Me._MemberAfterCapacity
		End Get
		Set
			' The setter still raises both events like any other, although the value it stores is
			' not sent to the database.
			If (Me._MemberAfterCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberAfterCapacity = value
				Me.SendPropertyChanged("MemberAfterCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,2) keeps two decimal places, so a value with more places does not survive a
	''' save and reload unchanged.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberBeforeTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property MemberBeforeTaskCount() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberBeforeTaskCount
		End Get
		Set
			If (Me._MemberBeforeTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberBeforeTaskCount = value
				Me.SendPropertyChanged("MemberBeforeTaskCount")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,2) like MemberBeforeTaskCount. A value such as 0.125 has three places and so does
	''' not come back unchanged after a save and reload.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectTaskCoff", DbType:="Decimal(18,2)")>  _
	Public Property ProjectTaskCoff() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._ProjectTaskCoff
		End Get
		Set
			If (Me._ProjectTaskCoff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectTaskCoff = value
				Me.SendPropertyChanged("ProjectTaskCoff")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like MemberAfterCapacity, this is read back from the database after every insert and
	''' update, so a value set in code is lost. Its column is Decimal(19,2), one digit wider
	''' than the Decimal(18,2) of MemberBeforeTaskCount.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberAfterTaskCount", AutoSync:=AutoSync.Always, DbType:="Decimal(19,2)", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property MemberAfterTaskCount() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberAfterTaskCount
		End Get
		Set
			If (Me._MemberAfterTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberAfterTaskCount = value
				Me.SendPropertyChanged("MemberAfterTaskCount")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain Int with no reference. Nothing in this class sets it when other columns change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Global.System.Nullable(Of Integer)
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
	
	''' <summary>
	''' NChar(10) is fixed length: the database pads shorter text with spaces. "abc" comes back
	''' as "abc" plus seven spaces, so assigning "abc" again after a read counts as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, and Nothing differs from an empty
			' string, so switching between them counts as a change.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Creator, like Modifier, is a plain Int that this class does not fill in.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Global.System.Nullable(Of Integer)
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
	''' This column is NChar(10), with the same space padding on read-back as ModifiedDate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	''' <summary>
	''' MemberCoreSpecialization key, the ThisKey of MemberCoreSpecialization1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSpecialization() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSpecialization
		End Get
		Set
			If (Me._MemberCoreSpecialization.Equals(value) = false) Then
				' This checks _MemberCoreSpecialization1 only. Loading or assigning
				' MemberCoreSpecialization2 leaves this key free to change.
				If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSpecialization = value
				Me.SendPropertyChanged("MemberCoreSpecialization")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a plain column with no reference property. It is not tied to the
	''' MemberCoreSpecializationHistories set below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeforeMemberCoreSpecializationHistory", DbType:="Decimal(36,0)")>  _
	Public Property BeforeMemberCoreSpecializationHistory() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._BeforeMemberCoreSpecializationHistory
		End Get
		Set
			If (Me._BeforeMemberCoreSpecializationHistory.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BeforeMemberCoreSpecializationHistory = value
				Me.SendPropertyChanged("BeforeMemberCoreSpecializationHistory")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key for MW_Activitystatuse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Activitystatuse", DbType:="SmallInt")>  _
	Public Property MW_Activitystatuse() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_Activitystatuse
		End Get
		Set
			If (Me._MW_Activitystatuse.Equals(value) = false) Then
				If Me._MW_Activitystatuse1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Activitystatuse = value
				Me.SendPropertyChanged("MW_Activitystatuse")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as NVarChar(50) text, so its format is whatever the caller writes. A set counts as a
	''' change by ordinal string comparison, not by date value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActivityDate", DbType:="NVarChar(50)")>  _
	Public Property ActivityDate() As String
		Get
			Return Me._ActivityDate
		End Get
		Set
			If (String.Equals(Me._ActivityDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ActivityDate = value
				Me.SendPropertyChanged("ActivityDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(20) text. Nothing here parses it as a time.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterTime", DbType:="NVarChar(20)")>  _
	Public Property RegisterTime() As String
		Get
			Return Me._RegisterTime
		End Get
		Set
			If (String.Equals(Me._RegisterTime, value) = false) Then
				Me.SendPropertyChanging
				Me._RegisterTime = value
				Me.SendPropertyChanged("RegisterTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' MemberCoreProjectGift key, written by MemberCoreProjectGift1 once that reference is used.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreProjectGift", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreProjectGift() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreProjectGift
		End Get
		Set
			If (Me._MemberCoreProjectGift.Equals(value) = false) Then
				If Me._MemberCoreProjectGift1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreProjectGift = value
				Me.SendPropertyChanged("MemberCoreProjectGift")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) free text. No setter here writes it as a side effect of changing another
	''' column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintUserDateInfo", DbType:="NVarChar(250)")>  _
	Public Property PrintUserDateInfo() As String
		Get
			Return Me._PrintUserDateInfo
		End Get
		Set
			If (String.Equals(Me._PrintUserDateInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._PrintUserDateInfo = value
				Me.SendPropertyChanged("PrintUserDateInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The database supplies this value and it is refreshed after every insert and update, as
	''' with MemberAfterCapacity.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondMemberAfterCapacity", AutoSync:=AutoSync.Always, DbType:="Int", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SecondMemberAfterCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._SecondMemberAfterCapacity
		End Get
		Set
			If (Me._SecondMemberAfterCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondMemberAfterCapacity = value
				Me.SendPropertyChanged("SecondMemberAfterCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Second counterpart of MemberBeforeCapacity, with the same Int type. The two are set
	''' independently.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondMemberBeforeCapacity", DbType:="Int")>  _
	Public Property SecondMemberBeforeCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._SecondMemberBeforeCapacity
		End Get
		Set
			If (Me._SecondMemberBeforeCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondMemberBeforeCapacity = value
				Me.SendPropertyChanged("SecondMemberBeforeCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondProjectCapacity", DbType:="Int")>  _
	Public Property SecondProjectCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._SecondProjectCapacity
		End Get
		Set
			If (Me._SecondProjectCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondProjectCapacity = value
				Me.SendPropertyChanged("SecondProjectCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,2) like ProjectTaskCoff, with the same two-place storage. The two are stored
	''' independently.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondProjectTaskCoff", DbType:="Decimal(18,2)")>  _
	Public Property SecondProjectTaskCoff() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._SecondProjectTaskCoff
		End Get
		Set
			If (Me._SecondProjectTaskCoff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondProjectTaskCoff = value
				Me.SendPropertyChanged("SecondProjectTaskCoff")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The database supplies this value and it is refreshed after every insert and update, as
	''' with MemberAfterTaskCount.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondMemberAfterTaskCount", AutoSync:=AutoSync.Always, DbType:="Decimal(19,2)", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SecondMemberAfterTaskCount() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._SecondMemberAfterTaskCount
		End Get
		Set
			If (Me._SecondMemberAfterTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondMemberAfterTaskCount = value
				Me.SendPropertyChanged("SecondMemberAfterTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondMemberBeforeTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property SecondMemberBeforeTaskCount() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._SecondMemberBeforeTaskCount
		End Get
		Set
			If (Me._SecondMemberBeforeTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondMemberBeforeTaskCount = value
				Me.SendPropertyChanged("SecondMemberBeforeTaskCount")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SecondMemberCoreSpecialization key, the ThisKey of MemberCoreSpecialization2.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondMemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property SecondMemberCoreSpecialization() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._SecondMemberCoreSpecialization
		End Get
		Set
			If (Me._SecondMemberCoreSpecialization.Equals(value) = false) Then
				' The guard is _MemberCoreSpecialization2, the reference that uses this
				' column, not _MemberCoreSpecialization1.
				If Me._MemberCoreSpecialization2.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._SecondMemberCoreSpecialization = value
				Me.SendPropertyChanged("SecondMemberCoreSpecialization")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key for MW_ProjectNIDCalcByUser1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectNIDCalcByUser", DbType:="SmallInt")>  _
	Public Property MW_ProjectNIDCalcByUser() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_ProjectNIDCalcByUser
		End Get
		Set
			If (Me._MW_ProjectNIDCalcByUser.Equals(value) = false) Then
				If Me._MW_ProjectNIDCalcByUser1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectNIDCalcByUser = value
				Me.SendPropertyChanged("MW_ProjectNIDCalcByUser")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Key for ProjectNIDCopy1. Two keys point into ProjectNIDCopy, and this one belongs to the
	''' first link.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDCopy() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDCopy
		End Get
		Set
			If (Me._ProjectNIDCopy.Equals(value) = false) Then
				If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNIDCopy = value
				Me.SendPropertyChanged("ProjectNIDCopy")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a plain column with no reference property or guard, so it can be set at any
	''' time. Nothing here checks that it names an existing row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityParent", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivityParent() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivityParent
		End Get
		Set
			If (Me._MemberCoreActivityParent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCoreActivityParent = value
				Me.SendPropertyChanged("MemberCoreActivityParent")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored apart from ActivityDate. Setting one leaves the other unchanged.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintActivityDate", DbType:="NVarChar(50)")>  _
	Public Property PrintActivityDate() As String
		Get
			Return Me._PrintActivityDate
		End Get
		Set
			If (String.Equals(Me._PrintActivityDate, value) = false) Then
				Me.SendPropertyChanging
				Me._PrintActivityDate = value
				Me.SendPropertyChanged("PrintActivityDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndActivityInfo", DbType:="NVarChar(250)")>  _
	Public Property EndActivityInfo() As String
		Get
			Return Me._EndActivityInfo
		End Get
		Set
			If (String.Equals(Me._EndActivityInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._EndActivityInfo = value
				Me.SendPropertyChanged("EndActivityInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key for MW_MemberCoreActivityFreeType1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreActivityFreeType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreActivityFreeType() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreActivityFreeType
		End Get
		Set
			If (Me._MW_MemberCoreActivityFreeType.Equals(value) = false) Then
				If Me._MW_MemberCoreActivityFreeType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCoreActivityFreeType = value
				Me.SendPropertyChanged("MW_MemberCoreActivityFreeType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityFreeTypeInfo", DbType:="NVarChar(250)")>  _
	Public Property MemberCoreActivityFreeTypeInfo() As String
		Get
			Return Me._MemberCoreActivityFreeTypeInfo
		End Get
		Set
			If (String.Equals(Me._MemberCoreActivityFreeTypeInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCoreActivityFreeTypeInfo = value
				Me.SendPropertyChanged("MemberCoreActivityFreeTypeInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50) text with no reference property. It is unrelated in code to
	''' AccordingProjectNIDCopy despite the shared prefix.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccordingRefNO", DbType:="NVarChar(50)")>  _
	Public Property AccordingRefNO() As String
		Get
			Return Me._AccordingRefNO
		End Get
		Set
			If (String.Equals(Me._AccordingRefNO, value) = false) Then
				Me.SendPropertyChanging
				Me._AccordingRefNO = value
				Me.SendPropertyChanged("AccordingRefNO")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(36,0) key that ProjectNIDCopy2 writes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccordingProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property AccordingProjectNIDCopy() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._AccordingProjectNIDCopy
		End Get
		Set
			If (Me._AccordingProjectNIDCopy.Equals(value) = false) Then
				' The guard is _ProjectNIDCopy2, the reference that uses this column.
				' _ProjectNIDCopy1 belongs to ProjectNIDCopy.
				If Me._ProjectNIDCopy2.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._AccordingProjectNIDCopy = value
				Me.SendPropertyChanged("AccordingProjectNIDCopy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CapacityPrint", DbType:="NVarChar(250)")>  _
	Public Property CapacityPrint() As String
		Get
			Return Me._CapacityPrint
		End Get
		Set
			If (String.Equals(Me._CapacityPrint, value) = false) Then
				Me.SendPropertyChanging
				Me._CapacityPrint = value
				Me.SendPropertyChanged("CapacityPrint")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FloorPrint", DbType:="NVarChar(250)")>  _
	Public Property FloorPrint() As String
		Get
			Return Me._FloorPrint
		End Get
		Set
			If (String.Equals(Me._FloorPrint, value) = false) Then
				Me.SendPropertyChanging
				Me._FloorPrint = value
				Me.SendPropertyChanged("FloorPrint")
			End If
		End Set
	End Property
	
	''' <summary>
	''' MemberCoreActivityRequest key, filled through MemberCoreActivityRequest1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivityRequest() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivityRequest
		End Get
		Set
			If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
				If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreActivityRequest = value
				Me.SendPropertyChanged("MemberCoreActivityRequest")
			End If
		End Set
	End Property
	
	''' <summary>
	''' BigInt maps to Long, with a range of about plus or minus 9.2 × 10^18.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostValue", DbType:="BigInt")>  _
	Public Property CostValue() As Global.System.Nullable(Of Long)
		Get
			Return Me._CostValue
		End Get
		Set
			' Nullable Long equality applies: going from 100 to 100 raises nothing, while going
			' from 100 to Nothing raises both events.
			If (Me._CostValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CostValue = value
				Me.SendPropertyChanged("CostValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The 3500 limit, like every string length here, is enforced only by the database. This
	''' setter accepts any length, and an overlong value fails when the row is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostConfirmDateTime", DbType:="NVarChar(3500)")>  _
	Public Property CostConfirmDateTime() As String
		Get
			Return Me._CostConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._CostConfirmDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._CostConfirmDateTime = value
				Me.SendPropertyChanged("CostConfirmDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text. Nothing in this class validates its contents.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostDocfile", DbType:="NVarChar(250)")>  _
	Public Property CostDocfile() As String
		Get
			Return Me._CostDocfile
		End Get
		Set
			If (String.Equals(Me._CostDocfile, value) = false) Then
				Me.SendPropertyChanging
				Me._CostDocfile = value
				Me.SendPropertyChanged("CostDocfile")
			End If
		End Set
	End Property
	
	''' <summary>
	''' MemberCoreHelper key, the ThisKey of MemberCore2.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreHelper", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreHelper() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreHelper
		End Get
		Set
			If (Me._MemberCoreHelper.Equals(value) = false) Then
				' The guard is _MemberCore2, the reference that uses this column. MemberCore1
				' uses the MemberCore column.
				If Me._MemberCore2.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreHelper = value
				Me.SendPropertyChanged("MemberCoreHelper")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreHelperFullName", DbType:="NVarChar(250)")>  _
	Public Property MemberCoreHelperFullName() As String
		Get
			Return Me._MemberCoreHelperFullName
		End Get
		Set
			If (String.Equals(Me._MemberCoreHelperFullName, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCoreHelperFullName = value
				Me.SendPropertyChanged("MemberCoreHelperFullName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as text, not as a date type. Ordinal string comparison decides whether a set is a
	''' change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreHelperDateTime", DbType:="NVarChar(250)")>  _
	Public Property MemberCoreHelperDateTime() As String
		Get
			Return Me._MemberCoreHelperDateTime
		End Get
		Set
			If (String.Equals(Me._MemberCoreHelperDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCoreHelperDateTime = value
				Me.SendPropertyChanged("MemberCoreHelperDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key for MW_MemberCoreAssignType1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreAssignType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreAssignType() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreAssignType
		End Get
		Set
			If (Me._MW_MemberCoreAssignType.Equals(value) = false) Then
				If Me._MW_MemberCoreAssignType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCoreAssignType = value
				Me.SendPropertyChanged("MW_MemberCoreAssignType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key for MW_FreeType1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FreeType", DbType:="SmallInt")>  _
	Public Property MW_FreeType() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_FreeType
		End Get
		Set
			If (Me._MW_FreeType.Equals(value) = false) Then
				If Me._MW_FreeType1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_FreeType = value
				Me.SendPropertyChanged("MW_FreeType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a plain SmallInt with no reference, unlike MW_MemberCourse. Nothing here keeps
	''' the two in step.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourseToShow", DbType:="SmallInt")>  _
	Public Property MW_MemberCourseToShow() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourseToShow
		End Get
		Set
			If (Me._MW_MemberCourseToShow.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberCourseToShow = value
				Me.SendPropertyChanged("MW_MemberCourseToShow")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a plain SmallInt with no reference, unlike MW_MemberTask. Nothing here keeps the
	''' two in step.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTaskToShow", DbType:="SmallInt")>  _
	Public Property MW_MemberTaskToShow() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTaskToShow
		End Get
		Set
			If (Me._MW_MemberTaskToShow.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberTaskToShow = value
				Me.SendPropertyChanged("MW_MemberTaskToShow")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This key is Int, not Decimal like the other record keys here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESICourseDate", DbType:="Int")>  _
	Public Property ESICourseDate() As Global.System.Nullable(Of Integer)
		Get
			Return Me._ESICourseDate
		End Get
		Set
			If (Me._ESICourseDate.Equals(value) = false) Then
				If Me._ESICourseDate1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ESICourseDate = value
				Me.SendPropertyChanged("ESICourseDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A longer text column, NVarChar(2500), with no reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintDateComment", DbType:="NVarChar(2500)")>  _
	Public Property PrintDateComment() As String
		Get
			Return Me._PrintDateComment
		End Get
		Set
			If (String.Equals(Me._PrintDateComment, value) = false) Then
				Me.SendPropertyChanging
				Me._PrintDateComment = value
				Me.SendPropertyChanged("PrintDateComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text with no reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(250)")>  _
	Public Property LetterNo() As String
		Get
			Return Me._LetterNo
		End Get
		Set
			If (String.Equals(Me._LetterNo, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterNo = value
				Me.SendPropertyChanged("LetterNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(2500) text, the same width as PrintDateComment.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FreeComment", DbType:="NVarChar(2500)")>  _
	Public Property FreeComment() As String
		Get
			Return Me._FreeComment
		End Get
		Set
			If (String.Equals(Me._FreeComment, value) = false) Then
				Me.SendPropertyChanging
				Me._FreeComment = value
				Me.SendPropertyChanged("FreeComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key for MW_FreeMethode1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FreeMethode", DbType:="SmallInt")>  _
	Public Property MW_FreeMethode() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_FreeMethode
		End Get
		Set
			If (Me._MW_FreeMethode.Equals(value) = false) Then
				If Me._MW_FreeMethode1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_FreeMethode = value
				Me.SendPropertyChanged("MW_FreeMethode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a plain code with no reference property, so no guard applies.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_DeleteReason", DbType:="SmallInt")>  _
	Public Property MW_DeleteReason() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_DeleteReason
		End Get
		Set
			If (Me._MW_DeleteReason.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_DeleteReason = value
				Me.SendPropertyChanged("MW_DeleteReason")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text with no reference or guard.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FreeRuleInfo", DbType:="NVarChar(250)")>  _
	Public Property FreeRuleInfo() As String
		Get
			Return Me._FreeRuleInfo
		End Get
		Set
			If (String.Equals(Me._FreeRuleInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._FreeRuleInfo = value
				Me.SendPropertyChanged("FreeRuleInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text, stored under the name FreeByLimmitation exactly as mapped.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FreeByLimmitation", DbType:="NVarChar(250)")>  _
	Public Property FreeByLimmitation() As String
		Get
			Return Me._FreeByLimmitation
		End Get
		Set
			If (String.Equals(Me._FreeByLimmitation, value) = false) Then
				Me.SendPropertyChanging
				Me._FreeByLimmitation = value
				Me.SendPropertyChanged("FreeByLimmitation")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text with no reference or guard.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoneScore", DbType:="NVarChar(250)")>  _
	Public Property NoneScore() As String
		Get
			Return Me._NoneScore
		End Get
		Set
			If (String.Equals(Me._NoneScore, value) = false) Then
				Me.SendPropertyChanging
				Me._NoneScore = value
				Me.SendPropertyChanged("NoneScore")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Child rows point back through their MemberCoreActivity column, which is matched against
	''' ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="MemberCoreActivity")>  _
	Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
		Get
			Return Me._MemberCoreTariffSanads
		End Get
		Set
			' Assign replaces the set's contents, and each row added or removed passes through
			' the attach or detach handler below.
			Me._MemberCoreTariffSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' The Name must match the one on the child's side for the two ends to pair. ThisKey ID is
	''' matched against the child's MemberCoreActivity column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_ElectricRequest", Storage:="_ElectricRequests", ThisKey:="ID", OtherKey:="MemberCoreActivity")>  _
	Public Property ElectricRequests() As EntitySet(Of ElectricRequest)
		Get
			Return Me._ElectricRequests
		End Get
		Set
			Me._ElectricRequests.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_MemberCoreActivityDetail", Storage:="_MemberCoreActivityDetails", ThisKey:="ID", OtherKey:="MemberCoreActivity")>  _
	Public Property MemberCoreActivityDetails() As EntitySet(Of MemberCoreActivityDetail)
		Get
			Return Me._MemberCoreActivityDetails
		End Get
		Set
			Me._MemberCoreActivityDetails.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_MemberCoreSpecializationHistory", Storage:="_MemberCoreSpecializationHistories", ThisKey:="ID", OtherKey:="MemberCoreActivity")>  _
	Public Property MemberCoreSpecializationHistories() As EntitySet(Of MemberCoreSpecializationHistory)
		Get
			Return Me._MemberCoreSpecializationHistories
		End Get
		Set
			Me._MemberCoreSpecializationHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_MemberCoreActivityAgent", Storage:="_MemberCoreActivityAgents", ThisKey:="ID", OtherKey:="MemberCoreActivity")>  _
	Public Property MemberCoreActivityAgents() As EntitySet(Of MemberCoreActivityAgent)
		Get
			Return Me._MemberCoreActivityAgents
		End Get
		Set
			Me._MemberCoreActivityAgents.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MemberCoreActivity")>  _
	Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
		Get
			Return Me._MemberCoreSpecializationSanads
		End Get
		Set
			Me._MemberCoreSpecializationSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as the one holding the key. ThisKey names the ESICourseDate
	''' column here and OtherKey names the parent's ID, while the parent's MemberCoreActivities
	''' collection is the other end that this setter keeps in step.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_MemberCoreActivity", Storage:="_ESICourseDate1", ThisKey:="ESICourseDate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ESICourseDate1() As ESICourseDate
		Get
			Return Me._ESICourseDate1.Entity
		End Get
		Set
			' Reading Entity loads the parent row at this point if it has not been loaded and
			' a load is possible.
			Dim previousValue As ESICourseDate = Me._ESICourseDate1.Entity
			' For an object whose reference was never loaded or assigned, the block runs even
			' when value is Nothing. That marks the reference as assigned and clears the key.
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ESICourseDate1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				' The reference is cleared before the old parent's collection drops this row.
				' If that removal sets ESICourseDate1 back to Nothing, the call finds nothing
				' to change and does not loop.
				If (Not (previousValue) Is Nothing) Then
					Me._ESICourseDate1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._ESICourseDate1.Entity = value
				If (Not (value) Is Nothing) Then
					' Adding to the new parent's collection may assign this property again. By
					' then it equals value and is marked assigned, so that inner call does
					' nothing.
					value.MemberCoreActivities.Add(Me)
					' The key field is written directly because the ESICourseDate setter would
					' throw now that the reference is assigned.
					Me._ESICourseDate = value.ID
				Else
					' Assigning Nothing to the reference leaves the key Nothing, so the row is
					' saved with a NULL key.
					Me._ESICourseDate = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("ESICourseDate1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MemberCoreProjectGift through the MemberCoreProjectGift column, paired
	''' with that parent's MemberCoreActivities.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreProjectGift_MemberCoreActivity", Storage:="_MemberCoreProjectGift1", ThisKey:="MemberCoreProjectGift", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreProjectGift1() As MemberCoreProjectGift
		Get
			Return Me._MemberCoreProjectGift1.Entity
		End Get
		Set
			' This follows the same sequence as ESICourseDate1, with a Decimal key.
			Dim previousValue As MemberCoreProjectGift = Me._MemberCoreProjectGift1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreProjectGift1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreProjectGift1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MemberCoreProjectGift1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					' For example, assigning a gift whose ID is 12 leaves _MemberCoreProjectGift
					' at 12. Any later call to the MemberCoreProjectGift setter with a different
					' value then throws, so later changes go through this property.
					Me._MemberCoreProjectGift = value.ID
				Else
					Me._MemberCoreProjectGift = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreProjectGift1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' First link to MemberCoreSpecialization, keyed by the MemberCoreSpecialization column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivity", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreSpecialization1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MemberCoreSpecialization1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					' Only the first specialization key is written here.
					' SecondMemberCoreSpecialization is left as it was.
					Me._MemberCoreSpecialization = value.ID
				Else
					Me._MemberCoreSpecialization = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a second link to MemberCoreSpecialization, keyed by
	''' SecondMemberCoreSpecialization. It pairs with the parent's MemberCoreActivities1
	''' collection, not MemberCoreActivities, so the two links stay separate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivity1", Storage:="_MemberCoreSpecialization2", ThisKey:="SecondMemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization2() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization2.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization2.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSpecialization2.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreSpecialization2.Entity = Nothing
					' Removing from MemberCoreActivities1, not MemberCoreActivities, means the old
					' parent keeps this row in its first collection when only this second link
					' moves.
					previousValue.MemberCoreActivities1.Remove(Me)
				End If
				Me._MemberCoreSpecialization2.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities1.Add(Me)
					Me._SecondMemberCoreSpecialization = value.ID
				Else
					Me._SecondMemberCoreSpecialization = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization2")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_Activitystatuse through the SmallInt MW_Activitystatuse column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Activitystatuse_MemberCoreActivity", Storage:="_MW_Activitystatuse1", ThisKey:="MW_Activitystatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Activitystatuse1() As MW_Activitystatuse
		Get
			Return Me._MW_Activitystatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_Activitystatuse = Me._MW_Activitystatuse1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Activitystatuse1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Activitystatuse1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_Activitystatuse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					' The key becomes value.ID at once. If the parent is a new object, that is
					' whatever ID it holds at this moment.
					Me._MW_Activitystatuse = value.ID
				Else
					Me._MW_Activitystatuse = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_Activitystatuse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_FreeMethode through the MW_FreeMethode column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FreeMethode_MemberCoreActivity", Storage:="_MW_FreeMethode1", ThisKey:="MW_FreeMethode", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_FreeMethode1() As MW_FreeMethode
		Get
			Return Me._MW_FreeMethode1.Entity
		End Get
		Set
			Dim previousValue As MW_FreeMethode = Me._MW_FreeMethode1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_FreeMethode1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_FreeMethode1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_FreeMethode1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_FreeMethode = value.ID
				Else
					Me._MW_FreeMethode = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_FreeMethode1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_FreeType through the MW_FreeType column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FreeType_MemberCoreActivity", Storage:="_MW_FreeType1", ThisKey:="MW_FreeType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_FreeType1() As MW_FreeType
		Get
			Return Me._MW_FreeType1.Entity
		End Get
		Set
			Dim previousValue As MW_FreeType = Me._MW_FreeType1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_FreeType1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_FreeType1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_FreeType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_FreeType = value.ID
				Else
					Me._MW_FreeType = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_FreeType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_MemberCoreActivityFreeType. MemberCoreActivityFreeTypeInfo is not
	''' touched by this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreActivityFreeType_MemberCoreActivity", Storage:="_MW_MemberCoreActivityFreeType1", ThisKey:="MW_MemberCoreActivityFreeType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCoreActivityFreeType1() As MW_MemberCoreActivityFreeType
		Get
			Return Me._MW_MemberCoreActivityFreeType1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCoreActivityFreeType = Me._MW_MemberCoreActivityFreeType1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCoreActivityFreeType1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCoreActivityFreeType1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_MemberCoreActivityFreeType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_MemberCoreActivityFreeType = value.ID
				Else
					Me._MW_MemberCoreActivityFreeType = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCoreActivityFreeType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_MemberCoreAssignType through its SmallInt key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreAssignType_MemberCoreActivity", Storage:="_MW_MemberCoreAssignType1", ThisKey:="MW_MemberCoreAssignType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCoreAssignType1() As MW_MemberCoreAssignType
		Get
			Return Me._MW_MemberCoreAssignType1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCoreAssignType = Me._MW_MemberCoreAssignType1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCoreAssignType1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCoreAssignType1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_MemberCoreAssignType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_MemberCoreAssignType = value.ID
				Else
					Me._MW_MemberCoreAssignType = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCoreAssignType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_ProjectNIDCalcByUser through its SmallInt key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectNIDCalcByUser_MemberCoreActivity", Storage:="_MW_ProjectNIDCalcByUser1", ThisKey:="MW_ProjectNIDCalcByUser", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectNIDCalcByUser1() As MW_ProjectNIDCalcByUser
		Get
			Return Me._MW_ProjectNIDCalcByUser1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectNIDCalcByUser = Me._MW_ProjectNIDCalcByUser1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectNIDCalcByUser1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_ProjectNIDCalcByUser1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_ProjectNIDCalcByUser1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_ProjectNIDCalcByUser = value.ID
				Else
					Me._MW_ProjectNIDCalcByUser = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectNIDCalcByUser1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' First link to ProjectNIDCopy, keyed by the ProjectNIDCopy column and paired with the
	''' parent's MemberCoreActivities.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivity", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNIDCopy1() As ProjectNIDCopy
		Get
			Return Me._ProjectNIDCopy1.Entity
		End Get
		Set
			Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNIDCopy1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._ProjectNIDCopy1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._ProjectNIDCopy = value.ID
				Else
					Me._ProjectNIDCopy = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDCopy1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a second link to ProjectNIDCopy, keyed by AccordingProjectNIDCopy and paired
	''' with the parent's MemberCoreActivities1 collection, not MemberCoreActivities.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivity1", Storage:="_ProjectNIDCopy2", ThisKey:="AccordingProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNIDCopy2() As ProjectNIDCopy
		Get
			Return Me._ProjectNIDCopy2.Entity
		End Get
		Set
			Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy2.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNIDCopy2.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNIDCopy2.Entity = Nothing
					' Only the second link's collection changes here. This row can stay in the
					' same parent's MemberCoreActivities through ProjectNIDCopy1.
					previousValue.MemberCoreActivities1.Remove(Me)
				End If
				Me._ProjectNIDCopy2.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities1.Add(Me)
					Me._AccordingProjectNIDCopy = value.ID
				Else
					Me._AccordingProjectNIDCopy = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDCopy2")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to TaskTemplateHistory. The copied ID lands in a Decimal(18,0) key column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_MemberCoreActivity", Storage:="_TaskTemplateHistory1", ThisKey:="TaskTemplateHistory", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property TaskTemplateHistory1() As TaskTemplateHistory
		Get
			Return Me._TaskTemplateHistory1.Entity
		End Get
		Set
			Dim previousValue As TaskTemplateHistory = Me._TaskTemplateHistory1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._TaskTemplateHistory1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._TaskTemplateHistory1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._TaskTemplateHistory1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._TaskTemplateHistory = value.ID
				Else
					Me._TaskTemplateHistory = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("TaskTemplateHistory1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_MemberCourse. MW_MemberCourseToShow is left unchanged by this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivity", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_MemberDegree through the MW_MemberDegree column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivity", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MW_MemberTask. MW_MemberTaskToShow is left unchanged by this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreActivity", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to ProjectNID through the ProjectNID column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreActivity", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false) Then
				' Here is a move from parent A with ID 7 to parent B with ID 9. previousValue is
				' A, so the reference is cleared and A.MemberCoreActivities drops this row. The
				' reference then becomes B, B.MemberCoreActivities gains the row, and _ProjectNID
				' ends as 9.
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' First link to MemberCore, keyed by the MemberCore column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivity", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false) Then
				' Here MemberCore1 holds a parent with ID 4 and Nothing is assigned. The parent
				' drops this row and _MemberCore becomes Nothing. Assigning Nothing a second time
				' skips this block, because both values are Nothing and the reference is now
				' marked assigned.
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is the helper link to MemberCore, keyed by MemberCoreHelper and paired with the
	''' parent's MemberCoreActivities1 collection. MemberCoreHelperFullName is a separate column
	''' that this class does not update when the link changes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivity1", Storage:="_MemberCore2", ThisKey:="MemberCoreHelper", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore2() As MemberCore
		Get
			Return Me._MemberCore2.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore2.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore2.Entity = Nothing
					' Helper-link moves touch only MemberCoreActivities1, so the same MemberCore
					' can stay this row's MemberCore1 parent.
					previousValue.MemberCoreActivities1.Remove(Me)
				End If
				Me._MemberCore2.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities1.Add(Me)
					Me._MemberCoreHelper = value.ID
				Else
					Me._MemberCoreHelper = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore2")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key link to MemberCoreActivityRequest through the MemberCoreActivityRequest column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_MemberCoreActivity", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
		Get
			Return Me._MemberCoreActivityRequest1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreActivityRequest1.Entity = Nothing
					previousValue.MemberCoreActivities.Remove(Me)
				End If
				Me._MemberCoreActivityRequest1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivities.Add(Me)
					Me._MemberCoreActivityRequest = value.ID
				Else
					Me._MemberCoreActivityRequest = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				' As with every reference setter, the event names the reference, not the key
				' column that changed with it.
				Me.SendPropertyChanged("MemberCoreActivityRequest1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Handlers of this event always get the shared empty-name arguments from SendPropertyChanging,
	''' never a property name.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised only from SendPropertyChanged, with a new arguments object for each raise.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' This must run before a field is written. The change tracker copies the original values
	''' on this event, and a field written first would be recorded as the original.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
		' PropertyChanging event. It is Nothing while no handler is attached, so an object with no
		' listeners raises nothing.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			' The shared empty-name arguments only say that something will change. A listener
			' cannot tell which property is changing from this event.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each setter calls this after writing its field, passing the property name as a literal
	''' string. Renaming a property without changing that string would send the old name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' The same null check as above: with no PropertyChanged handler, no arguments object is
		' created.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' Reference setters pass the reference name, such as ESICourseDate1, not the key
			' name. A listener watching ESICourseDate hears nothing when the key changes
			' through the reference.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the MemberCoreTariffSanads set when a row joins it, either through Add or through
	''' an Assign on the collection property.
	''' </summary>
	Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		' This is raised on this row before the child's reference is set, so the tracker also
		' sees this object as changing.
		Me.SendPropertyChanging
		' Setting the child's reference is what ties the added row to this one.
		entity.MemberCoreActivity1 = Me
	End Sub
	
	''' <summary>
	''' Called by the MemberCoreTariffSanads set when a row leaves it, including rows dropped by an
	''' Assign on the collection property.
	''' </summary>
	Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		' Clearing the child's reference unlinks the removed row from this one.
		entity.MemberCoreActivity1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for ElectricRequests, working like the MemberCoreTariffSanads handler above.
	''' </summary>
	Private Sub attach_ElectricRequests(ByVal entity As ElectricRequest)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Me
	End Sub
	
	''' <summary>
	''' Detach handler for ElectricRequests. It clears the removed row's MemberCoreActivity1.
	''' </summary>
	Private Sub detach_ElectricRequests(ByVal entity As ElectricRequest)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for MemberCoreActivityDetails. It raises PropertyChanging on this row, then
	''' points the child at this row.
	''' </summary>
	Private Sub attach_MemberCoreActivityDetails(ByVal entity As MemberCoreActivityDetail)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Me
	End Sub
	
	''' <summary>
	''' Detach handler for MemberCoreActivityDetails. It raises PropertyChanging, then clears the
	''' child's reference.
	''' </summary>
	Private Sub detach_MemberCoreActivityDetails(ByVal entity As MemberCoreActivityDetail)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for MemberCoreSpecializationHistories. The child is linked through ID, not
	''' through BeforeMemberCoreSpecializationHistory.
	''' </summary>
	Private Sub attach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Me
	End Sub
	
	''' <summary>
	''' Detach handler for MemberCoreSpecializationHistories. It clears the child's
	''' MemberCoreActivity1.
	''' </summary>
	Private Sub detach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for MemberCoreActivityAgents, working like the other attach handlers.
	''' </summary>
	Private Sub attach_MemberCoreActivityAgents(ByVal entity As MemberCoreActivityAgent)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Me
	End Sub
	
	''' <summary>
	''' Detach handler for MemberCoreActivityAgents. It clears the removed row's
	''' MemberCoreActivity1.
	''' </summary>
	Private Sub detach_MemberCoreActivityAgents(ByVal entity As MemberCoreActivityAgent)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach handler for MemberCoreSpecializationSanads. It raises PropertyChanging on this row,
	''' then points the child at this row.
	''' </summary>
	Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Me
	End Sub
	
	''' <summary>
	''' Detach handler for MemberCoreSpecializationSanads. It raises PropertyChanging, then clears
	''' the child's reference.
	''' </summary>
	Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.MemberCoreActivity1 = Nothing
	End Sub
End Class
