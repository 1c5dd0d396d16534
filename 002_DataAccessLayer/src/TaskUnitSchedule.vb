' Maps one row of dbo.TaskUnitSchedule, a schedule entry that belongs to one BI_TaskUnit and
' optionally one MW_Validation, and owns a set of TaskUnitMember rows. Column setters use the same
' sequence as the other entities: skip if unchanged, Changing hook, PropertyChanging, store,
' PropertyChanged, Changed hook, which is what the DataContext tracks. Each foreign link is held
' twice, as a raw key (BI_TaskUnit, MW_Validation) and as an entity reference (BI_TaskUnit1,
' MW_Validation1); the reference setters write the key, and the key setters refuse to run once a
' reference is loaded or assigned. Most date and time values are held as text; only EngStartDate
' and EngEndDate are typed dates.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.TaskUnitSchedule")>  _
Partial Public Class TaskUnitSchedule
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared argument object for every PropertyChanging event, which carries no property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity key held as Decimal because the column is Decimal(36,0); a scale of 0 means the
	''' database stores only whole numbers here.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Raw key holding the owning BI_TaskUnit's Integer ID; paired with _BI_TaskUnit1 and rewritten
	''' by the BI_TaskUnit1 setter whenever that reference changes.
	''' </summary>
	Private _BI_TaskUnit As System.Nullable(Of Integer)
	
	''' <summary>
	''' Values in these string fields are compared as exact text, so two spellings of the same
	''' moment count as a change and raise the events.
	''' </summary>
	Private _ScheduleDate As String
	
	Private _StartDateTime As String
	
	Private _StartTime As String
	
	''' <summary>
	''' Typed date counterpart to the start text fields; nothing in this class derives one from the
	''' other, so callers must set both if both are wanted.
	''' </summary>
	Private _EngStartDate As System.Nullable(Of Date)
	
	Private _EndDateTime As String
	
	Private _EndTime As String
	
	Private _EngEndDate As System.Nullable(Of Date)
	
	Private _Capacity As System.Nullable(Of Integer)
	
	''' <summary>
	''' NChar(10) is fixed length; SQL Server pads shorter text with spaces, so a value read back
	''' can differ from the text that was assigned and compare unequal in the setter.
	''' </summary>
	Private _CreatedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _CancelDayDate As String
	
	Private _AqCapacity As System.Nullable(Of Integer)
	
	Private _TaskUnitMembers As EntitySet(Of TaskUnitMember)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	Private _BI_TaskUnit1 As EntityRef(Of BI_TaskUnit)
	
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
	Partial Private Sub OnBI_TaskUnitChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_TaskUnitChanged()
    End Sub
	Partial Private Sub OnScheduleDateChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnScheduleDateChanged()
    End Sub
	Partial Private Sub OnStartDateTimeChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnStartDateTimeChanged()
    End Sub
	Partial Private Sub OnStartTimeChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnStartTimeChanged()
    End Sub
	Partial Private Sub OnEngStartDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
	Partial Private Sub OnEngStartDateChanged()
    End Sub
	Partial Private Sub OnEndDateTimeChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnEndDateTimeChanged()
    End Sub
	Partial Private Sub OnEndTimeChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnEndTimeChanged()
    End Sub
	Partial Private Sub OnEngEndDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
	Partial Private Sub OnEngEndDateChanged()
    End Sub
	Partial Private Sub OnCapacityChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnCapacityChanged()
    End Sub
	Partial Private Sub OnCreatedDateChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnCreatedDateChanged()
    End Sub
	Partial Private Sub OnCreatorChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnCreatorChanged()
    End Sub
	Partial Private Sub OnModifiedDateChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnModifiedDateChanged()
    End Sub
	Partial Private Sub OnModifierChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnModifierChanged()
    End Sub
	Partial Private Sub OnMW_ValidationChanging(ByVal value As System.Nullable(Of Short))
    End Sub
	Partial Private Sub OnMW_ValidationChanged()
    End Sub
	Partial Private Sub OnCancelDayDateChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnCancelDayDateChanged()
    End Sub
	Partial Private Sub OnAqCapacityChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnAqCapacityChanged()
    End Sub
	#End Region
	
	''' <summary>
	''' The member set and both references are created before OnCreated so the hook can use them.
	''' Adding a member to TaskUnitMembers runs attach_TaskUnitMembers, which points that member
	''' back at this schedule.
	''' </summary>
	Public Sub New() 
		MyBase.New
		Me._TaskUnitMembers = New EntitySet(Of TaskUnitMember)(AddressOf Me.attach_TaskUnitMembers, AddressOf Me.detach_TaskUnitMembers)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)()
		Me._BI_TaskUnit1 = New EntityRef(Of BI_TaskUnit)()
		Me.OnCreated
    End Sub
	
	''' <summary>
	''' Database identity; AutoSync.OnInsert reads the generated value into _ID after insert, so an
	''' unsaved schedule reports 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Equal values skip all notifications, so reassigning the same ID does not mark the
			' row as changed.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_TaskUnit", DbType:="Int")>  _
	Public Property BI_TaskUnit() As System.Nullable(Of Integer)
		Get
			Return Me._BI_TaskUnit
		End Get
		Set
			' Nullable equality: Nothing equals Nothing, but Nothing and 0 differ. For example,
			' changing from Nothing to 5 passes this check and then reaches the guard below.
			If (Me._BI_TaskUnit.Equals(value) = false) Then
				' If BI_TaskUnit1 has been loaded or assigned, changing the raw key would make key
				' and reference disagree, so the exception is thrown before any hook or event
				' runs; the owner must then be changed through BI_TaskUnit1.
				If Me._BI_TaskUnit1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnBI_TaskUnitChanging(value)
				' Raised before the store so the tracker can keep the original key value.
				Me.SendPropertyChanging
				Me._BI_TaskUnit = value
				Me.SendPropertyChanged("BI_TaskUnit")
				Me.OnBI_TaskUnitChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ScheduleDate", DbType:="NVarChar(50)")>  _
	Public Property ScheduleDate() As String
		Get
			Return Me._ScheduleDate
		End Get
		Set
			If (String.Equals(Me._ScheduleDate, value) = false) Then
				Me.OnScheduleDateChanging(value)
				Me.SendPropertyChanging
				Me._ScheduleDate = value
				Me.SendPropertyChanged("ScheduleDate")
				Me.OnScheduleDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDateTime", DbType:="NVarChar(250)")>  _
	Public Property StartDateTime() As String
		Get
			Return Me._StartDateTime
		End Get
		Set
			If (String.Equals(Me._StartDateTime, value) = false) Then
				Me.OnStartDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._StartDateTime = value
				Me.SendPropertyChanged("StartDateTime")
				Me.OnStartDateTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartTime", DbType:="NVarChar(250)")>  _
	Public Property StartTime() As String
		Get
			Return Me._StartTime
		End Get
		Set
			If (String.Equals(Me._StartTime, value) = false) Then
				Me.OnStartTimeChanging(value)
				Me.SendPropertyChanging
				Me._StartTime = value
				Me.SendPropertyChanged("StartTime")
				Me.OnStartTimeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Date equality compares ticks, so two values on the same day that differ only in time of day
	''' still count as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngStartDate", DbType:="DateTime")>  _
	Public Property EngStartDate() As System.Nullable(Of Date)
		Get
			Return Me._EngStartDate
		End Get
		Set
			If (Me._EngStartDate.Equals(value) = false) Then
				Me.OnEngStartDateChanging(value)
				Me.SendPropertyChanging
				Me._EngStartDate = value
				Me.SendPropertyChanged("EngStartDate")
				Me.OnEngStartDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDateTime", DbType:="NVarChar(50)")>  _
	Public Property EndDateTime() As String
		Get
			Return Me._EndDateTime
		End Get
		Set
			If (String.Equals(Me._EndDateTime, value) = false) Then
				Me.OnEndDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._EndDateTime = value
				Me.SendPropertyChanged("EndDateTime")
				Me.OnEndDateTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndTime", DbType:="NVarChar(50)")>  _
	Public Property EndTime() As String
		Get
			Return Me._EndTime
		End Get
		Set
			If (String.Equals(Me._EndTime, value) = false) Then
				Me.OnEndTimeChanging(value)
				Me.SendPropertyChanging
				Me._EndTime = value
				Me.SendPropertyChanged("EndTime")
				Me.OnEndTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngEndDate", DbType:="DateTime")>  _
	Public Property EngEndDate() As System.Nullable(Of Date)
		Get
			Return Me._EngEndDate
		End Get
		Set
			If (Me._EngEndDate.Equals(value) = false) Then
				Me.OnEngEndDateChanging(value)
				Me.SendPropertyChanging
				Me._EngEndDate = value
				Me.SendPropertyChanged("EngEndDate")
				Me.OnEngEndDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Capacity", DbType:="Int")>  _
	Public Property Capacity() As System.Nullable(Of Integer)
		Get
			Return Me._Capacity
		End Get
		Set
			If (Me._Capacity.Equals(value) = false) Then
				Me.OnCapacityChanging(value)
				Me.SendPropertyChanging
				Me._Capacity = value
				Me.SendPropertyChanged("Capacity")
				Me.OnCapacityChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				' Same guard as for BI_TaskUnit: the MW_Validation key is locked once
				' MW_Validation1 holds a loaded or assigned value.
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_ValidationChanging(value)
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
				Me.OnMW_ValidationChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CancelDayDate", DbType:="NVarChar(50)")>  _
	Public Property CancelDayDate() As String
		Get
			Return Me._CancelDayDate
		End Get
		Set
			If (String.Equals(Me._CancelDayDate, value) = false) Then
				Me.OnCancelDayDateChanging(value)
				Me.SendPropertyChanging
				Me._CancelDayDate = value
				Me.SendPropertyChanged("CancelDayDate")
				Me.OnCancelDayDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AqCapacity", DbType:="Int")>  _
	Public Property AqCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._AqCapacity
		End Get
		Set
			If (Me._AqCapacity.Equals(value) = false) Then
				Me.OnAqCapacityChanging(value)
				Me.SendPropertyChanging
				Me._AqCapacity = value
				Me.SendPropertyChanged("AqCapacity")
				Me.OnAqCapacityChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Members are matched by their TaskUnitSchedule column against this ID. Assign copies the
	''' given items into the existing set, so attach and detach still run for each item.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskUnitSchedule_TaskUnitMember", Storage:="_TaskUnitMembers", ThisKey:="ID", OtherKey:="TaskUnitSchedule")>  _
	Public Property TaskUnitMembers() As EntitySet(Of TaskUnitMember)
		Get
			Return Me._TaskUnitMembers
		End Get
		Set
			Me._TaskUnitMembers.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as the holder of the MW_Validation key, so this reference, not
	''' the key, is what to set once the link has been loaded or assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_TaskUnitSchedule", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			' Same steps as BI_TaskUnit1 below: detach from the old MW_Validation's
			' TaskUnitSchedules, attach to the new one, then copy its ID into the MW_Validation
			' key or clear the key for Nothing.
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.TaskUnitSchedules.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.TaskUnitSchedules.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as holding the BI_TaskUnit key, so assigning this property is
	''' the way to move a schedule to another unit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TaskUnit_TaskUnitSchedule", Storage:="_BI_TaskUnit1", ThisKey:="BI_TaskUnit", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_TaskUnit1() As BI_TaskUnit
		Get
			Return Me._BI_TaskUnit1.Entity
		End Get
		Set
			' Proceeds when the owner changes, or on the first assignment even of Nothing, so that
			' HasLoadedOrAssignedValue becomes true and the key setter is locked from then on.
			Dim previousValue As BI_TaskUnit = Me._BI_TaskUnit1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_TaskUnit1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing the reference first stops recursion: Remove on the old unit's set
					' calls its detach_TaskUnitSchedules, which sets this BI_TaskUnit1 to Nothing;
					' with the entity already Nothing and the reference assigned, the check above
					' skips the nested call.
					Me._BI_TaskUnit1.Entity = Nothing
					previousValue.TaskUnitSchedules.Remove(Me)
				End If
				Me._BI_TaskUnit1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Add on the new unit's set calls attach_TaskUnitSchedules, which assigns this
					' reference to the same unit again; since the entity is already that unit, the
					' check above ends the nested call. Example: moving a schedule from unit 3 to
					' unit 7 removes it from unit 3's set, adds it to unit 7's set and leaves the
					' BI_TaskUnit key at 7.
					value.TaskUnitSchedules.Add(Me)
					Me._BI_TaskUnit = value.ID
				Else
					' Assigning Nothing leaves the schedule without an owner and clears the key,
					' so saving writes NULL to the BI_TaskUnit column.
					Me._BI_TaskUnit = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_TaskUnit1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises only when a handler is attached; PropertyChangingEvent is the event's hidden backing
	''' delegate.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Carries the property name, so a fresh argument object is built for each notification.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by TaskUnitMembers when a member is added: this schedule first reports a change, then
	''' becomes that member's TaskUnitSchedule1.
	''' </summary>
	Private Sub attach_TaskUnitMembers(ByVal entity As TaskUnitMember) 
		Me.SendPropertyChanging
		entity.TaskUnitSchedule1 = Me
	End Sub
	
	''' <summary>
	''' Called when a member is removed from the set; the member's TaskUnitSchedule1 is cleared so
	''' it no longer points at this schedule.
	''' </summary>
	Private Sub detach_TaskUnitMembers(ByVal entity As TaskUnitMember) 
		Me.SendPropertyChanging
		entity.TaskUnitSchedule1 = Nothing
	End Sub
	
End Class
