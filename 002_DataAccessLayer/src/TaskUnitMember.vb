' Maps one row of dbo.TaskUnitMember to a LINQ to SQL entity. It holds a database-generated ID,
' text columns for dates, times, report text and personal details, plain integer Creator, Modifier
' and ScheduleNo values, and four nullable foreign keys: TaskUnitSchedule, BI_TaskUnit, MemberCore
' and MW_Validation. Each key is paired with an EntityRef to the related object. Setters raise
' PropertyChanging and PropertyChanged only when the value actually differs. A key cannot be set
' directly once its reference is loaded or assigned; assigning through a reference property
' instead updates the key, this object and the related objects' TaskUnitMembers collections
' together.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.TaskUnitMember")>  _
Partial Public Class TaskUnitMember
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared argument with an empty property name is reused for each PropertyChanging
	''' event, so listeners learn only that some property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _TaskUnitSchedule As System.Nullable(Of Decimal)
	
	Private _BI_TaskUnit As System.Nullable(Of Integer)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Dates and times are kept as plain text; no parsing or format check happens here, so any
	''' string up to the column length is accepted.
	''' </summary>
	Private _TakenDate As String
	
	Private _TakenTime As String
	
	Private _EndTakenDate As String
	
	Private _ScheduleNo As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _CancelDateTime As String
	
	Private _PrintDateTime As String
	
	Private _ReportComment As String
	
	Private _FullName As String
	
	Private _NationalCode As String
	
	Private _MobileNo As String


    ''' <summary>
    ''' Each reference stays in the not-loaded, not-assigned state until set or loaded, and that
    ''' state decides whether the matching key setter throws.
    ''' </summary>
    Private _BI_TaskUnit1 As EntityRef(Of BI_TaskUnit)

    Private _MW_Validation1 As EntityRef(Of MW_Validation)

    Private _TaskUnitSchedule1 As EntityRef(Of TaskUnitSchedule)

    Private _MemberCore1 As EntityRef(Of MemberCore)
	
    ''' <summary>
    ''' Creating all four references here lets every getter and setter use them without checking for
    ''' Nothing.
    ''' </summary>
    Public Sub New()
		MyBase.New
		Me._BI_TaskUnit1 = New EntityRef(Of BI_TaskUnit)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)
		Me._TaskUnitSchedule1 = New EntityRef(Of TaskUnitSchedule)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub
	
	''' <summary>
	''' The database assigns this identity value; AutoSync.OnInsert copies it back into _ID after an
	''' insert, replacing anything set beforehand.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskUnitSchedule", DbType:="Decimal(36,0)")>  _
	Public Property TaskUnitSchedule() As System.Nullable(Of Decimal)
		Get
			Return Me._TaskUnitSchedule
		End Get
		Set
			' Comparing with Nullable Equals means Nothing replacing Nothing raises no events.
			If (Me._TaskUnitSchedule.Equals(value) = false) Then
				' After TaskUnitSchedule1 has been loaded or assigned, a direct key change would
				' disagree with that object, so it throws; assign TaskUnitSchedule1 to change the
				' link.
				If Me._TaskUnitSchedule1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._TaskUnitSchedule = value
				Me.SendPropertyChanged("TaskUnitSchedule")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_TaskUnit", DbType:="Int")>  _
	Public Property BI_TaskUnit() As System.Nullable(Of Integer)
		Get
			Return Me._BI_TaskUnit
		End Get
		Set
			If (Me._BI_TaskUnit.Equals(value) = false) Then
				' Same guard as above, tied to BI_TaskUnit1.
				If Me._BI_TaskUnit1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_TaskUnit = value
				Me.SendPropertyChanged("BI_TaskUnit")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				' Same guard, tied to MemberCore1.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TakenDate", DbType:="NVarChar(50)")>  _
	Public Property TakenDate() As String
		Get
			Return Me._TakenDate
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, so changing only letter case raises
			' events, and Nothing and an empty string count as different.
			If (String.Equals(Me._TakenDate, value) = false) Then
				Me.SendPropertyChanging
				Me._TakenDate = value
				Me.SendPropertyChanged("TakenDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TakenTime", DbType:="NVarChar(50)")>  _
	Public Property TakenTime() As String
		Get
			Return Me._TakenTime
		End Get
		Set
			If (String.Equals(Me._TakenTime, value) = false) Then
				Me.SendPropertyChanging
				Me._TakenTime = value
				Me.SendPropertyChanged("TakenTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndTakenDate", DbType:="NVarChar(250)")>  _
	Public Property EndTakenDate() As String
		Get
			Return Me._EndTakenDate
		End Get
		Set
			If (String.Equals(Me._EndTakenDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EndTakenDate = value
				Me.SendPropertyChanged("EndTakenDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ScheduleNo has no association, so unlike the key columns its setter never throws.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ScheduleNo", DbType:="Int")>  _
	Public Property ScheduleNo() As System.Nullable(Of Integer)
		Get
			Return Me._ScheduleNo
		End Get
		Set
			If (Me._ScheduleNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ScheduleNo = value
				Me.SendPropertyChanged("ScheduleNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed width, so the database pads shorter values with trailing spaces; a value
	''' read back may then differ from the unpadded string under the ordinal comparison below.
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
	''' Creator and Modifier are plain integers with no association, so setting them never throws.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				' Guard tied to MW_Validation1, as for the other key columns.
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CancelDateTime", DbType:="NVarChar(250)")>  _
	Public Property CancelDateTime() As String
		Get
			Return Me._CancelDateTime
		End Get
		Set
			If (String.Equals(Me._CancelDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._CancelDateTime = value
				Me.SendPropertyChanged("CancelDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintDateTime", DbType:="NVarChar(250)")>  _
	Public Property PrintDateTime() As String
		Get
			Return Me._PrintDateTime
		End Get
		Set
			If (String.Equals(Me._PrintDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._PrintDateTime = value
				Me.SendPropertyChanged("PrintDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does no length check against NVarChar(2500); any limit applies only when the row
	''' is written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReportComment", DbType:="NVarChar(2500)")>  _
	Public Property ReportComment() As String
		Get
			Return Me._ReportComment
		End Get
		Set
			If (String.Equals(Me._ReportComment, value) = false) Then
				Me.SendPropertyChanging
				Me._ReportComment = value
				Me.SendPropertyChanged("ReportComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FullName", DbType:="NVarChar(2500)")>  _
	Public Property FullName() As String
		Get
			Return Me._FullName
		End Get
		Set
			If (String.Equals(Me._FullName, value) = false) Then
				Me.SendPropertyChanging
				Me._FullName = value
				Me.SendPropertyChanged("FullName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NVarChar(2500)")>  _
	Public Property NationalCode() As String
		Get
			Return Me._NationalCode
		End Get
		Set
			If (String.Equals(Me._NationalCode, value) = false) Then
				Me.SendPropertyChanging
				Me._NationalCode = value
				Me.SendPropertyChanged("NationalCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MobileNo", DbType:="NVarChar(2500)")>  _
	Public Property MobileNo() As String
		Get
			Return Me._MobileNo
		End Get
		Set
			If (String.Equals(Me._MobileNo, value) = false) Then
				Me.SendPropertyChanging
				Me._MobileNo = value
				Me.SendPropertyChanged("MobileNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TaskUnit_TaskUnitMember", Storage:="_BI_TaskUnit1", ThisKey:="BI_TaskUnit", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_TaskUnit1() As BI_TaskUnit
		Get
			Return Me._BI_TaskUnit1.Entity
		End Get
		Set
			' The setter proceeds when the object differs, or when the reference was never loaded
			' or assigned, so even a first assignment of Nothing marks it as assigned.
			Dim previousValue As BI_TaskUnit = Me._BI_TaskUnit1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_TaskUnit1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Clearing the reference before removing this member from the old unit's
				' collection means a callback into this setter during that removal finds Nothing
				' already stored and does nothing.
				If (previousValue Is Nothing) = false Then
					Me._BI_TaskUnit1.Entity = Nothing
					previousValue.TaskUnitMembers.Remove(Me)
				End If
				Me._BI_TaskUnit1.Entity = value
				If (value Is Nothing) = false Then
					value.TaskUnitMembers.Add(Me)
					' The key is written straight to the field, bypassing BI_TaskUnit, whose
					' setter would throw now that the reference is assigned. For example, a unit
					' with ID 12 sets _BI_TaskUnit to 12; Nothing clears it.
					Me._BI_TaskUnit = value.ID
				Else
					Me._BI_TaskUnit = Nothing
				End If
				' Only "BI_TaskUnit1" is announced; no change event names the BI_TaskUnit key even
				' though it was updated.
				Me.SendPropertyChanged("BI_TaskUnit1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_TaskUnitMember", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			' Follows the BI_TaskUnit1 steps: detach from the old validation's collection, attach
			' to the new one, then copy its ID into _MW_Validation.
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.TaskUnitMembers.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (value Is Nothing) = false Then
					value.TaskUnitMembers.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = Nothing
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskUnitSchedule_TaskUnitMember", Storage:="_TaskUnitSchedule1", ThisKey:="TaskUnitSchedule", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property TaskUnitSchedule1() As TaskUnitSchedule
		Get
			Return Me._TaskUnitSchedule1.Entity
		End Get
		Set
			Dim previousValue As TaskUnitSchedule = Me._TaskUnitSchedule1.Entity
			' Same sequence for the schedule link; _TaskUnitSchedule receives the schedule's
			' decimal ID, or Nothing when cleared.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._TaskUnitSchedule1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._TaskUnitSchedule1.Entity = Nothing
					previousValue.TaskUnitMembers.Remove(Me)
				End If
				Me._TaskUnitSchedule1.Entity = value
				If (value Is Nothing) = false Then
					value.TaskUnitMembers.Add(Me)
					Me._TaskUnitSchedule = value.ID
				Else
					Me._TaskUnitSchedule = Nothing
				End If
				Me.SendPropertyChanged("TaskUnitSchedule1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_TaskUnitMember", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' Same sequence for MemberCore: the member leaves the old core's TaskUnitMembers,
			' joins the new one's, and _MemberCore takes its ID.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._MemberCore1.Entity = Nothing
					previousValue.TaskUnitMembers.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (value Is Nothing) = false Then
					value.TaskUnitMembers.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the event's hidden backing field, which is Nothing while no
		' handler is attached, so nothing is raised with no listeners.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' A new argument carrying the property name is built for each change, unlike the shared
		' one used for PropertyChanging.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
