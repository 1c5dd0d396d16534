Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityLog")>  _
Partial Public Class MemberCoreActivityLog
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _TaskTemplateHistory As System.Nullable(Of Decimal)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _ProjectCapacity As System.Nullable(Of Integer)
	
	Private _ProjectTaskCoff As System.Nullable(Of Decimal)
	
	Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
	
	Private _SecondMemberCoreSpecialization As System.Nullable(Of Decimal)
	
	Private _SecondProjectCapacity As System.Nullable(Of Integer)
	
	Private _SecondProjectTaskCoff As System.Nullable(Of Decimal)
	
	Private _UserFullName As String
	
	Private _UserAction As String
	
	Private _DateAndTime As String
	
	Private _MemberCoreProjectGift As System.Nullable(Of Decimal)
	
	Private _MW_ProjectNIDCalcByUser As System.Nullable(Of Short)
	
	Private _ProjectNIDCopy As System.Nullable(Of Decimal)
	
	Private _PrintActivityDate As String
	
	Private _PrintUserDateInfo As String
	
	Private _AccordingRefNO As String
	
	Private _AccordingProjectNIDCopy As System.Nullable(Of Decimal)
	
	Private _FloorPrint As String
	
	Private _CapacityPrint As String
	
	Private _CostValue As System.Nullable(Of Long)
	
	Private _CostConfirmDateTime As String
	
	Private _CostDocfile As String
	
	Private _MemberCoreHelper As System.Nullable(Of Decimal)
	
	Private _MemberCoreHelperFullName As String
	
	Private _MemberCoreHelperDateTime As String
	
	Private _MW_MemberCoreAssignType As System.Nullable(Of Short)
	
	Private _MW_MemberCourseToShow As System.Nullable(Of Short)
	
	Private _MW_MemberTaskToShow As System.Nullable(Of Short)
	
	Private _IPAction As String
	
	Private _DeleteComment As String
	
	Private _ESICourseDate As System.Nullable(Of Integer)
	
	Private _PrintDateComment As String
	
	Private _MW_ScoreType As System.Nullable(Of Short)
	
	Private _MW_DeletePlanType As System.Nullable(Of Short)
	
	Private _MW_DeleteReason As System.Nullable(Of Short)
	
	Private _ESICourseDate1 As EntityRef(Of ESICourseDate)
	
	Private _MW_DeletePlanType1 As EntityRef(Of MW_DeletePlanType)
	
	Private _MW_MemberCoreAssignType1 As EntityRef(Of MW_MemberCoreAssignType)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_ProjectNIDCalcByUser1 As EntityRef(Of MW_ProjectNIDCalcByUser)
	
	Private _MW_ScoreType1 As EntityRef(Of MW_ScoreType)
	
	Private _TaskTemplateHistory1 As EntityRef(Of TaskTemplateHistory)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)
	
	Private _MemberCoreSpecialization2 As EntityRef(Of MemberCoreSpecialization)
	
	Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
	
	Private _ProjectNIDCopy2 As EntityRef(Of ProjectNIDCopy)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
   #Region "Extensibility Method Definitions"
   Partial Private Sub OnCreated()
   End Sub
   Partial Private Sub OnIDChanging(ByVal value As Decimal)
   End Sub
   Partial Private Sub OnIDChanged()
   End Sub
   Partial Private Sub OnMW_MemberTaskChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_MemberTaskChanged()
   End Sub
   Partial Private Sub OnProjectNIDChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnProjectNIDChanged()
   End Sub
   Partial Private Sub OnTaskTemplateHistoryChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnTaskTemplateHistoryChanged()
   End Sub
   Partial Private Sub OnMemberCoreChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnMemberCoreChanged()
   End Sub
   Partial Private Sub OnMW_MemberCourseChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_MemberCourseChanged()
   End Sub
   Partial Private Sub OnMW_MemberDegreeChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_MemberDegreeChanged()
   End Sub
   Partial Private Sub OnProjectCapacityChanging(ByVal value As System.Nullable(Of Integer))
   End Sub
   Partial Private Sub OnProjectCapacityChanged()
   End Sub
   Partial Private Sub OnProjectTaskCoffChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnProjectTaskCoffChanged()
   End Sub
   Partial Private Sub OnMemberCoreSpecializationChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnMemberCoreSpecializationChanged()
   End Sub
   Partial Private Sub OnSecondMemberCoreSpecializationChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnSecondMemberCoreSpecializationChanged()
   End Sub
   Partial Private Sub OnSecondProjectCapacityChanging(ByVal value As System.Nullable(Of Integer))
   End Sub
   Partial Private Sub OnSecondProjectCapacityChanged()
   End Sub
   Partial Private Sub OnSecondProjectTaskCoffChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnSecondProjectTaskCoffChanged()
   End Sub
   Partial Private Sub OnUserFullNameChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnUserFullNameChanged()
   End Sub
   Partial Private Sub OnUserActionChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnUserActionChanged()
   End Sub
   Partial Private Sub OnDateAndTimeChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnDateAndTimeChanged()
   End Sub
   Partial Private Sub OnMemberCoreProjectGiftChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnMemberCoreProjectGiftChanged()
   End Sub
   Partial Private Sub OnMW_ProjectNIDCalcByUserChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_ProjectNIDCalcByUserChanged()
   End Sub
   Partial Private Sub OnProjectNIDCopyChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnProjectNIDCopyChanged()
   End Sub
   Partial Private Sub OnPrintActivityDateChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnPrintActivityDateChanged()
   End Sub
   Partial Private Sub OnPrintUserDateInfoChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnPrintUserDateInfoChanged()
   End Sub
   Partial Private Sub OnAccordingRefNOChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnAccordingRefNOChanged()
   End Sub
   Partial Private Sub OnAccordingProjectNIDCopyChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnAccordingProjectNIDCopyChanged()
   End Sub
   Partial Private Sub OnFloorPrintChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnFloorPrintChanged()
   End Sub
   Partial Private Sub OnCapacityPrintChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnCapacityPrintChanged()
   End Sub
   Partial Private Sub OnCostValueChanging(ByVal value As System.Nullable(Of Long))
   End Sub
   Partial Private Sub OnCostValueChanged()
   End Sub
   Partial Private Sub OnCostConfirmDateTimeChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnCostConfirmDateTimeChanged()
   End Sub
   Partial Private Sub OnCostDocfileChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnCostDocfileChanged()
   End Sub
   Partial Private Sub OnMemberCoreHelperChanging(ByVal value As System.Nullable(Of Decimal))
   End Sub
   Partial Private Sub OnMemberCoreHelperChanged()
   End Sub
   Partial Private Sub OnMemberCoreHelperFullNameChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnMemberCoreHelperFullNameChanged()
   End Sub
   Partial Private Sub OnMemberCoreHelperDateTimeChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnMemberCoreHelperDateTimeChanged()
   End Sub
   Partial Private Sub OnMW_MemberCoreAssignTypeChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_MemberCoreAssignTypeChanged()
   End Sub
   Partial Private Sub OnMW_MemberCourseToShowChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_MemberCourseToShowChanged()
   End Sub
   Partial Private Sub OnMW_MemberTaskToShowChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_MemberTaskToShowChanged()
   End Sub
   Partial Private Sub OnIPActionChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnIPActionChanged()
   End Sub
   Partial Private Sub OnDeleteCommentChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnDeleteCommentChanged()
   End Sub
   Partial Private Sub OnESICourseDateChanging(ByVal value As System.Nullable(Of Integer))
   End Sub
   Partial Private Sub OnESICourseDateChanged()
   End Sub
   Partial Private Sub OnPrintDateCommentChanging(ByVal value As String)
   End Sub
   Partial Private Sub OnPrintDateCommentChanged()
   End Sub
   Partial Private Sub OnMW_ScoreTypeChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_ScoreTypeChanged()
   End Sub
   Partial Private Sub OnMW_DeletePlanTypeChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_DeletePlanTypeChanged()
   End Sub
   Partial Private Sub OnMW_DeleteReasonChanging(ByVal value As System.Nullable(Of Short))
   End Sub
   Partial Private Sub OnMW_DeleteReasonChanged()
   End Sub
   #End Region
	
	Public Sub New()
		MyBase.New
		Me._ESICourseDate1 = New EntityRef(Of ESICourseDate)
		Me._MW_DeletePlanType1 = New EntityRef(Of MW_DeletePlanType)
		Me._MW_MemberCoreAssignType1 = New EntityRef(Of MW_MemberCoreAssignType)
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._MW_ProjectNIDCalcByUser1 = New EntityRef(Of MW_ProjectNIDCalcByUser)
		Me._MW_ScoreType1 = New EntityRef(Of MW_ScoreType)
		Me._TaskTemplateHistory1 = New EntityRef(Of TaskTemplateHistory)
		Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)
		Me._MemberCoreSpecialization1 = New EntityRef(Of MemberCoreSpecialization)
		Me._MemberCoreSpecialization2 = New EntityRef(Of MemberCoreSpecialization)
		Me._ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)
		Me._ProjectNIDCopy2 = New EntityRef(Of ProjectNIDCopy)
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnProjectNIDChanging(value)
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
				Me.OnProjectNIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskTemplateHistory", DbType:="Decimal(18,0)")>  _
	Public Property TaskTemplateHistory() As System.Nullable(Of Decimal)
		Get
			Return Me._TaskTemplateHistory
		End Get
		Set
			If (Me._TaskTemplateHistory.Equals(value) = false) Then
				If Me._TaskTemplateHistory1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnTaskTemplateHistoryChanging(value)
				Me.SendPropertyChanging
				Me._TaskTemplateHistory = value
				Me.SendPropertyChanged("TaskTemplateHistory")
				Me.OnTaskTemplateHistoryChanged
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
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMemberCoreChanging(value)
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
				Me.OnMemberCoreChanged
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
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_MemberCourseChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
				Me.OnMW_MemberCourseChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_MemberDegreeChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
				Me.OnMW_MemberDegreeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacity", DbType:="Int")>  _
	Public Property ProjectCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._ProjectCapacity
		End Get
		Set
			If (Me._ProjectCapacity.Equals(value) = false) Then
				Me.OnProjectCapacityChanging(value)
				Me.SendPropertyChanging
				Me._ProjectCapacity = value
				Me.SendPropertyChanged("ProjectCapacity")
				Me.OnProjectCapacityChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectTaskCoff", DbType:="Decimal(18,2)")>  _
	Public Property ProjectTaskCoff() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectTaskCoff
		End Get
		Set
			If (Me._ProjectTaskCoff.Equals(value) = false) Then
				Me.OnProjectTaskCoffChanging(value)
				Me.SendPropertyChanging
				Me._ProjectTaskCoff = value
				Me.SendPropertyChanged("ProjectTaskCoff")
				Me.OnProjectTaskCoffChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSpecialization
		End Get
		Set
			If (Me._MemberCoreSpecialization.Equals(value) = false) Then
				If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMemberCoreSpecializationChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreSpecialization = value
				Me.SendPropertyChanged("MemberCoreSpecialization")
				Me.OnMemberCoreSpecializationChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondMemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property SecondMemberCoreSpecialization() As System.Nullable(Of Decimal)
		Get
			Return Me._SecondMemberCoreSpecialization
		End Get
		Set
			If (Me._SecondMemberCoreSpecialization.Equals(value) = false) Then
				If Me._MemberCoreSpecialization2.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnSecondMemberCoreSpecializationChanging(value)
				Me.SendPropertyChanging
				Me._SecondMemberCoreSpecialization = value
				Me.SendPropertyChanged("SecondMemberCoreSpecialization")
				Me.OnSecondMemberCoreSpecializationChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondProjectCapacity", DbType:="Int")>  _
	Public Property SecondProjectCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._SecondProjectCapacity
		End Get
		Set
			If (Me._SecondProjectCapacity.Equals(value) = false) Then
				Me.OnSecondProjectCapacityChanging(value)
				Me.SendPropertyChanging
				Me._SecondProjectCapacity = value
				Me.SendPropertyChanged("SecondProjectCapacity")
				Me.OnSecondProjectCapacityChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondProjectTaskCoff", DbType:="Decimal(18,2)")>  _
	Public Property SecondProjectTaskCoff() As System.Nullable(Of Decimal)
		Get
			Return Me._SecondProjectTaskCoff
		End Get
		Set
			If (Me._SecondProjectTaskCoff.Equals(value) = false) Then
				Me.OnSecondProjectTaskCoffChanging(value)
				Me.SendPropertyChanging
				Me._SecondProjectTaskCoff = value
				Me.SendPropertyChanged("SecondProjectTaskCoff")
				Me.OnSecondProjectTaskCoffChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")>  _
	Public Property UserFullName() As String
		Get
			Return Me._UserFullName
		End Get
		Set
			If (String.Equals(Me._UserFullName, value) = false) Then
				Me.OnUserFullNameChanging(value)
				Me.SendPropertyChanging
				Me._UserFullName = value
				Me.SendPropertyChanged("UserFullName")
				Me.OnUserFullNameChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAction", DbType:="NVarChar(250)")>  _
	Public Property UserAction() As String
		Get
			Return Me._UserAction
		End Get
		Set
			If (String.Equals(Me._UserAction, value) = false) Then
				Me.OnUserActionChanging(value)
				Me.SendPropertyChanging
				Me._UserAction = value
				Me.SendPropertyChanged("UserAction")
				Me.OnUserActionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateAndTime", DbType:="NVarChar(250)")>  _
	Public Property DateAndTime() As String
		Get
			Return Me._DateAndTime
		End Get
		Set
			If (String.Equals(Me._DateAndTime, value) = false) Then
				Me.OnDateAndTimeChanging(value)
				Me.SendPropertyChanging
				Me._DateAndTime = value
				Me.SendPropertyChanged("DateAndTime")
				Me.OnDateAndTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreProjectGift", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreProjectGift() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreProjectGift
		End Get
		Set
			If (Me._MemberCoreProjectGift.Equals(value) = false) Then
				Me.OnMemberCoreProjectGiftChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreProjectGift = value
				Me.SendPropertyChanged("MemberCoreProjectGift")
				Me.OnMemberCoreProjectGiftChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectNIDCalcByUser", DbType:="SmallInt")>  _
	Public Property MW_ProjectNIDCalcByUser() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProjectNIDCalcByUser
		End Get
		Set
			If (Me._MW_ProjectNIDCalcByUser.Equals(value) = false) Then
				If Me._MW_ProjectNIDCalcByUser1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_ProjectNIDCalcByUserChanging(value)
				Me.SendPropertyChanging
				Me._MW_ProjectNIDCalcByUser = value
				Me.SendPropertyChanged("MW_ProjectNIDCalcByUser")
				Me.OnMW_ProjectNIDCalcByUserChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDCopy
		End Get
		Set
			If (Me._ProjectNIDCopy.Equals(value) = false) Then
				If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnProjectNIDCopyChanging(value)
				Me.SendPropertyChanging
				Me._ProjectNIDCopy = value
				Me.SendPropertyChanged("ProjectNIDCopy")
				Me.OnProjectNIDCopyChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintActivityDate", DbType:="NVarChar(50)")>  _
	Public Property PrintActivityDate() As String
		Get
			Return Me._PrintActivityDate
		End Get
		Set
			If (String.Equals(Me._PrintActivityDate, value) = false) Then
				Me.OnPrintActivityDateChanging(value)
				Me.SendPropertyChanging
				Me._PrintActivityDate = value
				Me.SendPropertyChanged("PrintActivityDate")
				Me.OnPrintActivityDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintUserDateInfo", DbType:="NVarChar(250)")>  _
	Public Property PrintUserDateInfo() As String
		Get
			Return Me._PrintUserDateInfo
		End Get
		Set
			If (String.Equals(Me._PrintUserDateInfo, value) = false) Then
				Me.OnPrintUserDateInfoChanging(value)
				Me.SendPropertyChanging
				Me._PrintUserDateInfo = value
				Me.SendPropertyChanged("PrintUserDateInfo")
				Me.OnPrintUserDateInfoChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccordingRefNO", DbType:="NVarChar(50)")>  _
	Public Property AccordingRefNO() As String
		Get
			Return Me._AccordingRefNO
		End Get
		Set
			If (String.Equals(Me._AccordingRefNO, value) = false) Then
				Me.OnAccordingRefNOChanging(value)
				Me.SendPropertyChanging
				Me._AccordingRefNO = value
				Me.SendPropertyChanged("AccordingRefNO")
				Me.OnAccordingRefNOChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccordingProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property AccordingProjectNIDCopy() As System.Nullable(Of Decimal)
		Get
			Return Me._AccordingProjectNIDCopy
		End Get
		Set
			If (Me._AccordingProjectNIDCopy.Equals(value) = false) Then
				If Me._ProjectNIDCopy2.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnAccordingProjectNIDCopyChanging(value)
				Me.SendPropertyChanging
				Me._AccordingProjectNIDCopy = value
				Me.SendPropertyChanged("AccordingProjectNIDCopy")
				Me.OnAccordingProjectNIDCopyChanged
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
				Me.OnFloorPrintChanging(value)
				Me.SendPropertyChanging
				Me._FloorPrint = value
				Me.SendPropertyChanged("FloorPrint")
				Me.OnFloorPrintChanged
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
				Me.OnCapacityPrintChanging(value)
				Me.SendPropertyChanging
				Me._CapacityPrint = value
				Me.SendPropertyChanged("CapacityPrint")
				Me.OnCapacityPrintChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostValue", DbType:="BigInt")>  _
	Public Property CostValue() As System.Nullable(Of Long)
		Get
			Return Me._CostValue
		End Get
		Set
			If (Me._CostValue.Equals(value) = false) Then
				Me.OnCostValueChanging(value)
				Me.SendPropertyChanging
				Me._CostValue = value
				Me.SendPropertyChanged("CostValue")
				Me.OnCostValueChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostConfirmDateTime", DbType:="NVarChar(250)")>  _
	Public Property CostConfirmDateTime() As String
		Get
			Return Me._CostConfirmDateTime
		End Get
		Set
			If (String.Equals(Me._CostConfirmDateTime, value) = false) Then
				Me.OnCostConfirmDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._CostConfirmDateTime = value
				Me.SendPropertyChanged("CostConfirmDateTime")
				Me.OnCostConfirmDateTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostDocfile", DbType:="NVarChar(250)")>  _
	Public Property CostDocfile() As String
		Get
			Return Me._CostDocfile
		End Get
		Set
			If (String.Equals(Me._CostDocfile, value) = false) Then
				Me.OnCostDocfileChanging(value)
				Me.SendPropertyChanging
				Me._CostDocfile = value
				Me.SendPropertyChanged("CostDocfile")
				Me.OnCostDocfileChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreHelper", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreHelper() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreHelper
		End Get
		Set
			If (Me._MemberCoreHelper.Equals(value) = false) Then
				Me.OnMemberCoreHelperChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreHelper = value
				Me.SendPropertyChanged("MemberCoreHelper")
				Me.OnMemberCoreHelperChanged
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
				Me.OnMemberCoreHelperFullNameChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreHelperFullName = value
				Me.SendPropertyChanged("MemberCoreHelperFullName")
				Me.OnMemberCoreHelperFullNameChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreHelperDateTime", DbType:="NVarChar(250)")>  _
	Public Property MemberCoreHelperDateTime() As String
		Get
			Return Me._MemberCoreHelperDateTime
		End Get
		Set
			If (String.Equals(Me._MemberCoreHelperDateTime, value) = false) Then
				Me.OnMemberCoreHelperDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreHelperDateTime = value
				Me.SendPropertyChanged("MemberCoreHelperDateTime")
				Me.OnMemberCoreHelperDateTimeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreAssignType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreAssignType() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreAssignType
		End Get
		Set
			If (Me._MW_MemberCoreAssignType.Equals(value) = false) Then
				If Me._MW_MemberCoreAssignType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_MemberCoreAssignTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberCoreAssignType = value
				Me.SendPropertyChanged("MW_MemberCoreAssignType")
				Me.OnMW_MemberCoreAssignTypeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourseToShow", DbType:="SmallInt")>  _
	Public Property MW_MemberCourseToShow() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourseToShow
		End Get
		Set
			If (Me._MW_MemberCourseToShow.Equals(value) = false) Then
				Me.OnMW_MemberCourseToShowChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberCourseToShow = value
				Me.SendPropertyChanged("MW_MemberCourseToShow")
				Me.OnMW_MemberCourseToShowChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTaskToShow", DbType:="SmallInt")>  _
	Public Property MW_MemberTaskToShow() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTaskToShow
		End Get
		Set
			If (Me._MW_MemberTaskToShow.Equals(value) = false) Then
				Me.OnMW_MemberTaskToShowChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberTaskToShow = value
				Me.SendPropertyChanged("MW_MemberTaskToShow")
				Me.OnMW_MemberTaskToShowChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IPAction", DbType:="NVarChar(2500)")>  _
	Public Property IPAction() As String
		Get
			Return Me._IPAction
		End Get
		Set
			If (String.Equals(Me._IPAction, value) = false) Then
				Me.OnIPActionChanging(value)
				Me.SendPropertyChanging
				Me._IPAction = value
				Me.SendPropertyChanged("IPAction")
				Me.OnIPActionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeleteComment", DbType:="NVarChar(2500)")>  _
	Public Property DeleteComment() As String
		Get
			Return Me._DeleteComment
		End Get
		Set
			If (String.Equals(Me._DeleteComment, value) = false) Then
				Me.OnDeleteCommentChanging(value)
				Me.SendPropertyChanging
				Me._DeleteComment = value
				Me.SendPropertyChanged("DeleteComment")
				Me.OnDeleteCommentChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESICourseDate", DbType:="Int")>  _
	Public Property ESICourseDate() As System.Nullable(Of Integer)
		Get
			Return Me._ESICourseDate
		End Get
		Set
			If (Me._ESICourseDate.Equals(value) = false) Then
				If Me._ESICourseDate1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnESICourseDateChanging(value)
				Me.SendPropertyChanging
				Me._ESICourseDate = value
				Me.SendPropertyChanged("ESICourseDate")
				Me.OnESICourseDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintDateComment", DbType:="NVarChar(2500)")>  _
	Public Property PrintDateComment() As String
		Get
			Return Me._PrintDateComment
		End Get
		Set
			If (String.Equals(Me._PrintDateComment, value) = false) Then
				Me.OnPrintDateCommentChanging(value)
				Me.SendPropertyChanging
				Me._PrintDateComment = value
				Me.SendPropertyChanged("PrintDateComment")
				Me.OnPrintDateCommentChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ScoreType", DbType:="SmallInt")>  _
	Public Property MW_ScoreType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ScoreType
		End Get
		Set
			If (Me._MW_ScoreType.Equals(value) = false) Then
				If Me._MW_ScoreType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_ScoreTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_ScoreType = value
				Me.SendPropertyChanged("MW_ScoreType")
				Me.OnMW_ScoreTypeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_DeletePlanType", DbType:="SmallInt")>  _
	Public Property MW_DeletePlanType() As System.Nullable(Of Short)
		Get
			Return Me._MW_DeletePlanType
		End Get
		Set
			If (Me._MW_DeletePlanType.Equals(value) = false) Then
				If Me._MW_DeletePlanType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_DeletePlanTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_DeletePlanType = value
				Me.SendPropertyChanged("MW_DeletePlanType")
				Me.OnMW_DeletePlanTypeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_DeleteReason", DbType:="SmallInt")>  _
	Public Property MW_DeleteReason() As System.Nullable(Of Short)
		Get
			Return Me._MW_DeleteReason
		End Get
		Set
			If (Me._MW_DeleteReason.Equals(value) = false) Then
				Me.OnMW_DeleteReasonChanging(value)
				Me.SendPropertyChanging
				Me._MW_DeleteReason = value
				Me.SendPropertyChanged("MW_DeleteReason")
				Me.OnMW_DeleteReasonChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_MemberCoreActivityLog", Storage:="_ESICourseDate1", ThisKey:="ESICourseDate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ESICourseDate1() As ESICourseDate
		Get
			Return Me._ESICourseDate1.Entity
		End Get
		Set
			Dim previousValue As ESICourseDate = Me._ESICourseDate1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ESICourseDate1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ESICourseDate1.Entity = Nothing
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._ESICourseDate1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._ESICourseDate = value.ID
				Else
					Me._ESICourseDate = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("ESICourseDate1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_DeletePlanType_MemberCoreActivityLog", Storage:="_MW_DeletePlanType1", ThisKey:="MW_DeletePlanType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_DeletePlanType1() As MW_DeletePlanType
		Get
			Return Me._MW_DeletePlanType1.Entity
		End Get
		Set
			Dim previousValue As MW_DeletePlanType = Me._MW_DeletePlanType1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_DeletePlanType1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_DeletePlanType1.Entity = Nothing
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MW_DeletePlanType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MW_DeletePlanType = value.ID
				Else
					Me._MW_DeletePlanType = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_DeletePlanType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreAssignType_MemberCoreActivityLog", Storage:="_MW_MemberCoreAssignType1", ThisKey:="MW_MemberCoreAssignType", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MW_MemberCoreAssignType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MW_MemberCoreAssignType = value.ID
				Else
					Me._MW_MemberCoreAssignType = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCoreAssignType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityLog", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectNIDCalcByUser_MemberCoreActivityLog", Storage:="_MW_ProjectNIDCalcByUser1", ThisKey:="MW_ProjectNIDCalcByUser", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MW_ProjectNIDCalcByUser1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MW_ProjectNIDCalcByUser = value.ID
				Else
					Me._MW_ProjectNIDCalcByUser = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectNIDCalcByUser1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ScoreType_MemberCoreActivityLog", Storage:="_MW_ScoreType1", ThisKey:="MW_ScoreType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ScoreType1() As MW_ScoreType
		Get
			Return Me._MW_ScoreType1.Entity
		End Get
		Set
			Dim previousValue As MW_ScoreType = Me._MW_ScoreType1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ScoreType1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_ScoreType1.Entity = Nothing
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MW_ScoreType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MW_ScoreType = value.ID
				Else
					Me._MW_ScoreType = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ScoreType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_MemberCoreActivityLog", Storage:="_TaskTemplateHistory1", ThisKey:="TaskTemplateHistory", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._TaskTemplateHistory1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._TaskTemplateHistory = value.ID
				Else
					Me._TaskTemplateHistory = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("TaskTemplateHistory1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivityLog", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityLog", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MemberCoreSpecialization1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MemberCoreSpecialization = value.ID
				Else
					Me._MemberCoreSpecialization = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityLog1", Storage:="_MemberCoreSpecialization2", ThisKey:="SecondMemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs1.Remove(Me)
				End If
				Me._MemberCoreSpecialization2.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs1.Add(Me)
					Me._SecondMemberCoreSpecialization = value.ID
				Else
					Me._SecondMemberCoreSpecialization = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityLog", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._ProjectNIDCopy1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._ProjectNIDCopy = value.ID
				Else
					Me._ProjectNIDCopy = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDCopy1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreActivityLog1", Storage:="_ProjectNIDCopy2", ThisKey:="AccordingProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreActivityLogs1.Remove(Me)
				End If
				Me._ProjectNIDCopy2.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs1.Add(Me)
					Me._AccordingProjectNIDCopy = value.ID
				Else
					Me._AccordingProjectNIDCopy = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDCopy2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreActivityLog", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivityLog", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreActivityLogs.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivityLogs.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					 = true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					 = true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
