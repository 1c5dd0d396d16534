' Maps rows of dbo.MemberCoreSpecializationRequest to objects for LINQ to SQL. A row holds a
' database-generated decimal key, six nullable foreign-key columns, capacity and task-count
' figures, and several dates kept as text alongside one true Date column. Each foreign key appears
' twice: as a scalar column property, and as an entity property backed by an EntityRef. The two
' are kept consistent, because assigning the entity writes its ID into the column field, while
' changing the column is refused once the entity has been loaded or assigned. Every setter ignores
' unchanged values and otherwise raises PropertyChanging before the write and PropertyChanged
' after it.
Imports SelnoFenEnum
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSpecializationRequest")>  _
Public Class MemberCoreSpecializationRequest
	Inherits Object
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared, empty-named arguments are reused for every PropertyChanging event, so no object is
	''' allocated per change. Listeners learn only that this entity is about to change, not which
	''' member.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCore As Global.System.Nullable(Of Decimal)
	
	Private _BI_IssuingBasic As Global.System.Nullable(Of Short)
	
	Private _MemberCoreLicenseRequest As Global.System.Nullable(Of Decimal)
	
	Private _MW_MemberCourse As Global.System.Nullable(Of Short)
	
	Private _MW_MemberDegree As Global.System.Nullable(Of Short)
	
	Private _MW_MemberTask As Global.System.Nullable(Of Short)
	
	Private _MaxFloor As Global.System.Nullable(Of Integer)
	
	Private _DefaultCapacity As Global.System.Nullable(Of Integer)
	
	Private _PercentCapacity As Global.System.Nullable(Of Decimal)
	
	Private _MainCapacity As Global.System.Nullable(Of Integer)
	
	Private _LeftCapacity As Global.System.Nullable(Of Integer)
	
	Private _TotalTaskCount As Global.System.Nullable(Of Decimal)
	
	Private _LeftTaskCount As Global.System.Nullable(Of Decimal)
	
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Global.System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _AssignDate As String
	
	Private _EXDate As String
	
	Private _AssignDateEng As Global.System.Nullable(Of Date)
	
	Private _LNO As String
	
	Private _DeliverDateTime As String
	
	Private _SmsSendDateTime As String
	
	''' <summary>
	''' References to the parent rows. Each pairs with a scalar key field above (_BI_IssuingBasic1
	''' with _BI_IssuingBasic, and so on), and LINQ to SQL fills them through the Storage names in
	''' the association attributes.
	''' </summary>
	Private _BI_IssuingBasic1 As EntityRef(Of BI_IssuingBasic)
	
	Private _MemberCoreLicenseRequest1 As EntityRef(Of MemberCoreLicenseRequest)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		' EntityRef is a structure, so Nothing converts to its default: no entity, and
		' HasLoadedOrAssignedValue False. This leaves the scalar key setters free to change their
		' columns until an entity is loaded or assigned.
		Me._BI_IssuingBasic1 = CType(Nothing,EntityRef(Of BI_IssuingBasic))
		Me._MemberCoreLicenseRequest1 = CType(Nothing,EntityRef(Of MemberCoreLicenseRequest))
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberDegree1 = CType(Nothing,EntityRef(Of MW_MemberDegree))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
	End Sub
	
	''' <summary>
	''' The database assigns ID on insert (IDENTITY, IsDbGenerated), and AutoSync.OnInsert copies it
	''' back once the row is inserted. Until then, a new object keeps the default 0.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so assigning Nothing over Nothing,
			' or 4 over 4, raises nothing and never reaches the guard below.
			If ((Me._MemberCore.Equals(value) = false)  _
						= true) Then
				' Once MemberCore1 holds a loaded or assigned entity, that entity owns the column,
				' and changing it here would make the two disagree, so the change is refused.
				' Example: after MemberCore1 is set to a MemberCore whose ID is 10, setting
				' MemberCore to 11 throws, while setting it to 10 passes silently through the
				' equality check above.
				If (Me._MemberCore1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				Else
					Me.SendPropertyChanging
					Me._MemberCore = value
					Me.SendPropertyChanged("MemberCore")
				End If
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_IssuingBasic", DbType:="SmallInt")>  _
	Public Property BI_IssuingBasic() As Global.System.Nullable(Of Short)
		Get
			Return Me._BI_IssuingBasic
		End Get
		Set
			If ((Me._BI_IssuingBasic.Equals(value) = false)  _
						= true) Then
				' Same rule as MemberCore: the column can be edited directly only while
				' BI_IssuingBasic1 is neither loaded nor assigned. After that, change it by
				' assigning the entity property.
				If (Me._BI_IssuingBasic1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				Else
					Me.SendPropertyChanging
					Me._BI_IssuingBasic = value
					Me.SendPropertyChanged("BI_IssuingBasic")
				End If
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreLicenseRequest", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreLicenseRequest() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreLicenseRequest
		End Get
		Set
			If ((Me._MemberCoreLicenseRequest.Equals(value) = false)  _
						= true) Then
				' Guarded like the other key columns; once MemberCoreLicenseRequest1 has a value,
				' reassign that property instead.
				If (Me._MemberCoreLicenseRequest1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				Else
					Me.SendPropertyChanging
					Me._MemberCoreLicenseRequest = value
					Me.SendPropertyChanged("MemberCoreLicenseRequest")
				End If
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If ((Me._MW_MemberCourse.Equals(value) = false)  _
						= true) Then
				' Throws once MW_MemberCourse1 is loaded or assigned; set the entity property to
				' move this row to another course.
				If (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				Else
					Me.SendPropertyChanging
					Me._MW_MemberCourse = value
					Me.SendPropertyChanged("MW_MemberCourse")
				End If
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If ((Me._MW_MemberDegree.Equals(value) = false)  _
						= true) Then
				' Same guard, tied to MW_MemberDegree1.
				If (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				Else
					Me.SendPropertyChanging
					Me._MW_MemberDegree = value
					Me.SendPropertyChanged("MW_MemberDegree")
				End If
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As Global.System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If ((Me._MW_MemberTask.Equals(value) = false)  _
						= true) Then
				' Same guard, tied to MW_MemberTask1.
				If (Me._MW_MemberTask1.HasLoadedOrAssignedValue = true) Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				Else
					Me.SendPropertyChanging
					Me._MW_MemberTask = value
					Me.SendPropertyChanged("MW_MemberTask")
				End If
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain value column with no association, so any change is accepted; the equality test alone
	''' decides whether events fire.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloor", DbType:="Int")>  _
	Public Property MaxFloor() As Global.System.Nullable(Of Integer)
		Get
			Return Me._MaxFloor
		End Get
		Set
			If ((Me._MaxFloor.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._MaxFloor = value
				Me.SendPropertyChanged("MaxFloor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacity", DbType:="Int")>  _
	Public Property DefaultCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._DefaultCapacity
		End Get
		Set
			If ((Me._DefaultCapacity.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._DefaultCapacity = value
				Me.SendPropertyChanged("DefaultCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds two decimal places, so a value set with more precision can read back
	''' different after a round trip.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentCapacity", DbType:="Decimal(10,2)")>  _
	Public Property PercentCapacity() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._PercentCapacity
		End Get
		Set
			If ((Me._PercentCapacity.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._PercentCapacity = value
				Me.SendPropertyChanged("PercentCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainCapacity", DbType:="Int")>  _
	Public Property MainCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._MainCapacity
		End Get
		Set
			If ((Me._MainCapacity.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._MainCapacity = value
				Me.SendPropertyChanged("MainCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' DefaultCapacity, PercentCapacity, MainCapacity and LeftCapacity are separate columns. This
	''' class stores whatever is assigned to each and applies no relation between them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftCapacity", DbType:="Int")>  _
	Public Property LeftCapacity() As Global.System.Nullable(Of Integer)
		Get
			Return Me._LeftCapacity
		End Get
		Set
			If ((Me._LeftCapacity.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._LeftCapacity = value
				Me.SendPropertyChanged("LeftCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Counts are decimals with two places rather than integers. TotalTaskCount and LeftTaskCount
	''' are set independently of each other here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property TotalTaskCount() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._TotalTaskCount
		End Get
		Set
			If ((Me._TotalTaskCount.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._TotalTaskCount = value
				Me.SendPropertyChanged("TotalTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property LeftTaskCount() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._LeftTaskCount
		End Get
		Set
			If ((Me._LeftTaskCount.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._LeftTaskCount = value
				Me.SendPropertyChanged("LeftTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Global.System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If ((Me._Modifier.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed-width, so SQL Server pads shorter text with trailing spaces. A value read
	''' back may therefore differ from the unpadded string first set, and the ordinal String.Equals
	''' below counts that as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, so first setting or
			' clearing the text needs no separate null check.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Global.System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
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
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Kept as text alongside the typed AssignDateEng column. The two are set separately, and
	''' nothing in this class derives one from the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignDate", DbType:="NVarChar(20)")>  _
	Public Property AssignDate() As String
		Get
			Return Me._AssignDate
		End Get
		Set
			If (String.Equals(Me._AssignDate, value) = false) Then
				Me.SendPropertyChanging
				Me._AssignDate = value
				Me.SendPropertyChanged("AssignDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EXDate", DbType:="NVarChar(20)")>  _
	Public Property EXDate() As String
		Get
			Return Me._EXDate
		End Get
		Set
			If (String.Equals(Me._EXDate, value) = false) Then
				Me.SendPropertyChanging
				Me._EXDate = value
				Me.SendPropertyChanged("EXDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The only column with a real Date type. A value assigned here keeps its time part in memory,
	''' but the Date column stores only the day.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignDateEng", DbType:="Date")>  _
	Public Property AssignDateEng() As Global.System.Nullable(Of Date)
		Get
			Return Me._AssignDateEng
		End Get
		Set
			If ((Me._AssignDateEng.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._AssignDateEng = value
				Me.SendPropertyChanged("AssignDateEng")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LNO", DbType:="NVarChar(20)")>  _
	Public Property LNO() As String
		Get
			Return Me._LNO
		End Get
		Set
			If (String.Equals(Me._LNO, value) = false) Then
				Me.SendPropertyChanging
				Me._LNO = value
				Me.SendPropertyChanged("LNO")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as up to 250 characters of text, not as a date type, so comparing or ordering these
	''' values in queries follows string rules.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeliverDateTime", DbType:="NVarChar(250)")>  _
	Public Property DeliverDateTime() As String
		Get
			Return Me._DeliverDateTime
		End Get
		Set
			If (String.Equals(Me._DeliverDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._DeliverDateTime = value
				Me.SendPropertyChanged("DeliverDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmsSendDateTime", DbType:="NVarChar(250)")>  _
	Public Property SmsSendDateTime() As String
		Get
			Return Me._SmsSendDateTime
		End Get
		Set
			If (String.Equals(Me._SmsSendDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SmsSendDateTime = value
				Me.SendPropertyChanged("SmsSendDateTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setting the parent keeps both sides and the key column consistent. The test also passes when
	''' the value is unchanged but the reference was never loaded or assigned, so a first
	''' assignment, even of Nothing, marks it as assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_IssuingBasic_MemberCoreSpecializationRequest", Storage:="_BI_IssuingBasic1", ThisKey:="BI_IssuingBasic", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_IssuingBasic1() As BI_IssuingBasic
		Get
			Return Me._BI_IssuingBasic1.Entity
		End Get
		Set
			Dim previousValue As BI_IssuingBasic = Me._BI_IssuingBasic1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_IssuingBasic1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before leaving the old parent's collection. If that
				' removal calls back into this setter with Nothing, the setter then finds nothing
				' to change and stops instead of looping.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_IssuingBasic1.Entity = Nothing
					previousValue.MemberCoreSpecializationRequests.Remove(Me)
				End If
				' The new entity is stored before Add for the same reason: a callback from the
				' parent's collection that assigns this property again sees the same value already
				' held and returns.
				Me._BI_IssuingBasic1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializationRequests.Add(Me)
					' The key is written to the field, not through BI_IssuingBasic, whose setter
					' would throw now that the reference holds an assigned value. Example:
					' assigning a BI_IssuingBasic whose ID is 3 sets the column to 3, and
					' assigning Nothing clears it to an empty Short?.
					Me._BI_IssuingBasic = value.ID
				Else
					Me._BI_IssuingBasic = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				' Only the entity property's name is reported; no PropertyChanged is raised for
				' the key column updated alongside it.
				Me.SendPropertyChanged("BI_IssuingBasic1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps as BI_IssuingBasic1: leave the old parent's collection, join the new one, and
	''' copy its decimal ID into _MemberCoreLicenseRequest.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreLicenseRequest_MemberCoreSpecializationRequest", Storage:="_MemberCoreLicenseRequest1", ThisKey:="MemberCoreLicenseRequest", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreLicenseRequest1() As MemberCoreLicenseRequest
		Get
			Return Me._MemberCoreLicenseRequest1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreLicenseRequest = Me._MemberCoreLicenseRequest1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MemberCoreLicenseRequest1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreLicenseRequest1.Entity = Nothing
					previousValue.MemberCoreSpecializationRequests.Remove(Me)
				End If
				Me._MemberCoreLicenseRequest1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializationRequests.Add(Me)
					Me._MemberCoreLicenseRequest = value.ID
				Else
					Me._MemberCoreLicenseRequest = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreLicenseRequest1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same steps again; the course's Short ID lands in _MW_MemberCourse, or that field is emptied
	''' when Nothing is assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecializationRequest", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.MemberCoreSpecializationRequests.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializationRequests.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for the degree: reassigning moves this row between the degrees'
	''' MemberCoreSpecializationRequests collections and updates _MW_MemberDegree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreSpecializationRequest", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.MemberCoreSpecializationRequests.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializationRequests.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern for the task. Example: switching from a task with ID 2 to one with ID 5 leaves
	''' _MW_MemberTask at 5.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreSpecializationRequest", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.MemberCoreSpecializationRequests.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializationRequests.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: moving a request from a MemberCore with ID 7 to one with ID 9 removes it from the
	''' first one's MemberCoreSpecializationRequests, adds it to the second's, and leaves
	''' _MemberCore at 9. The single PropertyChanging raised at the start lets a tracking
	''' DataContext note the old state.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreSpecializationRequest", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreSpecializationRequests.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreSpecializationRequests.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before each write so a tracking DataContext can capture original values; with no
	''' subscribers it does nothing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the write with the member's name; being Overridable lets a subclass add its own
	''' reaction to each change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
