' Maps one row of dbo.BI_TaskUnit to an object that LINQ to SQL can load, track and save. Every
' column setter follows one sequence: skip if unchanged, call the partial Changing hook, raise
' PropertyChanging, store the field, raise PropertyChanged, then call the partial Changed hook;
' the DataContext uses these events to snapshot and detect edits. The TaskUnitSchedules and
' TaskUnitMembers sets hold child rows whose key equals this ID, and their attach and detach
' callbacks set or clear each child's back reference. The MW_Validation key column and the
' MW_Validation1 reference describe the same link, and their setters keep them consistent.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_TaskUnit")>  _
Partial Public Class BI_TaskUnit
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging event, because the event is raised without
	''' a property name, so no argument object is allocated per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _StartDayCount As System.Nullable(Of Integer)
	
	Private _StartTime As String
	
	Private _EndDayCount As System.Nullable(Of Integer)
	
	Private _EndTime As String
	
	Private _CancelDayCount As System.Nullable(Of Integer)
	
	Private _StartNo As System.Nullable(Of Integer)
	
	''' <summary>
	''' Raw key of the related MW_Validation row; it must agree with _MW_Validation1, which the
	''' MW_Validation1 setter ensures by writing both.
	''' </summary>
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _MaxTakenCount As System.Nullable(Of Integer)
	
	Private _UserComment As String
	
	''' <summary>
	''' The set object is created once in the constructor and never replaced, because the property
	''' setter only copies items into it through Assign.
	''' </summary>
	Private _TaskUnitSchedules As EntitySet(Of TaskUnitSchedule)
	
	Private _TaskUnitMembers As EntitySet(Of TaskUnitMember)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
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
	Partial Private Sub OnDescriptionChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnDescriptionChanged()
    End Sub
	Partial Private Sub OnEntityCodeChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnEntityCodeChanged()
    End Sub
	Partial Private Sub OnStartDayCountChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnStartDayCountChanged()
    End Sub
	Partial Private Sub OnStartTimeChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnStartTimeChanged()
    End Sub
	Partial Private Sub OnEndDayCountChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnEndDayCountChanged()
    End Sub
	Partial Private Sub OnEndTimeChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnEndTimeChanged()
    End Sub
	Partial Private Sub OnCancelDayCountChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnCancelDayCountChanged()
    End Sub
	Partial Private Sub OnStartNoChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnStartNoChanged()
    End Sub
	Partial Private Sub OnMW_ValidationChanging(ByVal value As System.Nullable(Of Short))
    End Sub
	Partial Private Sub OnMW_ValidationChanged()
    End Sub
	Partial Private Sub OnMaxTakenCountChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
	Partial Private Sub OnMaxTakenCountChanged()
    End Sub
	Partial Private Sub OnUserCommentChanging(ByVal value As String)
    End Sub
	Partial Private Sub OnUserCommentChanged()
    End Sub
	#End Region
	
	''' <summary>
	''' The collections and reference are created before OnCreated runs, so partial code in that
	''' hook sees usable objects; the attach and detach callbacks make adding or removing a child
	''' set or clear that child's reference to this unit.
	''' </summary>
	Public Sub New() 
		MyBase.New
		Me._TaskUnitSchedules = New EntitySet(Of TaskUnitSchedule)(AddressOf Me.attach_TaskUnitSchedules, AddressOf Me.detach_TaskUnitSchedules)
		Me._TaskUnitMembers = New EntitySet(Of TaskUnitMember)(AddressOf Me.attach_TaskUnitMembers, AddressOf Me.detach_TaskUnitMembers)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)()
		Me.OnCreated
    End Sub
	
	''' <summary>
	''' Primary key assigned by the database identity; AutoSync.OnInsert copies the generated number
	''' back into _ID after an insert, so a new unsaved object reads 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the value already held does nothing, so neither hook runs and no change is
			' reported to the tracker.
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				' Raised before the field is written, so a listener such as the change tracker can
				' record the original value first.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side: Nothing against Nothing
			' counts as unchanged, while Nothing against an empty string counts as a change.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.OnEntityCodeChanging(value)
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
				Me.OnEntityCodeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDayCount", DbType:="Int")>  _
	Public Property StartDayCount() As System.Nullable(Of Integer)
		Get
			Return Me._StartDayCount
		End Get
		Set
			' Nullable equality treats two empty values as equal but an empty value and 0 as
			' different, so going from Nothing to 0 raises the change events.
			If (Me._StartDayCount.Equals(value) = false) Then
				Me.OnStartDayCountChanging(value)
				Me.SendPropertyChanging
				Me._StartDayCount = value
				Me.SendPropertyChanged("StartDayCount")
				Me.OnStartDayCountChanged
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDayCount", DbType:="Int")>  _
	Public Property EndDayCount() As System.Nullable(Of Integer)
		Get
			Return Me._EndDayCount
		End Get
		Set
			If (Me._EndDayCount.Equals(value) = false) Then
				Me.OnEndDayCountChanging(value)
				Me.SendPropertyChanging
				Me._EndDayCount = value
				Me.SendPropertyChanged("EndDayCount")
				Me.OnEndDayCountChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndTime", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CancelDayCount", DbType:="Int")>  _
	Public Property CancelDayCount() As System.Nullable(Of Integer)
		Get
			Return Me._CancelDayCount
		End Get
		Set
			If (Me._CancelDayCount.Equals(value) = false) Then
				Me.OnCancelDayCountChanging(value)
				Me.SendPropertyChanging
				Me._CancelDayCount = value
				Me.SendPropertyChanged("CancelDayCount")
				Me.OnCancelDayCountChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartNo", DbType:="Int")>  _
	Public Property StartNo() As System.Nullable(Of Integer)
		Get
			Return Me._StartNo
		End Get
		Set
			If (Me._StartNo.Equals(value) = false) Then
				Me.OnStartNoChanging(value)
				Me.SendPropertyChanging
				Me._StartNo = value
				Me.SendPropertyChanged("StartNo")
				Me.OnStartNoChanged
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
				' Once the MW_Validation1 reference has been loaded or assigned, the raw key may
				' not be changed directly; the exception is thrown before any hook or event,
				' forcing the change through MW_Validation1, which updates reference and key
				' together.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxTakenCount", DbType:="Int")>  _
	Public Property MaxTakenCount() As System.Nullable(Of Integer)
		Get
			Return Me._MaxTakenCount
		End Get
		Set
			If (Me._MaxTakenCount.Equals(value) = false) Then
				Me.OnMaxTakenCountChanging(value)
				Me.SendPropertyChanging
				Me._MaxTakenCount = value
				Me.SendPropertyChanged("MaxTakenCount")
				Me.OnMaxTakenCountChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.OnUserCommentChanging(value)
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
				Me.OnUserCommentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Child schedules are matched by their BI_TaskUnit column against this ID. The setter copies
	''' the given items into the existing set through Assign instead of replacing the set, so the
	''' attach and detach callbacks still run for each item.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TaskUnit_TaskUnitSchedule", Storage:="_TaskUnitSchedules", ThisKey:="ID", OtherKey:="BI_TaskUnit")>  _
	Public Property TaskUnitSchedules() As EntitySet(Of TaskUnitSchedule)
		Get
			Return Me._TaskUnitSchedules
		End Get
		Set
			Me._TaskUnitSchedules.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TaskUnit_TaskUnitMember", Storage:="_TaskUnitMembers", ThisKey:="ID", OtherKey:="BI_TaskUnit")>  _
	Public Property TaskUnitMembers() As EntitySet(Of TaskUnitMember)
		Get
			Return Me._TaskUnitMembers
		End Get
		Set
			Me._TaskUnitMembers.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_BI_TaskUnit", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			' Proceeds when the new entity differs or when the reference was never loaded or
			' assigned, so even a first assignment of Nothing marks it as assigned and locks the
			' raw key setter. The old parent is detached before the new one is attached, keeping
			' each parent's BI_TaskUnits list in step.
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before removing this unit from the old parent's
					' list, so if that removal calls back into this setter, the previous and new
					' values are both Nothing and the equality check ends the nested call at once.
					Me._MW_Validation1.Entity = Nothing
					previousValue.BI_TaskUnits.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_TaskUnits.Add(Me)
					' The key is taken from the parent's ID so that the saved column matches the
					' reference; assigning Nothing clears the key as well.
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChangingEvent is the hidden backing delegate of the event, so nothing is raised when
	''' no handler is attached. Being Overridable lets a derived class intercept the notification.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, this one carries the property name, so a new argument object is
	''' built for each call.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the TaskUnitSchedules set when a schedule is added. Setting the child's
	''' BI_TaskUnit1 to this unit makes the child's setter copy this ID into its BI_TaskUnit key.
	''' </summary>
	Private Sub attach_TaskUnitSchedules(ByVal entity As TaskUnitSchedule) 
		Me.SendPropertyChanging
		entity.BI_TaskUnit1 = Me
	End Sub
	
	''' <summary>
	''' Called when a schedule leaves the set; clearing the child's reference also sets its
	''' BI_TaskUnit key to Nothing through the child's setter.
	''' </summary>
	Private Sub detach_TaskUnitSchedules(ByVal entity As TaskUnitSchedule) 
		Me.SendPropertyChanging
		entity.BI_TaskUnit1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern for members: this unit reports a change, then becomes the member's
	''' BI_TaskUnit1.
	''' </summary>
	Private Sub attach_TaskUnitMembers(ByVal entity As TaskUnitMember) 
		Me.SendPropertyChanging
		entity.BI_TaskUnit1 = Me
	End Sub
	
	Private Sub detach_TaskUnitMembers(ByVal entity As TaskUnitMember) 
		Me.SendPropertyChanging
		entity.BI_TaskUnit1 = Nothing
	End Sub
	
End Class
