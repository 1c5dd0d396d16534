
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivitySanad")>  _
Partial Public Class MemberCoreActivitySanad
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _SanadDate As String
	
	Private _SanadTime As String
	
	Private _TotalSanadValue As System.Nullable(Of Long)
	
	Private _RefPayActivity As String
	
	Private _MW_MemberCoreActivitySanadType As System.Nullable(Of Short)
	
	Private _FishNO As String
	
	Private _FishPrintDate As String
	
	Private _DateConfirmFishOwner As String
	
	Private _UserConfirmFishOwner As String
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _CommentConfirm As String
	
	Private _PayNo As String
	
	Private _ExpireDatePay As String
	
	Private _ProjectNIDCopy As System.Nullable(Of Decimal)
	
	Private _EditDataAndTime As String
	
	Private _ParentID As System.Nullable(Of Decimal)
	
	Private _MW_TariffGroupProjectType As System.Nullable(Of Short)
	
	Private _TotalSanadMetraj As System.Nullable(Of Double)
	
	Private _TaxValue As System.Nullable(Of Long)
	
	Private _OwnerRegisterInfo As System.Nullable(Of Decimal)
	
	Private _OldSanadMetraj As System.Nullable(Of Double)
	
	Private _PaidSanadMetraj As System.Nullable(Of Double)
	
	Private _PayValue As System.Nullable(Of Long)
	
	Private _CoffDesign As System.Nullable(Of Double)
	
	Private _OwnerProject As System.Nullable(Of Decimal)
	
	Private _TotalSanadValueToPay As System.Nullable(Of Long)
	
	Private _GasRequestCoreLog As System.Nullable(Of Decimal)
	
	Private _Course As String
	
	Private _MW_RefrenceType As System.Nullable(Of Short)
	
	Private _CommenFish As String
	
	Private _MainMetrajInfo As System.Nullable(Of Double)
	
	Private _RealSanadValue As System.Nullable(Of Long)
	
	Private _MemberCorePayer As System.Nullable(Of Decimal)
	
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	Private _BI_TariffGroupMember As System.Nullable(Of Integer)
	
	Private _ContractInfo As String
	
	Private _ContractSms As String
	
	Private _ContractMobile As String
	
	Private _MemberContractInfo As String
	
	Private _MemberContractSms As String
	
	Private _MemberContractMobile As String
	
	Private _CoffValue As System.Nullable(Of Decimal)
	
	Private _TotalESIValueExtra As System.Nullable(Of Long)
	
	Private _AllContractNo As String
	
	Private _OwnerPlanRequest As System.Nullable(Of Decimal)
	
	Private _RCPT_ID As System.Nullable(Of Decimal)
	
	Private _GasModuleLog As System.Nullable(Of Decimal)
	
	Private _OwnerRequestAgent As System.Nullable(Of Decimal)
	
	Private _BI_MemberCoreActivitySplitType As System.Nullable(Of Integer)
	
	Private _GuaranteeNo As String
	
	Private _GuaranteeComment As String
	
	Private _MemberCoreForm As System.Nullable(Of Decimal)
	
	Private _PaidForGas As System.Nullable(Of Long)
	
	Private _PayOnlineMemberCoreActivities As System.Data.Linq.EntitySet(Of PayOnlineMemberCoreActivity)
	
	Private _MemberCorePayments As System.Data.Linq.EntitySet(Of MemberCorePayment)
	
	Private _PlanDesignProjectNIDs As System.Data.Linq.EntitySet(Of PlanDesignProjectNID)
	
	Private _GasRefoundSanadValues As System.Data.Linq.EntitySet(Of GasRefoundSanadValue)
	
	Private _GasModuleForSanads As System.Data.Linq.EntitySet(Of GasModuleForSanad)
	
	Private _MemberCoreActivitySanadSplits As System.Data.Linq.EntitySet(Of MemberCoreActivitySanadSplit)
	
	Private _MemberCoreForms As System.Data.Linq.EntitySet(Of MemberCoreForm)
	
	Private _MemberCoreActivityRequests As System.Data.Linq.EntitySet(Of MemberCoreActivityRequest)
	
	Private _BI_MemberCoreActivitySplitType1 As System.Data.Linq.EntityRef(Of BI_MemberCoreActivitySplitType)
	
	Private _BI_TariffGroupMember1 As System.Data.Linq.EntityRef(Of BI_TariffGroupMember)
	
	Private _GasModuleLog1 As System.Data.Linq.EntityRef(Of GasModuleLog)
	
	Private _GasRequestCoreLog1 As System.Data.Linq.EntityRef(Of GasRequestCoreLog)
	
	Private _MemberCore As System.Data.Linq.EntityRef(Of MemberCore)
	
	Private _MemberProfile1 As System.Data.Linq.EntityRef(Of MemberProfile)
	
	Private _MW_RefrenceType1 As System.Data.Linq.EntityRef(Of MW_RefrenceType)
	
	Private _MW_TariffGroupProjectType1 As System.Data.Linq.EntityRef(Of MW_TariffGroupProjectType)
	
	Private _OwnerRegisterInfo1 As System.Data.Linq.EntityRef(Of OwnerRegisterInfo)
	
	Private _OwnerRequestAgent1 As System.Data.Linq.EntityRef(Of OwnerRequestAgent)
	
	Private _ProjectNID1 As System.Data.Linq.EntityRef(Of ProjectNID)
	
	Private _OwnerPlanRequest1 As System.Data.Linq.EntityRef(Of OwnerPlanRequest)
	
	Public Sub New()
		MyBase.New
		Me._PayOnlineMemberCoreActivities = New System.Data.Linq.EntitySet(Of PayOnlineMemberCoreActivity)(AddressOf Me.attach_PayOnlineMemberCoreActivities, AddressOf Me.detach_PayOnlineMemberCoreActivities)
		Me._MemberCorePayments = New System.Data.Linq.EntitySet(Of MemberCorePayment)(AddressOf Me.attach_MemberCorePayments, AddressOf Me.detach_MemberCorePayments)
		Me._PlanDesignProjectNIDs = New System.Data.Linq.EntitySet(Of PlanDesignProjectNID)(AddressOf Me.attach_PlanDesignProjectNIDs, AddressOf Me.detach_PlanDesignProjectNIDs)
		Me._GasRefoundSanadValues = New System.Data.Linq.EntitySet(Of GasRefoundSanadValue)(AddressOf Me.attach_GasRefoundSanadValues, AddressOf Me.detach_GasRefoundSanadValues)
		Me._GasModuleForSanads = New System.Data.Linq.EntitySet(Of GasModuleForSanad)(AddressOf Me.attach_GasModuleForSanads, AddressOf Me.detach_GasModuleForSanads)
		Me._MemberCoreActivitySanadSplits = New System.Data.Linq.EntitySet(Of MemberCoreActivitySanadSplit)(AddressOf Me.attach_MemberCoreActivitySanadSplits, AddressOf Me.detach_MemberCoreActivitySanadSplits)
		Me._MemberCoreForms = New System.Data.Linq.EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
		Me._MemberCoreActivityRequests = New System.Data.Linq.EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		Me._BI_MemberCoreActivitySplitType1 = New System.Data.Linq.EntityRef(Of BI_MemberCoreActivitySplitType)()
		Me._BI_TariffGroupMember1 = New System.Data.Linq.EntityRef(Of BI_TariffGroupMember)()
		Me._GasModuleLog1 = New System.Data.Linq.EntityRef(Of GasModuleLog)()
		Me._GasRequestCoreLog1 = New System.Data.Linq.EntityRef(Of GasRequestCoreLog)()
		Me._MemberCore = New System.Data.Linq.EntityRef(Of MemberCore)()
		Me._MemberProfile1 = New System.Data.Linq.EntityRef(Of MemberProfile)()
		Me._MW_RefrenceType1 = New System.Data.Linq.EntityRef(Of MW_RefrenceType)()
		Me._MW_TariffGroupProjectType1 = New System.Data.Linq.EntityRef(Of MW_TariffGroupProjectType)()
		Me._OwnerRegisterInfo1 = New System.Data.Linq.EntityRef(Of OwnerRegisterInfo)()
		Me._OwnerRequestAgent1 = New System.Data.Linq.EntityRef(Of OwnerRequestAgent)()
		Me._ProjectNID1 = New System.Data.Linq.EntityRef(Of ProjectNID)()
		Me._OwnerPlanRequest1 = New System.Data.Linq.EntityRef(Of OwnerPlanRequest)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="NVarChar(50)")>  _
	Public Property SanadDate() As String
		Get
			Return Me._SanadDate
		End Get
		Set
			If (String.Equals(Me._SanadDate, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadDate = value
				Me.SendPropertyChanged("SanadDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadTime", DbType:="NVarChar(250)")>  _
	Public Property SanadTime() As String
		Get
			Return Me._SanadTime
		End Get
		Set
			If (String.Equals(Me._SanadTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadTime = value
				Me.SendPropertyChanged("SanadTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadValue", DbType:="BigInt")>  _
	Public Property TotalSanadValue() As System.Nullable(Of Long)
		Get
			Return Me._TotalSanadValue
		End Get
		Set
			If (Me._TotalSanadValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalSanadValue = value
				Me.SendPropertyChanged("TotalSanadValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPayActivity", DbType:="NVarChar(500)")>  _
	Public Property RefPayActivity() As String
		Get
			Return Me._RefPayActivity
		End Get
		Set
			If (String.Equals(Me._RefPayActivity, value) = false) Then
				Me.SendPropertyChanging
				Me._RefPayActivity = value
				Me.SendPropertyChanged("RefPayActivity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreActivitySanadType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreActivitySanadType() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreActivitySanadType
		End Get
		Set
			If (Me._MW_MemberCoreActivitySanadType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberCoreActivitySanadType = value
				Me.SendPropertyChanged("MW_MemberCoreActivitySanadType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FishNO", DbType:="NVarChar(3500)")>  _
	Public Property FishNO() As String
		Get
			Return Me._FishNO
		End Get
		Set
			If (String.Equals(Me._FishNO, value) = false) Then
				Me.SendPropertyChanging
				Me._FishNO = value
				Me.SendPropertyChanged("FishNO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FishPrintDate", DbType:="NVarChar(250)")>  _
	Public Property FishPrintDate() As String
		Get
			Return Me._FishPrintDate
		End Get
		Set
			If (String.Equals(Me._FishPrintDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FishPrintDate = value
				Me.SendPropertyChanged("FishPrintDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateConfirmFishOwner", DbType:="NVarChar(250)")>  _
	Public Property DateConfirmFishOwner() As String
		Get
			Return Me._DateConfirmFishOwner
		End Get
		Set
			If (String.Equals(Me._DateConfirmFishOwner, value) = false) Then
				Me.SendPropertyChanging
				Me._DateConfirmFishOwner = value
				Me.SendPropertyChanged("DateConfirmFishOwner")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmFishOwner", DbType:="NVarChar(2500)")>  _
	Public Property UserConfirmFishOwner() As String
		Get
			Return Me._UserConfirmFishOwner
		End Get
		Set
			If (String.Equals(Me._UserConfirmFishOwner, value) = false) Then
				Me.SendPropertyChanging
				Me._UserConfirmFishOwner = value
				Me.SendPropertyChanged("UserConfirmFishOwner")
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
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommentConfirm", DbType:="NVarChar(3500)")>  _
	Public Property CommentConfirm() As String
		Get
			Return Me._CommentConfirm
		End Get
		Set
			If (String.Equals(Me._CommentConfirm, value) = false) Then
				Me.SendPropertyChanging
				Me._CommentConfirm = value
				Me.SendPropertyChanged("CommentConfirm")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayNo", DbType:="NVarChar(250)")>  _
	Public Property PayNo() As String
		Get
			Return Me._PayNo
		End Get
		Set
			If (String.Equals(Me._PayNo, value) = false) Then
				Me.SendPropertyChanging
				Me._PayNo = value
				Me.SendPropertyChanged("PayNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDatePay", DbType:="NVarChar(250)")>  _
	Public Property ExpireDatePay() As String
		Get
			Return Me._ExpireDatePay
		End Get
		Set
			If (String.Equals(Me._ExpireDatePay, value) = false) Then
				Me.SendPropertyChanging
				Me._ExpireDatePay = value
				Me.SendPropertyChanged("ExpireDatePay")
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
				Me.SendPropertyChanging
				Me._ProjectNIDCopy = value
				Me.SendPropertyChanged("ProjectNIDCopy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EditDataAndTime", DbType:="NVarChar(250)")>  _
	Public Property EditDataAndTime() As String
		Get
			Return Me._EditDataAndTime
		End Get
		Set
			If (String.Equals(Me._EditDataAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._EditDataAndTime = value
				Me.SendPropertyChanged("EditDataAndTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
	Public Property ParentID() As System.Nullable(Of Decimal)
		Get
			Return Me._ParentID
		End Get
		Set
			If (Me._ParentID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParentID = value
				Me.SendPropertyChanged("ParentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupProjectType
		End Get
		Set
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadMetraj", DbType:="Float")>  _
	Public Property TotalSanadMetraj() As System.Nullable(Of Double)
		Get
			Return Me._TotalSanadMetraj
		End Get
		Set
			If (Me._TotalSanadMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalSanadMetraj = value
				Me.SendPropertyChanged("TotalSanadMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaxValue", DbType:="BigInt")>  _
	Public Property TaxValue() As System.Nullable(Of Long)
		Get
			Return Me._TaxValue
		End Get
		Set
			If (Me._TaxValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TaxValue = value
				Me.SendPropertyChanged("TaxValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>  _
	Public Property OwnerRegisterInfo() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerRegisterInfo
		End Get
		Set
			If (Me._OwnerRegisterInfo.Equals(value) = false) Then
				If Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerRegisterInfo = value
				Me.SendPropertyChanged("OwnerRegisterInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OldSanadMetraj", DbType:="Float")>  _
	Public Property OldSanadMetraj() As System.Nullable(Of Double)
		Get
			Return Me._OldSanadMetraj
		End Get
		Set
			If (Me._OldSanadMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OldSanadMetraj = value
				Me.SendPropertyChanged("OldSanadMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PaidSanadMetraj", DbType:="Float")>  _
	Public Property PaidSanadMetraj() As System.Nullable(Of Double)
		Get
			Return Me._PaidSanadMetraj
		End Get
		Set
			If (Me._PaidSanadMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PaidSanadMetraj = value
				Me.SendPropertyChanged("PaidSanadMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayValue", DbType:="BigInt")>  _
	Public Property PayValue() As System.Nullable(Of Long)
		Get
			Return Me._PayValue
		End Get
		Set
			If (Me._PayValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PayValue = value
				Me.SendPropertyChanged("PayValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffDesign", DbType:="Float")>  _
	Public Property CoffDesign() As System.Nullable(Of Double)
		Get
			Return Me._CoffDesign
		End Get
		Set
			If (Me._CoffDesign.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CoffDesign = value
				Me.SendPropertyChanged("CoffDesign")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerProject", DbType:="Decimal(36,0)")>  _
	Public Property OwnerProject() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerProject
		End Get
		Set
			If (Me._OwnerProject.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OwnerProject = value
				Me.SendPropertyChanged("OwnerProject")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadValueToPay", DbType:="BigInt")>  _
	Public Property TotalSanadValueToPay() As System.Nullable(Of Long)
		Get
			Return Me._TotalSanadValueToPay
		End Get
		Set
			If (Me._TotalSanadValueToPay.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalSanadValueToPay = value
				Me.SendPropertyChanged("TotalSanadValueToPay")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCoreLog", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestCoreLog() As System.Nullable(Of Decimal)
		Get
			Return Me._GasRequestCoreLog
		End Get
		Set
			If (Me._GasRequestCoreLog.Equals(value) = false) Then
				If Me._GasRequestCoreLog1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasRequestCoreLog = value
				Me.SendPropertyChanged("GasRequestCoreLog")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Course", DbType:="NVarChar(250)")>  _
	Public Property Course() As String
		Get
			Return Me._Course
		End Get
		Set
			If (String.Equals(Me._Course, value) = false) Then
				Me.SendPropertyChanging
				Me._Course = value
				Me.SendPropertyChanged("Course")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_RefrenceType", DbType:="SmallInt")>  _
	Public Property MW_RefrenceType() As System.Nullable(Of Short)
		Get
			Return Me._MW_RefrenceType
		End Get
		Set
			If (Me._MW_RefrenceType.Equals(value) = false) Then
				If Me._MW_RefrenceType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_RefrenceType = value
				Me.SendPropertyChanged("MW_RefrenceType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommenFish", DbType:="NVarChar(4000)")>  _
	Public Property CommenFish() As String
		Get
			Return Me._CommenFish
		End Get
		Set
			If (String.Equals(Me._CommenFish, value) = false) Then
				Me.SendPropertyChanging
				Me._CommenFish = value
				Me.SendPropertyChanged("CommenFish")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetrajInfo", DbType:="Float")>  _
	Public Property MainMetrajInfo() As System.Nullable(Of Double)
		Get
			Return Me._MainMetrajInfo
		End Get
		Set
			If (Me._MainMetrajInfo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MainMetrajInfo = value
				Me.SendPropertyChanged("MainMetrajInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RealSanadValue", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="BigInt", IsDbGenerated:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property RealSanadValue() As System.Nullable(Of Long)
		Get
			Return Me._RealSanadValue
		End Get
		Set
			If (Me._RealSanadValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RealSanadValue = value
				Me.SendPropertyChanged("RealSanadValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCorePayer", DbType:="Decimal(36,0)")>  _
	Public Property MemberCorePayer() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCorePayer
		End Get
		Set
			If (Me._MemberCorePayer.Equals(value) = false) Then
				If Me._MemberCore.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCorePayer = value
				Me.SendPropertyChanged("MemberCorePayer")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>  _
	Public Property MemberProfile() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set
			If (Me._MemberProfile.Equals(value) = false) Then
				If Me._MemberProfile1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_TariffGroupMember", DbType:="Int")>  _
	Public Property BI_TariffGroupMember() As System.Nullable(Of Integer)
		Get
			Return Me._BI_TariffGroupMember
		End Get
		Set
			If (Me._BI_TariffGroupMember.Equals(value) = false) Then
				If Me._BI_TariffGroupMember1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_TariffGroupMember = value
				Me.SendPropertyChanged("BI_TariffGroupMember")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContractInfo", DbType:="NVarChar(2500)")>  _
	Public Property ContractInfo() As String
		Get
			Return Me._ContractInfo
		End Get
		Set
			If (String.Equals(Me._ContractInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._ContractInfo = value
				Me.SendPropertyChanged("ContractInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContractSms", DbType:="NVarChar(2500)")>  _
	Public Property ContractSms() As String
		Get
			Return Me._ContractSms
		End Get
		Set
			If (String.Equals(Me._ContractSms, value) = false) Then
				Me.SendPropertyChanging
				Me._ContractSms = value
				Me.SendPropertyChanged("ContractSms")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContractMobile", DbType:="NVarChar(2500)")>  _
	Public Property ContractMobile() As String
		Get
			Return Me._ContractMobile
		End Get
		Set
			If (String.Equals(Me._ContractMobile, value) = false) Then
				Me.SendPropertyChanging
				Me._ContractMobile = value
				Me.SendPropertyChanged("ContractMobile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberContractInfo", DbType:="NVarChar(250)")>  _
	Public Property MemberContractInfo() As String
		Get
			Return Me._MemberContractInfo
		End Get
		Set
			If (String.Equals(Me._MemberContractInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberContractInfo = value
				Me.SendPropertyChanged("MemberContractInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberContractSms", DbType:="NVarChar(250)")>  _
	Public Property MemberContractSms() As String
		Get
			Return Me._MemberContractSms
		End Get
		Set
			If (String.Equals(Me._MemberContractSms, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberContractSms = value
				Me.SendPropertyChanged("MemberContractSms")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberContractMobile", DbType:="NVarChar(250)")>  _
	Public Property MemberContractMobile() As String
		Get
			Return Me._MemberContractMobile
		End Get
		Set
			If (String.Equals(Me._MemberContractMobile, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberContractMobile = value
				Me.SendPropertyChanged("MemberContractMobile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffValue", DbType:="Decimal(10,2)")>  _
	Public Property CoffValue() As System.Nullable(Of Decimal)
		Get
			Return Me._CoffValue
		End Get
		Set
			If (Me._CoffValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CoffValue = value
				Me.SendPropertyChanged("CoffValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalESIValueExtra", DbType:="BigInt")>  _
	Public Property TotalESIValueExtra() As System.Nullable(Of Long)
		Get
			Return Me._TotalESIValueExtra
		End Get
		Set
			If (Me._TotalESIValueExtra.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalESIValueExtra = value
				Me.SendPropertyChanged("TotalESIValueExtra")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AllContractNo", DbType:="NVarChar(250)")>  _
	Public Property AllContractNo() As String
		Get
			Return Me._AllContractNo
		End Get
		Set
			If (String.Equals(Me._AllContractNo, value) = false) Then
				Me.SendPropertyChanging
				Me._AllContractNo = value
				Me.SendPropertyChanged("AllContractNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerPlanRequest", DbType:="Decimal(36,0)")>  _
	Public Property OwnerPlanRequest() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerPlanRequest
		End Get
		Set
			If (Me._OwnerPlanRequest.Equals(value) = false) Then
				If Me._OwnerPlanRequest1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerPlanRequest = value
				Me.SendPropertyChanged("OwnerPlanRequest")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RCPT_ID", DbType:="Decimal(12,0)")>  _
	Public Property RCPT_ID() As System.Nullable(Of Decimal)
		Get
			Return Me._RCPT_ID
		End Get
		Set
			If (Me._RCPT_ID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RCPT_ID = value
				Me.SendPropertyChanged("RCPT_ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasModuleLog", DbType:="Decimal(36,0)")>  _
	Public Property GasModuleLog() As System.Nullable(Of Decimal)
		Get
			Return Me._GasModuleLog
		End Get
		Set
			If (Me._GasModuleLog.Equals(value) = false) Then
				If Me._GasModuleLog1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasModuleLog = value
				Me.SendPropertyChanged("GasModuleLog")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRequestAgent", DbType:="Decimal(36,0)")>  _
	Public Property OwnerRequestAgent() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerRequestAgent
		End Get
		Set
			If (Me._OwnerRequestAgent.Equals(value) = false) Then
				If Me._OwnerRequestAgent1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerRequestAgent = value
				Me.SendPropertyChanged("OwnerRequestAgent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCoreActivitySplitType", DbType:="Int")>  _
	Public Property BI_MemberCoreActivitySplitType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_MemberCoreActivitySplitType
		End Get
		Set
			If (Me._BI_MemberCoreActivitySplitType.Equals(value) = false) Then
				If Me._BI_MemberCoreActivitySplitType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_MemberCoreActivitySplitType = value
				Me.SendPropertyChanged("BI_MemberCoreActivitySplitType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GuaranteeNo", DbType:="NVarChar(250)")>  _
	Public Property GuaranteeNo() As String
		Get
			Return Me._GuaranteeNo
		End Get
		Set
			If (String.Equals(Me._GuaranteeNo, value) = false) Then
				Me.SendPropertyChanging
				Me._GuaranteeNo = value
				Me.SendPropertyChanged("GuaranteeNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GuaranteeComment", DbType:="NVarChar(2500)")>  _
	Public Property GuaranteeComment() As String
		Get
			Return Me._GuaranteeComment
		End Get
		Set
			If (String.Equals(Me._GuaranteeComment, value) = false) Then
				Me.SendPropertyChanging
				Me._GuaranteeComment = value
				Me.SendPropertyChanged("GuaranteeComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreForm() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreForm
		End Get
		Set
			If (Me._MemberCoreForm.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCoreForm = value
				Me.SendPropertyChanged("MemberCoreForm")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PaidForGas", DbType:="BigInt")>  _
	Public Property PaidForGas() As System.Nullable(Of Long)
		Get
			Return Me._PaidForGas
		End Get
		Set
			If (Me._PaidForGas.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PaidForGas = value
				Me.SendPropertyChanged("PaidForGas")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_PayOnlineMemberCoreActivity", Storage:="_PayOnlineMemberCoreActivities", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property PayOnlineMemberCoreActivities() As System.Data.Linq.EntitySet(Of PayOnlineMemberCoreActivity)
		Get
			Return Me._PayOnlineMemberCoreActivities
		End Get
		Set
			Me._PayOnlineMemberCoreActivities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_MemberCorePayment", Storage:="_MemberCorePayments", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property MemberCorePayments() As System.Data.Linq.EntitySet(Of MemberCorePayment)
		Get
			Return Me._MemberCorePayments
		End Get
		Set
			Me._MemberCorePayments.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_PlanDesignProjectNID", Storage:="_PlanDesignProjectNIDs", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property PlanDesignProjectNIDs() As System.Data.Linq.EntitySet(Of PlanDesignProjectNID)
		Get
			Return Me._PlanDesignProjectNIDs
		End Get
		Set
			Me._PlanDesignProjectNIDs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_GasRefoundSanadValue", Storage:="_GasRefoundSanadValues", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property GasRefoundSanadValues() As System.Data.Linq.EntitySet(Of GasRefoundSanadValue)
		Get
			Return Me._GasRefoundSanadValues
		End Get
		Set
			Me._GasRefoundSanadValues.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_GasModuleForSanad", Storage:="_GasModuleForSanads", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property GasModuleForSanads() As System.Data.Linq.EntitySet(Of GasModuleForSanad)
		Get
			Return Me._GasModuleForSanads
		End Get
		Set
			Me._GasModuleForSanads.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_MemberCoreActivitySanadSplit", Storage:="_MemberCoreActivitySanadSplits", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property MemberCoreActivitySanadSplits() As System.Data.Linq.EntitySet(Of MemberCoreActivitySanadSplit)
		Get
			Return Me._MemberCoreActivitySanadSplits
		End Get
		Set
			Me._MemberCoreActivitySanadSplits.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property MemberCoreForms() As System.Data.Linq.EntitySet(Of MemberCoreForm)
		Get
			Return Me._MemberCoreForms
		End Get
		Set
			Me._MemberCoreForms.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="MemberCoreActivitySanad")>  _
	Public Property MemberCoreActivityRequests() As System.Data.Linq.EntitySet(Of MemberCoreActivityRequest)
		Get
			Return Me._MemberCoreActivityRequests
		End Get
		Set
			Me._MemberCoreActivityRequests.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreActivitySplitType_MemberCoreActivitySanad", Storage:="_BI_MemberCoreActivitySplitType1", ThisKey:="BI_MemberCoreActivitySplitType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_MemberCoreActivitySplitType1() As BI_MemberCoreActivitySplitType
		Get
			Return Me._BI_MemberCoreActivitySplitType1.Entity
		End Get
		Set
			Dim previousValue As BI_MemberCoreActivitySplitType = Me._BI_MemberCoreActivitySplitType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_MemberCoreActivitySplitType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_MemberCoreActivitySplitType1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._BI_MemberCoreActivitySplitType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._BI_MemberCoreActivitySplitType = value.ID
				Else
					Me._BI_MemberCoreActivitySplitType = New System.Nullable(Of Integer)()
				End If
				Me.SendPropertyChanged("BI_MemberCoreActivitySplitType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupMember_MemberCoreActivitySanad", Storage:="_BI_TariffGroupMember1", ThisKey:="BI_TariffGroupMember", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_TariffGroupMember1() As BI_TariffGroupMember
		Get
			Return Me._BI_TariffGroupMember1.Entity
		End Get
		Set
			Dim previousValue As BI_TariffGroupMember = Me._BI_TariffGroupMember1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_TariffGroupMember1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_TariffGroupMember1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._BI_TariffGroupMember1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._BI_TariffGroupMember = value.ID
				Else
					Me._BI_TariffGroupMember = New System.Nullable(Of Integer)()
				End If
				Me.SendPropertyChanged("BI_TariffGroupMember1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModuleLog_MemberCoreActivitySanad", Storage:="_GasModuleLog1", ThisKey:="GasModuleLog", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasModuleLog1() As GasModuleLog
		Get
			Return Me._GasModuleLog1.Entity
		End Get
		Set
			Dim previousValue As GasModuleLog = Me._GasModuleLog1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasModuleLog1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._GasModuleLog1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._GasModuleLog1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._GasModuleLog = value.ID
				Else
					Me._GasModuleLog = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("GasModuleLog1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCoreLog_MemberCoreActivitySanad", Storage:="_GasRequestCoreLog1", ThisKey:="GasRequestCoreLog", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasRequestCoreLog1() As GasRequestCoreLog
		Get
			Return Me._GasRequestCoreLog1.Entity
		End Get
		Set
			Dim previousValue As GasRequestCoreLog = Me._GasRequestCoreLog1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasRequestCoreLog1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._GasRequestCoreLog1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._GasRequestCoreLog1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._GasRequestCoreLog = value.ID
				Else
					Me._GasRequestCoreLog = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("GasRequestCoreLog1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivitySanad", Storage:="_MemberCore", ThisKey:="MemberCorePayer", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore() As MemberCore
		Get
			Return Me._MemberCore.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._MemberCore.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._MemberCorePayer = value.ID
				Else
					Me._MemberCorePayer = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberCoreActivitySanad", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberProfile1() As MemberProfile
		Get
			Return Me._MemberProfile1.Entity
		End Get
		Set
			Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberProfile1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._MemberProfile1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._MemberProfile = value.ID
				Else
					Me._MemberProfile = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("MemberProfile1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_RefrenceType_MemberCoreActivitySanad", Storage:="_MW_RefrenceType1", ThisKey:="MW_RefrenceType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_RefrenceType1() As MW_RefrenceType
		Get
			Return Me._MW_RefrenceType1.Entity
		End Get
		Set
			Dim previousValue As MW_RefrenceType = Me._MW_RefrenceType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_RefrenceType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_RefrenceType1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._MW_RefrenceType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._MW_RefrenceType = value.ID
				Else
					Me._MW_RefrenceType = New System.Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_RefrenceType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_MemberCoreActivitySanad", Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupProjectType1() As MW_TariffGroupProjectType
		Get
			Return Me._MW_TariffGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_TariffGroupProjectType1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._MW_TariffGroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._MW_TariffGroupProjectType = value.ID
				Else
					Me._MW_TariffGroupProjectType = New System.Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_TariffGroupProjectType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRegisterInfo_MemberCoreActivitySanad", Storage:="_OwnerRegisterInfo1", ThisKey:="OwnerRegisterInfo", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerRegisterInfo1() As OwnerRegisterInfo
		Get
			Return Me._OwnerRegisterInfo1.Entity
		End Get
		Set
			Dim previousValue As OwnerRegisterInfo = Me._OwnerRegisterInfo1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OwnerRegisterInfo1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._OwnerRegisterInfo1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._OwnerRegisterInfo = value.ID
				Else
					Me._OwnerRegisterInfo = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("OwnerRegisterInfo1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRequestAgent_MemberCoreActivitySanad", Storage:="_OwnerRequestAgent1", ThisKey:="OwnerRequestAgent", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerRequestAgent1() As OwnerRequestAgent
		Get
			Return Me._OwnerRequestAgent1.Entity
		End Get
		Set
			Dim previousValue As OwnerRequestAgent = Me._OwnerRequestAgent1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerRequestAgent1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OwnerRequestAgent1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._OwnerRequestAgent1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._OwnerRequestAgent = value.ID
				Else
					Me._OwnerRequestAgent = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("OwnerRequestAgent1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreActivitySanad", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_MemberCoreActivitySanad", Storage:="_OwnerPlanRequest1", ThisKey:="OwnerPlanRequest", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerPlanRequest1() As OwnerPlanRequest
		Get
			Return Me._OwnerPlanRequest1.Entity
		End Get
		Set
			Dim previousValue As OwnerPlanRequest = Me._OwnerPlanRequest1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerPlanRequest1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._OwnerPlanRequest1.Entity = Nothing
					previousValue.MemberCoreActivitySanads.Remove(Me)
				End If
				Me._OwnerPlanRequest1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreActivitySanads.Add(Me)
					Me._OwnerPlanRequest = value.ID
				Else
					Me._OwnerPlanRequest = New System.Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("OwnerPlanRequest1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_PayOnlineMemberCoreActivities(ByVal entity As PayOnlineMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_PayOnlineMemberCoreActivities(ByVal entity As PayOnlineMemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
	
	Private Sub attach_MemberCorePayments(ByVal entity As MemberCorePayment)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_MemberCorePayments(ByVal entity As MemberCorePayment)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
	
	Private Sub attach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
	
	Private Sub attach_GasRefoundSanadValues(ByVal entity As GasRefoundSanadValue)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_GasRefoundSanadValues(ByVal entity As GasRefoundSanadValue)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
	
	Private Sub attach_GasModuleForSanads(ByVal entity As GasModuleForSanad)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_GasModuleForSanads(ByVal entity As GasModuleForSanad)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivitySanadSplits(ByVal entity As MemberCoreActivitySanadSplit)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivitySanadSplits(ByVal entity As MemberCoreActivitySanadSplit)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.MemberCoreActivitySanad1 = Nothing
	End Sub
End Class
