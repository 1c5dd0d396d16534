Option Strict Off
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel


<Table(Name:="dbo.ProjectNID")>  _
Partial Public Class ProjectNID
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Maps the dbo.ProjectNID table. Every column setter follows one order: its OnXChanging hook,
	''' SendPropertyChanging, the write, SendPropertyChanged, then its OnXChanged hook. This one
	''' shared argument with an empty property name serves every PropertyChanging event, so nothing
	''' is allocated per change. Listeners therefore learn only that some property of this record is
	''' about to change, not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Holds the identity as a plain Decimal because the column is NOT NULL. The ID setter compares
	''' with the = operator, under which 7 and 7.00 are equal, so writing 7.00 over 7 raises no
	''' event and marks nothing as changed.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Every Nullable field here reads back Nothing for a NULL column, not 0. Code that uses .Value
	''' without first testing HasValue throws InvalidOperationException on such a row, so treat each
	''' Nullable column as possibly empty.
	''' </summary>
	Private _District As Nullable(Of Short)
	
	Private _Region As Nullable(Of Short)
	
	''' <summary>
	''' Block is the only location part held as Integer. District, Region, House, Building,
	''' Apartment and Shop are all Short, so a block number of 40000 fits here but would overflow
	''' any of those six during conversion.
	''' </summary>
	Private _Block As Nullable(Of Integer)
	
	Private _House As Nullable(Of Short)
	
	Private _Building As Nullable(Of Short)
	
	Private _Apartment As Nullable(Of Short)
	
	Private _Shop As Nullable(Of Short)
	
	''' <summary>
	''' Every String field starts as Nothing on a new record. Because the setters compare with
	''' String.Equals, Nothing and "" stay two distinct values, and moving from one to the other is
	''' stored and saved as a change.
	''' </summary>
	Private _NID As String
	
	Private _OwnerFullName As String
	
	Private _Description As String
	
	Private _BI_Province As Nullable(Of Integer)
	
	Private _BI_City As Nullable(Of Integer)
	
	''' <summary>
	''' Phone values are NVarChar(50) strings, not numbers. No arithmetic, numeric range or digit
	''' check applies to them, and spaces or dashes typed by a user are kept exactly as given.
	''' </summary>
	Private _MobileProject As String
	
	Private _PhoneProject As String
	
	Private _AddressProject As String
	
	Private _ReqNoPOne As String
	
	Private _ReqNoPTwo As String
	
	Private _ReqNo As String
	
	Private _RefNo As String
	
	''' <summary>
	''' First of the 13 key fields with an EntityRef partner further down. The others are
	''' BI_ProjectLicType, BI_Region, BI_GroupProjectType, ProjectNIDHistory, BI_EsRegion,
	''' MW_ProjectStatuse, MW_SysProjectNID, MW_Validation, MW_FloorType, BI_ProjectNIDSource,
	''' MW_CraneInclude and BI_UnValidProjectNIDReason. Each can be written by its own setter or by
	''' its partner's setter, and which path is allowed depends on whether the partner has been
	''' loaded or assigned.
	''' </summary>
	Private _BI_ProjectReqType As Nullable(Of Integer)
	
	Private _TotalMetraj As Nullable(Of Integer)
	
	''' <summary>
	''' Double, and no setter here limits the range, so 150, -5 or NaN are all stored as given.
	''' Nothing in this class keeps a percentage between 0 and 100.
	''' </summary>
	Private _PercentProject As Nullable(Of Double)
	
	Private _MainMetraj As Nullable(Of Double)
	
	Private _LevelJob As String
	
	Private _BI_ProjectLicType As Nullable(Of Integer)
	
	Private _LiceNo As String
	
	''' <summary>
	''' Dates in this class are text, not DateTime. No parsing or calendar check happens on write,
	''' and any sorting or comparing done on them works on characters rather than on dates.
	''' </summary>
	Private _LiceDate As String
	
	Private _CountFloor As Nullable(Of Integer)
	
	Private _RegPlak As String
	
	Private _BI_Region As Nullable(Of Integer)
	
	Private _YearWork As Nullable(Of Integer)
	
	Private _BI_GroupProjectType As Nullable(Of Short)
	
	''' <summary>
	''' Modifier and Creator are plain Int numbers with no association in this class, so nothing
	''' here checks that either one matches an existing row.
	''' </summary>
	Private _Modifier As Nullable(Of Integer)
	
	''' <summary>
	''' First of five NChar(10) columns: ModifiedDate, CreatedDate, RegisterDate, RequestDate and
	''' RegisterInOffice. LiceDate and FinalDate are NVarChar(20) instead and come back unpadded.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' The history key is Decimal like ID. Unlike the other Decimal(36,0) values in this class it
	''' has a partner, _ProjectNIDHistory1, and its setter locks once that reference holds a value.
	''' </summary>
	Private _ProjectNIDHistory As Nullable(Of Decimal)
	
	Private _BI_EsRegion As Nullable(Of Integer)
	
	''' <summary>
	''' Text column that is separate from the ProjectStructureTypes child set and from the unsaved
	''' Extra_StructureType. Writing any one of the three leaves the other two as they were.
	''' </summary>
	Private _StructureType As String
	
	Private _MW_ProjectStatuse As Nullable(Of Short)
	
	Private _RegisterDate As String
	
	Private _RequestDate As String
	
	Private _MW_SysProjectNID As Nullable(Of Short)
	
	''' <summary>
	''' Text kept beside the MW_SysProjectNID key. Nothing in this class fills it from that key or
	''' from MW_SysProjectNID1, so it holds only what a caller writes.
	''' </summary>
	Private _SysProjectNIDInfo As String
	
	''' <summary>
	''' NVarChar(MAX) text. It is not fed into the ProjectNIDCommentLogs child set, and adding to
	''' that set does not change this column.
	''' </summary>
	Private _CommentUser As String
	
	Private _LastSystemChange As String
	
	Private _ArchiveComment As String
	
	Private _FinalDate As String
	
	Private _MW_Validation As Nullable(Of Short)
	
	Private _ValidationComment As String
	
	Private _MemberShipESNo As String
	
	Private _MeberCoreFullName As String
	
	''' <summary>
	''' MemberCore, MemberCoreAgent, ExtraID and ProjectParentID share ID's Decimal(36,0) type but
	''' have no EntityRef partner. Their setters therefore never throw, and they can be rewritten at
	''' any time.
	''' </summary>
	Private _MemberCore As Nullable(Of Decimal)
	
	Private _UnderFloor As Nullable(Of Integer)
	
	Private _MW_FloorType As Nullable(Of Short)
	
	Private _PrintMemberDate As String
	
	Private _PreNID As String
	
	Private _UnderMetraj As Nullable(Of Integer)
	
	Private _OwnerLawyerName As String
	
	Private _UnitCount As Nullable(Of Integer)
	
	Private _MemberCoreAgent As Nullable(Of Decimal)
	
	Private _MemberCoreAgentDateTime As String
	
	Private _MemberCoreAgentUser As String
	
	Private _MemberCoreAgentPrint As String
	
	''' <summary>
	''' Text of up to 2500 characters. Nothing in this class connects it to the
	''' MemberCoreConfirmToPays child set.
	''' </summary>
	Private _ConfirmToPaySupp As String
	
	Private _BI_ProjectNIDSource As Nullable(Of Integer)
	
	Private _HParam As String
	
	Private _WParam As String
	
	Private _MW_CraneInclude As Nullable(Of Short)
	
	''' <summary>
	''' Free text that nothing here copies to or from the PlanDesignProjectNIDs or OwnerPlanRequests
	''' child sets.
	''' </summary>
	Private _PlanComment As String
	
	Private _ExtraID As Nullable(Of Decimal)
	
	Private _Depth As Nullable(Of Double)
	
	Private _WidthDef As Nullable(Of Double)
	
	Private _NationalCode As String
	
	''' <summary>
	''' SUMSoleh and SUMSolehOthre are the only Decimal(18,0) columns. A 19-digit whole number fits
	''' this Decimal field but exceeds the column's precision, and no setter in this class checks
	''' for that.
	''' </summary>
	Private _SUMSoleh As Nullable(Of Decimal)
	
	Private _SUMSolehOthre As Nullable(Of Decimal)
	
	Private _ProjectNIDCoffCount As Nullable(Of Integer)
	
	Private _LetterNOCoff As String
	
	''' <summary>
	''' Long, the only 64-bit integer field in the class, matching the BigInt column one to one.
	''' </summary>
	Private _DEMIS_BULD_ID As Nullable(Of Long)
	
	Private _t_taeid_salahiat_old As String
	
	Private _RegisterInOffice As String
	
	''' <summary>
	''' Holds another project's ID only as a number. No reference or set wraps it, so loading this
	''' record loads no parent and no sibling rows through this column.
	''' </summary>
	Private _ProjectParentID As Nullable(Of Decimal)
	
	Private _BI_UnValidProjectNIDReason As Nullable(Of Integer)
	
	''' <summary>
	''' Each of the 52 EntitySet fields from here on is built once in the constructor, and no line
	''' of this class puts a different set object into it afterwards. On a record read through a
	''' data context with deferred loading, a set is typically filled from its table the first time
	''' it is enumerated.
	''' </summary>
	Private _MemberCoreActivityFreeExceptionTemplates As EntitySet(Of MemberCoreActivityFreeExceptionTemplate)
	
	Private _MemberCoreConfirmNIDs As EntitySet(Of MemberCoreConfirmNID)
	
	Private _MemberCoreInMissionDetails As EntitySet(Of MemberCoreInMissionDetail)
	
	Private _EvvilinPrintForms As EntitySet(Of EvvilinPrintForm)
	
	Private _OtherMemberCoreActivities As EntitySet(Of OtherMemberCoreActivity)
	
	Private _ProjectNIDCommentLogs As EntitySet(Of ProjectNIDCommentLog)
	
	Private _ProjectNIDExtraInformations As EntitySet(Of ProjectNIDExtraInformation)
	
	Private _ProjectNIDReports As EntitySet(Of ProjectNIDReport)
	
	Private _ProjectNIDSettingUsers As EntitySet(Of ProjectNIDSettingUser)
	
	Private _ProjectStructureTypes As EntitySet(Of ProjectStructureType)
	
	Private _TaskTemplateExtras As EntitySet(Of TaskTemplateExtra)
	
	Private _ProjectIdentities As EntitySet(Of ProjectIdentity)
	
	Private _OfficeRequests As EntitySet(Of OfficeRequest)
	
	Private _OfficeRequestMemberCores As EntitySet(Of OfficeRequestMemberCore)
	
	Private _DisjunctionProjectNIDs As EntitySet(Of DisjunctionProjectNID)
	
	Private _OwnerProjectNIDs As EntitySet(Of OwnerProjectNID)
	
	Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)
	
	Private _MemberCoreConfirmToPays As EntitySet(Of MemberCoreConfirmToPay)
	
	Private _MemberCoreActivityFreeDocs As EntitySet(Of MemberCoreActivityFreeDoc)
	
	Private _TaskTemplateByProjectReqTypes As EntitySet(Of TaskTemplateByProjectReqType)
	
	Private _MemberCoreActivityRequestProjectNIDExceptions As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
	
	Private _PlanDesignProjectNIDs As EntitySet(Of PlanDesignProjectNID)
	
	Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
	
	Private _MemberCoreProjectGifts As EntitySet(Of MemberCoreProjectGift)
	
	Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)
	
	Private _ExceptionFreeCapacityRules As EntitySet(Of ExceptionFreeCapacityRule)
	
	Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)
	
	Private _ProjectNIDCoffInfos As EntitySet(Of ProjectNIDCoffInfo)
	
	Private _MemberCoreFiles As EntitySet(Of MemberCoreFile)
	
	Private _MemberCoreActivityAgents As EntitySet(Of MemberCoreActivityAgent)
	
	Private _ExceptionProjectNIDForControllers As EntitySet(Of ExceptionProjectNIDForController)
	
	Private _BI_RuleMultiMemberForNIDs As EntitySet(Of BI_RuleMultiMemberForNID)
	
	Private _ProjectNIDConfirms As EntitySet(Of ProjectNIDConfirm)
	
	Private _OwnerGasRequests As EntitySet(Of OwnerGasRequest)
	
	Private _OwnerRequestAgents As EntitySet(Of OwnerRequestAgent)
	
	Private _ProjectNIDCopies As EntitySet(Of ProjectNIDCopy)
	
	Private _BookTechFormTitles As EntitySet(Of BookTechFormTitle)
	
	Private _SettingPublicTaskIssues As EntitySet(Of SettingPublicTaskIssue)
	
	Private _BookTechForms As EntitySet(Of BookTechForm)
	
	Private _MemberCoreScoreSanads As EntitySet(Of MemberCoreScoreSanad)
	
	Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)
	
	Private _MemberCoreActivityCaches As EntitySet(Of MemberCoreActivityCach)
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
	Private _OwnerSanads As EntitySet(Of OwnerSanad)
	
	Private _ProjectNIDContracts As EntitySet(Of ProjectNIDContract)
	
	Private _ProjectNIDUnValidLogs As EntitySet(Of ProjectNIDUnValidLog)
	
	Private _MemberCoreForms As EntitySet(Of MemberCoreForm)
	
	Private _OwnerProjects As EntitySet(Of OwnerProject)
	
	Private _ProjectNIDOprationFinals As EntitySet(Of ProjectNIDOprationFinal)
	
	Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
	
	Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
	
	Private _OwnerPlanRequests As EntitySet(Of OwnerPlanRequest)
	
	''' <summary>
	''' Each of the 13 EntityRef fields from here on holds at most one lookup row. Its
	''' HasLoadedOrAssignedValue flag turns true on the first load or assignment, and the matching
	''' key setter reads that flag to decide whether it may take a new number.
	''' </summary>
	Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
	
	Private _BI_GroupProjectType1 As EntityRef(Of BI_GroupProjectType)
	
	Private _BI_ProjectNIDSource1 As EntityRef(Of BI_ProjectNIDSource)
	
	Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
	
	''' <summary>
	''' Reference for BI_Region only. Region and BI_EsRegion are separate columns and have no link
	''' to this field.
	''' </summary>
	Private _BI_Region1 As EntityRef(Of BI_Region)
	
	Private _BI_UnValidProjectNIDReason1 As EntityRef(Of BI_UnValidProjectNIDReason)
	
	Private _MW_CraneInclude1 As EntityRef(Of MW_CraneInclude)
	
	Private _MW_FloorType1 As EntityRef(Of MW_FloorType)
	
	Private _MW_ProjectStatuse1 As EntityRef(Of MW_ProjectStatuse)
	
	Private _MW_SysProjectNID1 As EntityRef(Of MW_SysProjectNID)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	''' <summary>
	''' The only reference whose key is Decimal. The other twelve lookup keys here are Int or Short.
	''' </summary>
	Private _ProjectNIDHistory1 As EntityRef(Of ProjectNIDHistory)
	
	''' <summary>
	''' Declared last, although its key BI_ProjectLicType sits among the early columns. Field order
	''' has no effect on mapping, which finds each field through the Storage name given in the
	''' attributes.
	''' </summary>
	Private _BI_ProjectLicType1 As EntityRef(Of BI_ProjectLicType)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(value As Decimal)
    End Sub
	Partial Private Sub OnIDChanged()
    End Sub
	Partial Private Sub OnDistrictChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnDistrictChanged()
    End Sub
	Partial Private Sub OnRegionChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnRegionChanged()
    End Sub
	Partial Private Sub OnBlockChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBlockChanged()
    End Sub
	Partial Private Sub OnHouseChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnHouseChanged()
    End Sub
	Partial Private Sub OnBuildingChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnBuildingChanged()
    End Sub
	Partial Private Sub OnApartmentChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnApartmentChanged()
    End Sub
	Partial Private Sub OnShopChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnShopChanged()
    End Sub
	Partial Private Sub OnNIDChanging(value As String)
    End Sub
	Partial Private Sub OnNIDChanged()
    End Sub
	Partial Private Sub OnOwnerFullNameChanging(value As String)
    End Sub
	Partial Private Sub OnOwnerFullNameChanged()
    End Sub
	Partial Private Sub OnDescriptionChanging(value As String)
    End Sub
	Partial Private Sub OnDescriptionChanged()
    End Sub
	Partial Private Sub OnBI_ProvinceChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_ProvinceChanged()
    End Sub
	Partial Private Sub OnBI_CityChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_CityChanged()
    End Sub
	Partial Private Sub OnMobileProjectChanging(value As String)
    End Sub
	Partial Private Sub OnMobileProjectChanged()
    End Sub
	Partial Private Sub OnPhoneProjectChanging(value As String)
    End Sub
	Partial Private Sub OnPhoneProjectChanged()
    End Sub
	Partial Private Sub OnAddressProjectChanging(value As String)
    End Sub
	Partial Private Sub OnAddressProjectChanged()
    End Sub
	Partial Private Sub OnReqNoPOneChanging(value As String)
    End Sub
	Partial Private Sub OnReqNoPOneChanged()
    End Sub
	Partial Private Sub OnReqNoPTwoChanging(value As String)
    End Sub
	Partial Private Sub OnReqNoPTwoChanged()
    End Sub
	Partial Private Sub OnReqNoChanging(value As String)
    End Sub
	Partial Private Sub OnReqNoChanged()
    End Sub
	Partial Private Sub OnRefNoChanging(value As String)
    End Sub
	Partial Private Sub OnRefNoChanged()
    End Sub
	Partial Private Sub OnBI_ProjectReqTypeChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_ProjectReqTypeChanged()
    End Sub
	Partial Private Sub OnTotalMetrajChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnTotalMetrajChanged()
    End Sub
	Partial Private Sub OnPercentProjectChanging(value As Nullable(Of Double))
    End Sub
	Partial Private Sub OnPercentProjectChanged()
    End Sub
	Partial Private Sub OnMainMetrajChanging(value As Nullable(Of Double))
    End Sub
	Partial Private Sub OnMainMetrajChanged()
    End Sub
	Partial Private Sub OnLevelJobChanging(value As String)
    End Sub
	Partial Private Sub OnLevelJobChanged()
    End Sub
	Partial Private Sub OnBI_ProjectLicTypeChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_ProjectLicTypeChanged()
    End Sub
	Partial Private Sub OnLiceNoChanging(value As String)
    End Sub
	Partial Private Sub OnLiceNoChanged()
    End Sub
	Partial Private Sub OnLiceDateChanging(value As String)
    End Sub
	Partial Private Sub OnLiceDateChanged()
    End Sub
	Partial Private Sub OnCountFloorChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnCountFloorChanged()
    End Sub
	Partial Private Sub OnRegPlakChanging(value As String)
    End Sub
	Partial Private Sub OnRegPlakChanged()
    End Sub
	Partial Private Sub OnBI_RegionChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_RegionChanged()
    End Sub
	Partial Private Sub OnYearWorkChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnYearWorkChanged()
    End Sub
	Partial Private Sub OnBI_GroupProjectTypeChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnBI_GroupProjectTypeChanged()
    End Sub
	Partial Private Sub OnModifierChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnModifierChanged()
    End Sub
	Partial Private Sub OnModifiedDateChanging(value As String)
    End Sub
	Partial Private Sub OnModifiedDateChanged()
    End Sub
	Partial Private Sub OnCreatorChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnCreatorChanged()
    End Sub
	Partial Private Sub OnCreatedDateChanging(value As String)
    End Sub
	Partial Private Sub OnCreatedDateChanged()
    End Sub
	Partial Private Sub OnProjectNIDHistoryChanging(value As Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnProjectNIDHistoryChanged()
    End Sub
	Partial Private Sub OnBI_EsRegionChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_EsRegionChanged()
    End Sub
	Partial Private Sub OnStructureTypeChanging(value As String)
    End Sub
	Partial Private Sub OnStructureTypeChanged()
    End Sub
	Partial Private Sub OnMW_ProjectStatuseChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnMW_ProjectStatuseChanged()
    End Sub
	Partial Private Sub OnRegisterDateChanging(value As String)
    End Sub
	Partial Private Sub OnRegisterDateChanged()
    End Sub
	Partial Private Sub OnRequestDateChanging(value As String)
    End Sub
	Partial Private Sub OnRequestDateChanged()
    End Sub
	Partial Private Sub OnMW_SysProjectNIDChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnMW_SysProjectNIDChanged()
    End Sub
	Partial Private Sub OnSysProjectNIDInfoChanging(value As String)
    End Sub
	Partial Private Sub OnSysProjectNIDInfoChanged()
    End Sub
	Partial Private Sub OnCommentUserChanging(value As String)
    End Sub
	Partial Private Sub OnCommentUserChanged()
    End Sub
	Partial Private Sub OnLastSystemChangeChanging(value As String)
    End Sub
	Partial Private Sub OnLastSystemChangeChanged()
    End Sub
	Partial Private Sub OnArchiveCommentChanging(value As String)
    End Sub
	Partial Private Sub OnArchiveCommentChanged()
    End Sub
	Partial Private Sub OnFinalDateChanging(value As String)
    End Sub
	Partial Private Sub OnFinalDateChanged()
    End Sub
	Partial Private Sub OnMW_ValidationChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnMW_ValidationChanged()
    End Sub
	Partial Private Sub OnValidationCommentChanging(value As String)
    End Sub
	Partial Private Sub OnValidationCommentChanged()
    End Sub
	Partial Private Sub OnMemberShipESNoChanging(value As String)
    End Sub
	Partial Private Sub OnMemberShipESNoChanged()
    End Sub
	Partial Private Sub OnMeberCoreFullNameChanging(value As String)
    End Sub
	Partial Private Sub OnMeberCoreFullNameChanged()
    End Sub
	Partial Private Sub OnMemberCoreChanging(value As Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnMemberCoreChanged()
    End Sub
	Partial Private Sub OnUnderFloorChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnUnderFloorChanged()
    End Sub
	Partial Private Sub OnMW_FloorTypeChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnMW_FloorTypeChanged()
    End Sub
	Partial Private Sub OnPrintMemberDateChanging(value As String)
    End Sub
	Partial Private Sub OnPrintMemberDateChanged()
    End Sub
	Partial Private Sub OnPreNIDChanging(value As String)
    End Sub
	Partial Private Sub OnPreNIDChanged()
    End Sub
	Partial Private Sub OnUnderMetrajChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnUnderMetrajChanged()
    End Sub
	Partial Private Sub OnOwnerLawyerNameChanging(value As String)
    End Sub
	Partial Private Sub OnOwnerLawyerNameChanged()
    End Sub
	Partial Private Sub OnUnitCountChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnUnitCountChanged()
    End Sub
	Partial Private Sub OnMemberCoreAgentChanging(value As Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnMemberCoreAgentChanged()
    End Sub
	Partial Private Sub OnMemberCoreAgentDateTimeChanging(value As String)
    End Sub
	Partial Private Sub OnMemberCoreAgentDateTimeChanged()
    End Sub
	Partial Private Sub OnMemberCoreAgentUserChanging(value As String)
    End Sub
	Partial Private Sub OnMemberCoreAgentUserChanged()
    End Sub
	Partial Private Sub OnMemberCoreAgentPrintChanging(value As String)
    End Sub
	Partial Private Sub OnMemberCoreAgentPrintChanged()
    End Sub
	Partial Private Sub OnConfirmToPaySuppChanging(value As String)
    End Sub
	Partial Private Sub OnConfirmToPaySuppChanged()
    End Sub
	Partial Private Sub OnBI_ProjectNIDSourceChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_ProjectNIDSourceChanged()
    End Sub
	Partial Private Sub OnHParamChanging(value As String)
    End Sub
	Partial Private Sub OnHParamChanged()
    End Sub
	Partial Private Sub OnWParamChanging(value As String)
    End Sub
	Partial Private Sub OnWParamChanged()
    End Sub
	Partial Private Sub OnMW_CraneIncludeChanging(value As Nullable(Of Short))
    End Sub
	Partial Private Sub OnMW_CraneIncludeChanged()
    End Sub
	Partial Private Sub OnPlanCommentChanging(value As String)
    End Sub
	Partial Private Sub OnPlanCommentChanged()
    End Sub
	Partial Private Sub OnExtraIDChanging(value As Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnExtraIDChanged()
    End Sub
	Partial Private Sub OnDepthChanging(value As Nullable(Of Double))
    End Sub
	Partial Private Sub OnDepthChanged()
    End Sub
	Partial Private Sub OnWidthDefChanging(value As Nullable(Of Double))
    End Sub
	Partial Private Sub OnWidthDefChanged()
    End Sub
	Partial Private Sub OnNationalCodeChanging(value As String)
    End Sub
	Partial Private Sub OnNationalCodeChanged()
    End Sub
	Partial Private Sub OnSUMSolehChanging(value As Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnSUMSolehChanged()
    End Sub
	Partial Private Sub OnSUMSolehOthreChanging(value As Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnSUMSolehOthreChanged()
    End Sub
	Partial Private Sub OnProjectNIDCoffCountChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnProjectNIDCoffCountChanged()
    End Sub
	Partial Private Sub OnLetterNOCoffChanging(value As String)
    End Sub
	Partial Private Sub OnLetterNOCoffChanged()
    End Sub
	Partial Private Sub OnDEMIS_BULD_IDChanging(value As Nullable(Of Long))
    End Sub
	Partial Private Sub OnDEMIS_BULD_IDChanged()
    End Sub
	Partial Private Sub Ont_taeid_salahiat_oldChanging(value As String)
    End Sub
	Partial Private Sub Ont_taeid_salahiat_oldChanged()
    End Sub
	Partial Private Sub OnRegisterInOfficeChanging(value As String)
    End Sub
	Partial Private Sub OnRegisterInOfficeChanged()
    End Sub
	Partial Private Sub OnProjectParentIDChanging(value As Nullable(Of Decimal))
    End Sub
	Partial Private Sub OnProjectParentIDChanged()
    End Sub
	Partial Private Sub OnBI_UnValidProjectNIDReasonChanging(value As Nullable(Of Integer))
    End Sub
	Partial Private Sub OnBI_UnValidProjectNIDReasonChanged()
    End Sub
	#End Region
	
	
	''' <summary>
	''' Builds every set and reference before any property can run. The getters and setters use
	''' these fields with no null check, so a field left unbuilt would throw NullReferenceException
	''' the first time its property is touched.
	''' </summary>
	Public Sub New()
		MyBase.New
		' Each set gets attach and detach callbacks, so adding a child to it points the child's
		' ProjectNID1 here and removing the child clears that reference. Without them, the set and
		' the child's reference could disagree.
		Me._MemberCoreActivityFreeExceptionTemplates = New EntitySet(Of MemberCoreActivityFreeExceptionTemplate)(AddressOf Me.attach_MemberCoreActivityFreeExceptionTemplates, AddressOf Me.detach_MemberCoreActivityFreeExceptionTemplates)
		' Every remaining set follows the pattern of the first one: the child type, then its
		' attach method, then its detach method. Passing the pair the wrong way round would point
		' a child at this record when it is removed and clear it when it is added.
		Me._MemberCoreConfirmNIDs = New EntitySet(Of MemberCoreConfirmNID)(AddressOf Me.attach_MemberCoreConfirmNIDs, AddressOf Me.detach_MemberCoreConfirmNIDs)
		Me._MemberCoreInMissionDetails = New EntitySet(Of MemberCoreInMissionDetail)(AddressOf Me.attach_MemberCoreInMissionDetails, AddressOf Me.detach_MemberCoreInMissionDetails)
		Me._EvvilinPrintForms = New EntitySet(Of EvvilinPrintForm)(AddressOf Me.attach_EvvilinPrintForms, AddressOf Me.detach_EvvilinPrintForms)
		Me._OtherMemberCoreActivities = New EntitySet(Of OtherMemberCoreActivity)(AddressOf Me.attach_OtherMemberCoreActivities, AddressOf Me.detach_OtherMemberCoreActivities)
		Me._ProjectNIDCommentLogs = New EntitySet(Of ProjectNIDCommentLog)(AddressOf Me.attach_ProjectNIDCommentLogs, AddressOf Me.detach_ProjectNIDCommentLogs)
		Me._ProjectNIDExtraInformations = New EntitySet(Of ProjectNIDExtraInformation)(AddressOf Me.attach_ProjectNIDExtraInformations, AddressOf Me.detach_ProjectNIDExtraInformations)
		Me._ProjectNIDReports = New EntitySet(Of ProjectNIDReport)(AddressOf Me.attach_ProjectNIDReports, AddressOf Me.detach_ProjectNIDReports)
		Me._ProjectNIDSettingUsers = New EntitySet(Of ProjectNIDSettingUser)(AddressOf Me.attach_ProjectNIDSettingUsers, AddressOf Me.detach_ProjectNIDSettingUsers)
		Me._ProjectStructureTypes = New EntitySet(Of ProjectStructureType)(AddressOf Me.attach_ProjectStructureTypes, AddressOf Me.detach_ProjectStructureTypes)
		Me._TaskTemplateExtras = New EntitySet(Of TaskTemplateExtra)(AddressOf Me.attach_TaskTemplateExtras, AddressOf Me.detach_TaskTemplateExtras)
		Me._ProjectIdentities = New EntitySet(Of ProjectIdentity)(AddressOf Me.attach_ProjectIdentities, AddressOf Me.detach_ProjectIdentities)
		Me._OfficeRequests = New EntitySet(Of OfficeRequest)(AddressOf Me.attach_OfficeRequests, AddressOf Me.detach_OfficeRequests)
		Me._OfficeRequestMemberCores = New EntitySet(Of OfficeRequestMemberCore)(AddressOf Me.attach_OfficeRequestMemberCores, AddressOf Me.detach_OfficeRequestMemberCores)
		Me._DisjunctionProjectNIDs = New EntitySet(Of DisjunctionProjectNID)(AddressOf Me.attach_DisjunctionProjectNIDs, AddressOf Me.detach_DisjunctionProjectNIDs)
		Me._OwnerProjectNIDs = New EntitySet(Of OwnerProjectNID)(AddressOf Me.attach_OwnerProjectNIDs, AddressOf Me.detach_OwnerProjectNIDs)
		Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)
		Me._MemberCoreConfirmToPays = New EntitySet(Of MemberCoreConfirmToPay)(AddressOf Me.attach_MemberCoreConfirmToPays, AddressOf Me.detach_MemberCoreConfirmToPays)
		Me._MemberCoreActivityFreeDocs = New EntitySet(Of MemberCoreActivityFreeDoc)(AddressOf Me.attach_MemberCoreActivityFreeDocs, AddressOf Me.detach_MemberCoreActivityFreeDocs)
		Me._TaskTemplateByProjectReqTypes = New EntitySet(Of TaskTemplateByProjectReqType)(AddressOf Me.attach_TaskTemplateByProjectReqTypes, AddressOf Me.detach_TaskTemplateByProjectReqTypes)
		Me._MemberCoreActivityRequestProjectNIDExceptions = New EntitySet(Of MemberCoreActivityRequestProjectNIDException)(AddressOf Me.attach_MemberCoreActivityRequestProjectNIDExceptions, AddressOf Me.detach_MemberCoreActivityRequestProjectNIDExceptions)
		Me._PlanDesignProjectNIDs = New EntitySet(Of PlanDesignProjectNID)(AddressOf Me.attach_PlanDesignProjectNIDs, AddressOf Me.detach_PlanDesignProjectNIDs)
		Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
		Me._MemberCoreProjectGifts = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts, AddressOf Me.detach_MemberCoreProjectGifts)
		Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
		Me._ExceptionFreeCapacityRules = New EntitySet(Of ExceptionFreeCapacityRule)(AddressOf Me.attach_ExceptionFreeCapacityRules, AddressOf Me.detach_ExceptionFreeCapacityRules)
		Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
		Me._ProjectNIDCoffInfos = New EntitySet(Of ProjectNIDCoffInfo)(AddressOf Me.attach_ProjectNIDCoffInfos, AddressOf Me.detach_ProjectNIDCoffInfos)
		Me._MemberCoreFiles = New EntitySet(Of MemberCoreFile)(AddressOf Me.attach_MemberCoreFiles, AddressOf Me.detach_MemberCoreFiles)
		Me._MemberCoreActivityAgents = New EntitySet(Of MemberCoreActivityAgent)(AddressOf Me.attach_MemberCoreActivityAgents, AddressOf Me.detach_MemberCoreActivityAgents)
		Me._ExceptionProjectNIDForControllers = New EntitySet(Of ExceptionProjectNIDForController)(AddressOf Me.attach_ExceptionProjectNIDForControllers, AddressOf Me.detach_ExceptionProjectNIDForControllers)
		Me._BI_RuleMultiMemberForNIDs = New EntitySet(Of BI_RuleMultiMemberForNID)(AddressOf Me.attach_BI_RuleMultiMemberForNIDs, AddressOf Me.detach_BI_RuleMultiMemberForNIDs)
		Me._ProjectNIDConfirms = New EntitySet(Of ProjectNIDConfirm)(AddressOf Me.attach_ProjectNIDConfirms, AddressOf Me.detach_ProjectNIDConfirms)
		Me._OwnerGasRequests = New EntitySet(Of OwnerGasRequest)(AddressOf Me.attach_OwnerGasRequests, AddressOf Me.detach_OwnerGasRequests)
		Me._OwnerRequestAgents = New EntitySet(Of OwnerRequestAgent)(AddressOf Me.attach_OwnerRequestAgents, AddressOf Me.detach_OwnerRequestAgents)
		Me._ProjectNIDCopies = New EntitySet(Of ProjectNIDCopy)(AddressOf Me.attach_ProjectNIDCopies, AddressOf Me.detach_ProjectNIDCopies)
		Me._BookTechFormTitles = New EntitySet(Of BookTechFormTitle)(AddressOf Me.attach_BookTechFormTitles, AddressOf Me.detach_BookTechFormTitles)
		Me._SettingPublicTaskIssues = New EntitySet(Of SettingPublicTaskIssue)(AddressOf Me.attach_SettingPublicTaskIssues, AddressOf Me.detach_SettingPublicTaskIssues)
		Me._BookTechForms = New EntitySet(Of BookTechForm)(AddressOf Me.attach_BookTechForms, AddressOf Me.detach_BookTechForms)
		Me._MemberCoreScoreSanads = New EntitySet(Of MemberCoreScoreSanad)(AddressOf Me.attach_MemberCoreScoreSanads, AddressOf Me.detach_MemberCoreScoreSanads)
		Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		Me._MemberCoreActivityCaches = New EntitySet(Of MemberCoreActivityCach)(AddressOf Me.attach_MemberCoreActivityCaches, AddressOf Me.detach_MemberCoreActivityCaches)
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		Me._OwnerSanads = New EntitySet(Of OwnerSanad)(AddressOf Me.attach_OwnerSanads, AddressOf Me.detach_OwnerSanads)
		Me._ProjectNIDContracts = New EntitySet(Of ProjectNIDContract)(AddressOf Me.attach_ProjectNIDContracts, AddressOf Me.detach_ProjectNIDContracts)
		Me._ProjectNIDUnValidLogs = New EntitySet(Of ProjectNIDUnValidLog)(AddressOf Me.attach_ProjectNIDUnValidLogs, AddressOf Me.detach_ProjectNIDUnValidLogs)
		Me._MemberCoreForms = New EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
		Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
		Me._ProjectNIDOprationFinals = New EntitySet(Of ProjectNIDOprationFinal)(AddressOf Me.attach_ProjectNIDOprationFinals, AddressOf Me.detach_ProjectNIDOprationFinals)
		Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		' Last of the 52 sets. Each set here has an association property whose Storage names its
		' field, and a pair of callbacks near the end of the class; all three must agree in name.
		Me._OwnerPlanRequests = New EntitySet(Of OwnerPlanRequest)(AddressOf Me.attach_OwnerPlanRequests, AddressOf Me.detach_OwnerPlanRequests)
		' Lookup references start empty and unassigned. This lets the raw key setters accept
		' values until a reference is loaded or assigned.
		Me._BI_EsRegion1 = New EntityRef(Of BI_EsRegion)
		' EntityRef is a structure, and New with no arguments gives it no source. Until the data
		' context supplies one, reading Entity returns Nothing and runs no query.
		Me._BI_GroupProjectType1 = New EntityRef(Of BI_GroupProjectType)
		Me._BI_ProjectNIDSource1 = New EntityRef(Of BI_ProjectNIDSource)
		Me._BI_ProjectReqType1 = New EntityRef(Of BI_ProjectReqType)
		Me._BI_Region1 = New EntityRef(Of BI_Region)
		Me._BI_UnValidProjectNIDReason1 = New EntityRef(Of BI_UnValidProjectNIDReason)
		Me._MW_CraneInclude1 = New EntityRef(Of MW_CraneInclude)
		Me._MW_FloorType1 = New EntityRef(Of MW_FloorType)
		Me._MW_ProjectStatuse1 = New EntityRef(Of MW_ProjectStatuse)
		Me._MW_SysProjectNID1 = New EntityRef(Of MW_SysProjectNID)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)
		' Built the same way as the lookups above even though its key is Decimal. The EntityRef
		' itself carries no key type; the key is named in the Association attribute.
		Me._ProjectNIDHistory1 = New EntityRef(Of ProjectNIDHistory)
		Me._BI_ProjectLicType1 = New EntityRef(Of BI_ProjectLicType)
		' OnCreated runs last, so a hook sees every set and reference already built. It also runs
		' for records built while loading rows, before their column values are filled in.
		OnCreated
	End Sub
	
	''' <summary>
	''' The database assigns ID on insert, and it is read back into this field after the insert, so
	''' a new record has ID 0 until it is saved. Changing ID on a record the data context already
	''' tracks is refused at submit. Decimal holds about 28 to 29 digits, fewer than the column's
	''' 36, so a value above roughly 7.9 × 10^28 could not be read into this property.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			' The data context writes the generated value straight into _ID through the Storage
			' setting, not through this setter, so OnIDChanging and OnIDChanged do not fire when
			' an insert assigns the new number.
			Return Me._ID
		End Get
		Set
			' Only a real change runs the hooks and events. Assigning the current value again does
			' nothing and does not mark the record as changed.
			If ((Me._ID = value)  _
						= false) Then
				' The Changing hook runs before SendPropertyChanging, so a hook that throws stops
				' the change before anything is recorded. When no other part of the class gives
				' the hook a body, the call does nothing.
				Me.OnIDChanging(value)
				' This must come before the write so that a listener keeping original values still
				' sees the old ID.
				Me.SendPropertyChanging
				' Written after SendPropertyChanging and before SendPropertyChanged, so a
				' PropertyChanged handler that reads ID already sees the new number.
				Me._ID = value
				' The string passed must match the property name exactly. A misspelled name would
				' tell bindings about a property that does not exist, and a control bound to ID
				' would not refresh.
				Me.SendPropertyChanged("ID")
				' The Changed hook runs last and sees the new value already stored and announced.
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt and Short share the range -32768 to 32767. With Option Strict Off, a wider number
	''' such as 40000 is converted at run time and throws OverflowException in the caller, before
	''' this setter runs.
	''' </summary>
	<Column(Storage:="_District", DbType:="SmallInt")>  _
	Public Property District() As Nullable(Of Short)
		Get
			' Returns the Nullable as stored. A District of Nothing and a District of 0 are
			' different results, and only the first saves as NULL.
			Return Me._District
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against any number as
			' different. Clearing a set value and filling an empty one both count as changes.
			If (Me._District.Equals(value) = false) Then
				' The hook receives the new value while _District still holds the old one, so it
				' can compare the two. For a change from 3 to Nothing it is passed Nothing while
				' the field still reads 3.
				Me.OnDistrictChanging(value)
				Me.SendPropertyChanging
				' Written only after the changing notice, so a tracker that copies old values when
				' notified still finds 3 in the field, not the new value.
				Me._District = value
				Me.SendPropertyChanged("District")
				Me.OnDistrictChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Region is a plain SmallInt. BI_Region, further down, is the Int key linked to BI_Region1;
	''' setting one never touches the other.
	''' </summary>
	<Column(Storage:="_Region", DbType:="SmallInt")>  _
	Public Property Region() As Nullable(Of Short)
		Get
			' Returns the SmallInt value only. It reflects neither BI_Region nor BI_Region1, and
			' changing those leaves this value as it was.
			Return Me._Region
		End Get
		Set
			If (Me._Region.Equals(value) = false) Then
				Me.OnRegionChanging(value)
				Me.SendPropertyChanging
				Me._Region = value
				Me.SendPropertyChanged("Region")
				Me.OnRegionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column: -2,147,483,648 to 2,147,483,647, or Nothing.
	''' </summary>
	<Column(Storage:="_Block", DbType:="Int")>  _
	Public Property Block() As Nullable(Of Integer)
		Get
			Return Me._Block
		End Get
		Set
			' Nullable(Of Integer).Equals compares both HasValue and the number. Writing 12 over
			' 12 is no change, while 12 over Nothing, or Nothing over 12, is.
			If (Me._Block.Equals(value) = false) Then
				Me.OnBlockChanging(value)
				Me.SendPropertyChanging
				Me._Block = value
				Me.SendPropertyChanged("Block")
				Me.OnBlockChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt like District, so any value from -32768 to 32767 is stored. A negative house number
	''' is not refused here.
	''' </summary>
	<Column(Storage:="_House", DbType:="SmallInt")>  _
	Public Property House() As Nullable(Of Short)
		Get
			Return Me._House
		End Get
		Set
			If (Me._House.Equals(value) = false) Then
				Me.OnHouseChanging(value)
				Me.SendPropertyChanging
				Me._House = value
				Me.SendPropertyChanged("House")
				Me.OnHouseChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same shape as House: no range check beyond SmallInt, and nothing here checks it against
	''' House, Apartment or Shop.
	''' </summary>
	<Column(Storage:="_Building", DbType:="SmallInt")>  _
	Public Property Building() As Nullable(Of Short)
		Get
			Return Me._Building
		End Get
		Set
			If (Me._Building.Equals(value) = false) Then
				Me.OnBuildingChanging(value)
				Me.SendPropertyChanging
				Me._Building = value
				Me.SendPropertyChanged("Building")
				Me.OnBuildingChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Short like Shop. Nothing here requires Building or House to be set before Apartment is.
	''' </summary>
	<Column(Storage:="_Apartment", DbType:="SmallInt")>  _
	Public Property Apartment() As Nullable(Of Short)
		Get
			Return Me._Apartment
		End Get
		Set
			If (Me._Apartment.Equals(value) = false) Then
				Me.OnApartmentChanging(value)
				Me.SendPropertyChanging
				Me._Apartment = value
				Me.SendPropertyChanged("Apartment")
				Me.OnApartmentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Last of the SmallInt location parts. As with the others, clearing it to Nothing counts as a
	''' change and is saved as NULL.
	''' </summary>
	<Column(Storage:="_Shop", DbType:="SmallInt")>  _
	Public Property Shop() As Nullable(Of Short)
		Get
			Return Me._Shop
		End Get
		Set
			If (Me._Shop.Equals(value) = false) Then
				Me.OnShopChanging(value)
				Me.SendPropertyChanging
				Me._Shop = value
				Me.SendPropertyChanged("Shop")
				Me.OnShopChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250), stored exactly as given with no trimming. " 123" and "123" are therefore
	''' different NID values here, and writing one over the other counts as a change.
	''' </summary>
	<Column(Storage:="_NID", DbType:="NVarChar(250)")>  _
	Public Property NID() As String
		Get
			Return Me._NID
		End Get
		Set
			' String.Equals here is ordinal and case-sensitive, and Nothing is not equal to an
			' empty string. Changing "" to Nothing, or only the case of a letter, therefore counts
			' as a change and is saved.
			If (String.Equals(Me._NID, value) = false) Then
				' The hook sees the raw new string. If it has no body, nothing trims, checks or
				' rejects the value before it is stored.
				Me.OnNIDChanging(value)
				Me.SendPropertyChanging
				Me._NID = value
				Me.SendPropertyChanged("NID")
				Me.OnNIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250). The whole name is one string compared ordinally, so "abc" and "ABC" differ
	''' and writing either over the other is saved.
	''' </summary>
	<Column(Storage:="_OwnerFullName", DbType:="NVarChar(250)")>  _
	Public Property OwnerFullName() As String
		Get
			Return Me._OwnerFullName
		End Get
		Set
			If (String.Equals(Me._OwnerFullName, value) = false) Then
				Me.OnOwnerFullNameChanging(value)
				Me.SendPropertyChanging
				Me._OwnerFullName = value
				Me.SendPropertyChanged("OwnerFullName")
				Me.OnOwnerFullNameChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250), narrower than the 2500-, 4000- and MAX-character text columns further down.
	''' </summary>
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' No association is declared on BI_Province in this class. Unlike the guarded BI_ keys, it can
	''' be changed freely, and nothing here ties it to BI_City.
	''' </summary>
	<Column(Storage:="_BI_Province", DbType:="Int")>  _
	Public Property BI_Province() As Nullable(Of Integer)
		Get
			Return Me._BI_Province
		End Get
		Set
			If (Me._BI_Province.Equals(value) = false) Then
				Me.OnBI_ProvinceChanging(value)
				Me.SendPropertyChanging
				Me._BI_Province = value
				Me.SendPropertyChanged("BI_Province")
				Me.OnBI_ProvinceChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free to change like BI_Province, with no reference guard and no check that the city belongs
	''' to the chosen province.
	''' </summary>
	<Column(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				Me.OnBI_CityChanging(value)
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
				Me.OnBI_CityChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as text up to 50 characters, so leading zeros are kept and no format is checked here.
	''' </summary>
	<Column(Storage:="_MobileProject", DbType:="NVarChar(50)")>  _
	Public Property MobileProject() As String
		Get
			Return Me._MobileProject
		End Get
		Set
			If (String.Equals(Me._MobileProject, value) = false) Then
				Me.OnMobileProjectChanging(value)
				Me.SendPropertyChanging
				Me._MobileProject = value
				Me.SendPropertyChanged("MobileProject")
				Me.OnMobileProjectChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text up to 50 characters, unchecked, like MobileProject.
	''' </summary>
	<Column(Storage:="_PhoneProject", DbType:="NVarChar(50)")>  _
	Public Property PhoneProject() As String
		Get
			Return Me._PhoneProject
		End Get
		Set
			If (String.Equals(Me._PhoneProject, value) = false) Then
				Me.OnPhoneProjectChanging(value)
				Me.SendPropertyChanging
				Me._PhoneProject = value
				Me.SendPropertyChanged("PhoneProject")
				Me.OnPhoneProjectChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free text of up to 250 characters. Nothing here links it to the numeric District, Region,
	''' Block, House, Building, Apartment and Shop columns, so the address and those numbers can
	''' describe different places.
	''' </summary>
	<Column(Storage:="_AddressProject", DbType:="NVarChar(250)")>  _
	Public Property AddressProject() As String
		Get
			Return Me._AddressProject
		End Get
		Set
			If (String.Equals(Me._AddressProject, value) = false) Then
				Me.OnAddressProjectChanging(value)
				Me.SendPropertyChanging
				Me._AddressProject = value
				Me.SendPropertyChanged("AddressProject")
				Me.OnAddressProjectChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' ReqNoPOne, ReqNoPTwo and ReqNo are three independent columns; nothing here builds ReqNo from
	''' the other two.
	''' </summary>
	<Column(Storage:="_ReqNoPOne", DbType:="NVarChar(50)")>  _
	Public Property ReqNoPOne() As String
		Get
			Return Me._ReqNoPOne
		End Get
		Set
			If (String.Equals(Me._ReqNoPOne, value) = false) Then
				Me.OnReqNoPOneChanging(value)
				Me.SendPropertyChanging
				Me._ReqNoPOne = value
				Me.SendPropertyChanged("ReqNoPOne")
				Me.OnReqNoPOneChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50), the same width as ReqNoPOne, ReqNo and RefNo.
	''' </summary>
	<Column(Storage:="_ReqNoPTwo", DbType:="NVarChar(50)")>  _
	Public Property ReqNoPTwo() As String
		Get
			Return Me._ReqNoPTwo
		End Get
		Set
			If (String.Equals(Me._ReqNoPTwo, value) = false) Then
				Me.OnReqNoPTwoChanging(value)
				Me.SendPropertyChanging
				Me._ReqNoPTwo = value
				Me.SendPropertyChanged("ReqNoPTwo")
				Me.OnReqNoPTwoChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not derived from ReqNoPOne or ReqNoPTwo in this class; each is saved as assigned.
	''' </summary>
	<Column(Storage:="_ReqNo", DbType:="NVarChar(50)")>  _
	Public Property ReqNo() As String
		Get
			Return Me._ReqNo
		End Get
		Set
			If (String.Equals(Me._ReqNo, value) = false) Then
				Me.OnReqNoChanging(value)
				Me.SendPropertyChanging
				Me._ReqNo = value
				Me.SendPropertyChanged("ReqNo")
				Me.OnReqNoChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(50) like the three request number columns, and independent of all of them.
	''' </summary>
	<Column(Storage:="_RefNo", DbType:="NVarChar(50)")>  _
	Public Property RefNo() As String
		Get
			Return Me._RefNo
		End Get
		Set
			If (String.Equals(Me._RefNo, value) = false) Then
				Me.OnRefNoChanging(value)
				Me.SendPropertyChanging
				Me._RefNo = value
				Me.SendPropertyChanged("RefNo")
				Me.OnRefNoChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raw key of the request type link. Worked case on a new record: set 3 here, then assign
	''' BI_ProjectReqType1 a lookup whose ID is 5. The key becomes 5; a later write of 3 here
	''' throws, while a write of 5 passes without effect.
	''' </summary>
	<Column(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
	Public Property BI_ProjectReqType() As Nullable(Of Integer)
		Get
			' Reading the raw key never touches BI_ProjectReqType1, so it never arms the guard
			' below. Only reading or assigning that reference does.
			Return Me._BI_ProjectReqType
		End Get
		Set
			If (Me._BI_ProjectReqType.Equals(value) = false) Then
				' Once BI_ProjectReqType1 has been loaded or assigned, a different raw key is
				' refused with ForeignKeyReferenceAlreadyHasValueException, so the key and the
				' referenced row cannot disagree. Merely reading BI_ProjectReqType1 can load it
				' and start this rule. Setting the same value again still passes, because the test
				' sits inside the equality check.
				If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_ProjectReqTypeChanging(value)
				Me.SendPropertyChanging
				Me._BI_ProjectReqType = value
				Me.SendPropertyChanged("BI_ProjectReqType")
				Me.OnBI_ProjectReqTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int column, so with Option Strict Off a fractional area assigned here is rounded to even
	''' before the setter sees it: 120.5 becomes 120 and 121.5 becomes 122. MainMetraj is the Float
	''' column that keeps fractions.
	''' </summary>
	<Column(Storage:="_TotalMetraj", DbType:="Int")>  _
	Public Property TotalMetraj() As Nullable(Of Integer)
		Get
			Return Me._TotalMetraj
		End Get
		Set
			If (Me._TotalMetraj.Equals(value) = false) Then
				Me.OnTotalMetrajChanging(value)
				Me.SendPropertyChanging
				Me._TotalMetraj = value
				Me.SendPropertyChanged("TotalMetraj")
				Me.OnTotalMetrajChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Writing either over its
	''' twin records no change and raises no events.
	''' </summary>
	<Column(Storage:="_PercentProject", DbType:="Float")>  _
	Public Property PercentProject() As Nullable(Of Double)
		Get
			Return Me._PercentProject
		End Get
		Set
			' Equals compares exact binary values with no tolerance. Writing 12.5 over 12.5 is no
			' change, but 12.5 over 12.50000001 is a change and raises both events.
			If (Me._PercentProject.Equals(value) = false) Then
				Me.OnPercentProjectChanging(value)
				Me.SendPropertyChanging
				Me._PercentProject = value
				Me.SendPropertyChanged("PercentProject")
				Me.OnPercentProjectChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Float maps to Double exactly, so no precision is lost on save. The NaN and negative-zero
	''' equality rules of PercentProject apply here too.
	''' </summary>
	<Column(Storage:="_MainMetraj", DbType:="Float")>  _
	Public Property MainMetraj() As Nullable(Of Double)
		Get
			Return Me._MainMetraj
		End Get
		Set
			If (Me._MainMetraj.Equals(value) = false) Then
				Me.OnMainMetrajChanging(value)
				Me.SendPropertyChanging
				Me._MainMetraj = value
				Me.SendPropertyChanged("MainMetraj")
				Me.OnMainMetrajChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) free text. This class keeps no list of allowed values for it.
	''' </summary>
	<Column(Storage:="_LevelJob", DbType:="NVarChar(250)")>  _
	Public Property LevelJob() As String
		Get
			Return Me._LevelJob
		End Get
		Set
			If (String.Equals(Me._LevelJob, value) = false) Then
				Me.OnLevelJobChanging(value)
				Me.SendPropertyChanging
				Me._LevelJob = value
				Me.SendPropertyChanged("LevelJob")
				Me.OnLevelJobChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raw key of the licence type link. On a record read through a data context, reading
	''' BI_ProjectLicType1 once is enough to lock this setter; nothing in this class clears that
	''' state afterwards.
	''' </summary>
	<Column(Storage:="_BI_ProjectLicType", DbType:="Int")>  _
	Public Property BI_ProjectLicType() As Nullable(Of Integer)
		Get
			Return Me._BI_ProjectLicType
		End Get
		Set
			If (Me._BI_ProjectLicType.Equals(value) = false) Then
				' Same rule as for the request type. After BI_ProjectLicType1 is loaded or
				' assigned, only that reference may change the licence type; a different raw value
				' throws here.
				If Me._BI_ProjectLicType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_ProjectLicTypeChanging(value)
				Me.SendPropertyChanging
				Me._BI_ProjectLicType = value
				Me.SendPropertyChanged("BI_ProjectLicType")
				Me.OnBI_ProjectLicTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250), stored separately from the licence type key. Changing either one never
	''' changes the other.
	''' </summary>
	<Column(Storage:="_LiceNo", DbType:="NVarChar(250)")>  _
	Public Property LiceNo() As String
		Get
			Return Me._LiceNo
		End Get
		Set
			If (String.Equals(Me._LiceNo, value) = false) Then
				Me.OnLiceNoChanging(value)
				Me.SendPropertyChanging
				Me._LiceNo = value
				Me.SendPropertyChanged("LiceNo")
				Me.OnLiceNoChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(20), unlike the NChar(10) date columns, so no padding is added on read and up to 20
	''' characters fit.
	''' </summary>
	<Column(Storage:="_LiceDate", DbType:="NVarChar(20)")>  _
	Public Property LiceDate() As String
		Get
			Return Me._LiceDate
		End Get
		Set
			If (String.Equals(Me._LiceDate, value) = false) Then
				Me.OnLiceDateChanging(value)
				Me.SendPropertyChanging
				Me._LiceDate = value
				Me.SendPropertyChanged("LiceDate")
				Me.OnLiceDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing here checks CountFloor against UnderFloor or UnitCount, and negative numbers are
	''' accepted.
	''' </summary>
	<Column(Storage:="_CountFloor", DbType:="Int")>  _
	Public Property CountFloor() As Nullable(Of Integer)
		Get
			Return Me._CountFloor
		End Get
		Set
			If (Me._CountFloor.Equals(value) = false) Then
				' A hook body that throws here, for instance on a negative count, stops the write
				' before any notice is sent. Without a body, -2 is stored as given.
				Me.OnCountFloorChanging(value)
				Me.SendPropertyChanging
				Me._CountFloor = value
				Me.SendPropertyChanged("CountFloor")
				Me.OnCountFloorChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text compared ordinally, with no normalising of spaces or letter case.
	''' </summary>
	<Column(Storage:="_RegPlak", DbType:="NVarChar(250)")>  _
	Public Property RegPlak() As String
		Get
			Return Me._RegPlak
		End Get
		Set
			If (String.Equals(Me._RegPlak, value) = false) Then
				Me.OnRegPlakChanging(value)
				Me.SendPropertyChanging
				Me._RegPlak = value
				Me.SendPropertyChanged("RegPlak")
				Me.OnRegPlakChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raw key of the region link. Worked case: a record loaded with BI_Region 2 whose BI_Region1
	''' was just read. Writing 2 here passes because the values match, writing 4 throws, and
	''' assigning the region row with ID 4 to BI_Region1 moves the key to 4.
	''' </summary>
	<Column(Storage:="_BI_Region", DbType:="Int")>  _
	Public Property BI_Region() As Nullable(Of Integer)
		Get
			' The Int key alone. Reading it gives no way to tell whether BI_Region1 has been
			' loaded, and so whether the setter below will accept a new value.
			Return Me._BI_Region
		End Get
		Set
			If (Me._BI_Region.Equals(value) = false) Then
				' After BI_Region1 is loaded or assigned, a different key throws here. Move the
				' record to another region through BI_Region1, which keeps the key and the
				' lookup's ProjectNIDs in step.
				If Me._BI_Region1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_RegionChanging(value)
				Me.SendPropertyChanging
				Me._BI_Region = value
				Me.SendPropertyChanged("BI_Region")
				Me.OnBI_RegionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int with no range check, so any whole number, including zero or a negative, is stored.
	''' </summary>
	<Column(Storage:="_YearWork", DbType:="Int")>  _
	Public Property YearWork() As Nullable(Of Integer)
		Get
			Return Me._YearWork
		End Get
		Set
			If (Me._YearWork.Equals(value) = false) Then
				Me.OnYearWorkChanging(value)
				Me.SendPropertyChanging
				Me._YearWork = value
				Me.SendPropertyChanged("YearWork")
				Me.OnYearWorkChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key. The BI_GroupProjectType1 setter copies the lookup row's ID into this Short
	''' field, so that copy succeeds only for IDs in the Short range.
	''' </summary>
	<Column(Storage:="_BI_GroupProjectType", DbType:="SmallInt")>  _
	Public Property BI_GroupProjectType() As Nullable(Of Short)
		Get
			Return Me._BI_GroupProjectType
		End Get
		Set
			If (Me._BI_GroupProjectType.Equals(value) = false) Then
				' Guarded like the other lookup keys. Once BI_GroupProjectType1 holds a value,
				' change the group through that reference, or this setter throws.
				If Me._BI_GroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_GroupProjectTypeChanging(value)
				Me.SendPropertyChanging
				Me._BI_GroupProjectType = value
				Me.SendPropertyChanged("BI_GroupProjectType")
				Me.OnBI_GroupProjectTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Modifier and ModifiedDate are set independently. Nothing here stamps either one when another
	''' column changes.
	''' </summary>
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.OnModifierChanging(value)
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
				' Runs only after a real change. Writing the same modifier number again skips this
				' hook and both events.
				Me.OnModifierChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed width. A shorter value is stored padded with spaces and comes back that
	''' way, so "ABC" reads back as "ABC" followed by seven spaces. Writing the unpadded "ABC" again
	''' then counts as a change under the ordinal comparison.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			' On a row read from the database this returns the padded text. On a record not yet
			' reloaded it returns the string as last assigned, which may be shorter than 10
			' characters.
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
	
	''' <summary>
	''' Creator is not filled on insert by this class, so it stays Nothing unless the caller sets
	''' it.
	''' </summary>
	<Column(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Nullable(Of Integer)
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
	
	''' <summary>
	''' Fixed width like ModifiedDate. Values come back padded to 10 characters, and comparing them
	''' with unpadded text finds a difference.
	''' </summary>
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	''' <summary>
	''' Nullable Equals on Decimal compares the numeric value, so 8 and 8.0 count as the same key
	''' and writing one over the other does nothing.
	''' </summary>
	<Column(Storage:="_ProjectNIDHistory", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDHistory() As Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDHistory
		End Get
		Set
			If (Me._ProjectNIDHistory.Equals(value) = false) Then
				' ProjectNIDHistory is the key behind ProjectNIDHistory1. Once that reference is
				' loaded or assigned, a different number here throws instead of leaving the two
				' pointing at different history rows.
				If Me._ProjectNIDHistory1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnProjectNIDHistoryChanging(value)
				Me.SendPropertyChanging
				Me._ProjectNIDHistory = value
				Me.SendPropertyChanged("ProjectNIDHistory")
				Me.OnProjectNIDHistoryChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int key paired with BI_EsRegion1. BI_Region is a separate key with its own reference, and
	''' neither key's setter touches the other.
	''' </summary>
	<Column(Storage:="_BI_EsRegion", DbType:="Int")>  _
	Public Property BI_EsRegion() As Nullable(Of Integer)
		Get
			Return Me._BI_EsRegion
		End Get
		Set
			If (Me._BI_EsRegion.Equals(value) = false) Then
				' Once BI_EsRegion1 is loaded or assigned, only that reference may change this
				' key. The association setter writes the field directly and skips this check.
				If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_EsRegionChanging(value)
				Me.SendPropertyChanging
				Me._BI_EsRegion = value
				Me.SendPropertyChanged("BI_EsRegion")
				Me.OnBI_EsRegionChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(2500), wider than most text columns here. Nothing in this class checks the length
	''' before save.
	''' </summary>
	<Column(Storage:="_StructureType", DbType:="NVarChar(2500)")>  _
	Public Property StructureType() As String
		Get
			Return Me._StructureType
		End Get
		Set
			If (String.Equals(Me._StructureType, value) = false) Then
				Me.OnStructureTypeChanging(value)
				Me.SendPropertyChanging
				Me._StructureType = value
				Me.SendPropertyChanged("StructureType")
				Me.OnStructureTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt status key. A refused write throws before OnMW_ProjectStatuseChanging and
	''' SendPropertyChanging, so a failed status change leaves no trace in the events or the field.
	''' </summary>
	<Column(Storage:="_MW_ProjectStatuse", DbType:="SmallInt")>  _
	Public Property MW_ProjectStatuse() As Nullable(Of Short)
		Get
			Return Me._MW_ProjectStatuse
		End Get
		Set
			If (Me._MW_ProjectStatuse.Equals(value) = false) Then
				' The status key is locked the same way. After MW_ProjectStatuse1 is read or set,
				' status changes must go through it or this throws.
				If Me._MW_ProjectStatuse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_ProjectStatuseChanging(value)
				Me.SendPropertyChanging
				Me._MW_ProjectStatuse = value
				Me.SendPropertyChanged("MW_ProjectStatuse")
				Me.OnMW_ProjectStatuseChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10): a value shorter than 10 characters is returned with trailing spaces, so trim
	''' before comparing with user input.
	''' </summary>
	<Column(Storage:="_RegisterDate", DbType:="NChar(10)")>  _
	Public Property RegisterDate() As String
		Get
			Return Me._RegisterDate
		End Get
		Set
			If (String.Equals(Me._RegisterDate, value) = false) Then
				Me.OnRegisterDateChanging(value)
				Me.SendPropertyChanging
				Me._RegisterDate = value
				Me.SendPropertyChanged("RegisterDate")
				Me.OnRegisterDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10), padded on read like the other date columns of this width. RequestDate and
	''' RegisterDate are separate columns, and nothing here keeps them in any order.
	''' </summary>
	<Column(Storage:="_RequestDate", DbType:="NChar(10)")>  _
	Public Property RequestDate() As String
		Get
			Return Me._RequestDate
		End Get
		Set
			If (String.Equals(Me._RequestDate, value) = false) Then
				Me.OnRequestDateChanging(value)
				Me.SendPropertyChanging
				Me._RequestDate = value
				Me.SendPropertyChanged("RequestDate")
				Me.OnRequestDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key. The refusal below happens before the Changing hook and SendPropertyChanging,
	''' so a refused write leaves the field, the events and the tracked state exactly as they were.
	''' </summary>
	<Column(Storage:="_MW_SysProjectNID", DbType:="SmallInt")>  _
	Public Property MW_SysProjectNID() As Nullable(Of Short)
		Get
			Return Me._MW_SysProjectNID
		End Get
		Set
			If (Me._MW_SysProjectNID.Equals(value) = false) Then
				' Once MW_SysProjectNID1 holds a value, a different key here throws
				' ForeignKeyReferenceAlreadyHasValueException.
				If Me._MW_SysProjectNID1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_SysProjectNIDChanging(value)
				Me.SendPropertyChanging
				Me._MW_SysProjectNID = value
				Me.SendPropertyChanged("MW_SysProjectNID")
				Me.OnMW_SysProjectNIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Up to 4000 characters; no length check happens in this class.
	''' </summary>
	<Column(Storage:="_SysProjectNIDInfo", DbType:="NVarChar(4000)")>  _
	Public Property SysProjectNIDInfo() As String
		Get
			Return Me._SysProjectNIDInfo
		End Get
		Set
			If (String.Equals(Me._SysProjectNIDInfo, value) = false) Then
				Me.OnSysProjectNIDInfoChanging(value)
				Me.SendPropertyChanging
				Me._SysProjectNIDInfo = value
				Me.SendPropertyChanged("SysProjectNIDInfo")
				Me.OnSysProjectNIDInfoChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX), so no practical length limit applies to this column.
	''' </summary>
	<Column(Storage:="_CommentUser", DbType:="NVarChar(MAX)")>  _
	Public Property CommentUser() As String
		Get
			Return Me._CommentUser
		End Get
		Set
			If (String.Equals(Me._CommentUser, value) = false) Then
				Me.OnCommentUserChanging(value)
				Me.SendPropertyChanging
				Me._CommentUser = value
				Me.SendPropertyChanged("CommentUser")
				Me.OnCommentUserChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX), like CommentUser.
	''' </summary>
	<Column(Storage:="_LastSystemChange", DbType:="NVarChar(MAX)")>  _
	Public Property LastSystemChange() As String
		Get
			Return Me._LastSystemChange
		End Get
		Set
			If (String.Equals(Me._LastSystemChange, value) = false) Then
				Me.OnLastSystemChangeChanging(value)
				Me.SendPropertyChanging
				Me._LastSystemChange = value
				Me.SendPropertyChanged("LastSystemChange")
				Me.OnLastSystemChangeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(4000), the same width as SysProjectNIDInfo. Nothing in this class ties it to
	''' MW_ProjectStatuse or to any other column.
	''' </summary>
	<Column(Storage:="_ArchiveComment", DbType:="NVarChar(4000)")>  _
	Public Property ArchiveComment() As String
		Get
			Return Me._ArchiveComment
		End Get
		Set
			If (String.Equals(Me._ArchiveComment, value) = false) Then
				Me.OnArchiveCommentChanging(value)
				Me.SendPropertyChanging
				Me._ArchiveComment = value
				Me.SendPropertyChanged("ArchiveComment")
				Me.OnArchiveCommentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(20), unpadded on read, like LiceDate.
	''' </summary>
	<Column(Storage:="_FinalDate", DbType:="NVarChar(20)")>  _
	Public Property FinalDate() As String
		Get
			Return Me._FinalDate
		End Get
		Set
			If (String.Equals(Me._FinalDate, value) = false) Then
				Me.OnFinalDateChanging(value)
				Me.SendPropertyChanging
				Me._FinalDate = value
				Me.SendPropertyChanged("FinalDate")
				Me.OnFinalDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key. The unsaved Extra_MW_ValidationForOffice in the other part of this class is
	''' not updated when this changes.
	''' </summary>
	<Column(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				' Validation state follows the same rule. Change it through MW_Validation1 once
				' that reference has been loaded or assigned, or this setter throws.
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_ValidationChanging(value)
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
				Me.OnMW_ValidationChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(2500). Changing this text does not change MW_Validation, and changing MW_Validation
	''' does not change this.
	''' </summary>
	<Column(Storage:="_ValidationComment", DbType:="NVarChar(2500)")>  _
	Public Property ValidationComment() As String
		Get
			Return Me._ValidationComment
		End Get
		Set
			If (String.Equals(Me._ValidationComment, value) = false) Then
				Me.OnValidationCommentChanging(value)
				Me.SendPropertyChanging
				Me._ValidationComment = value
				Me.SendPropertyChanged("ValidationComment")
				Me.OnValidationCommentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text, so leading zeros and separators are kept exactly as typed.
	''' </summary>
	<Column(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")>  _
	Public Property MemberShipESNo() As String
		Get
			Return Me._MemberShipESNo
		End Get
		Set
			If (String.Equals(Me._MemberShipESNo, value) = false) Then
				Me.OnMemberShipESNoChanging(value)
				Me.SendPropertyChanging
				Me._MemberShipESNo = value
				Me.SendPropertyChanged("MemberShipESNo")
				Me.OnMemberShipESNoChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds a name as text. Nothing in this class refreshes it when MemberCore changes, so the
	''' stored name and the stored MemberCore number can disagree.
	''' </summary>
	<Column(Storage:="_MeberCoreFullName", DbType:="NVarChar(250)")>  _
	Public Property MeberCoreFullName() As String
		Get
			Return Me._MeberCoreFullName
		End Get
		Set
			If (String.Equals(Me._MeberCoreFullName, value) = false) Then
				Me.OnMeberCoreFullNameChanging(value)
				Me.SendPropertyChanging
				Me._MeberCoreFullName = value
				Me.SendPropertyChanged("MeberCoreFullName")
				Me.OnMeberCoreFullNameChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the lookup keys, this class declares no association on MemberCore, so no guard
	''' applies and the number is stored as given. The 36-digit column allows more digits than
	''' Decimal can hold.
	''' </summary>
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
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
	''' Independent of CountFloor; no relation between the two is enforced here.
	''' </summary>
	<Column(Storage:="_UnderFloor", DbType:="Int")>  _
	Public Property UnderFloor() As Nullable(Of Integer)
		Get
			Return Me._UnderFloor
		End Get
		Set
			If (Me._UnderFloor.Equals(value) = false) Then
				Me.OnUnderFloorChanging(value)
				Me.SendPropertyChanging
				Me._UnderFloor = value
				Me.SendPropertyChanged("UnderFloor")
				Me.OnUnderFloorChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key guarded by MW_FloorType1. No relation to CountFloor or UnderFloor is kept by
	''' this class.
	''' </summary>
	<Column(Storage:="_MW_FloorType", DbType:="SmallInt")>  _
	Public Property MW_FloorType() As Nullable(Of Short)
		Get
			Return Me._MW_FloorType
		End Get
		Set
			If (Me._MW_FloorType.Equals(value) = false) Then
				' After MW_FloorType1 is loaded or assigned, a different floor type key throws
				' here.
				If Me._MW_FloorType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_FloorTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_FloorType = value
				Me.SendPropertyChanged("MW_FloorType")
				Me.OnMW_FloorTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' A date-like value held as NVarChar(250), much wider than the NChar(10) date columns and not
	''' padded on read.
	''' </summary>
	<Column(Storage:="_PrintMemberDate", DbType:="NVarChar(250)")>  _
	Public Property PrintMemberDate() As String
		Get
			Return Me._PrintMemberDate
		End Get
		Set
			If (String.Equals(Me._PrintMemberDate, value) = false) Then
				Me.OnPrintMemberDateChanging(value)
				Me.SendPropertyChanging
				Me._PrintMemberDate = value
				Me.SendPropertyChanged("PrintMemberDate")
				Me.OnPrintMemberDateChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Separate from NID. Nothing in this class copies NID into this column when NID changes, or
	''' the reverse.
	''' </summary>
	<Column(Storage:="_PreNID", DbType:="NVarChar(250)")>  _
	Public Property PreNID() As String
		Get
			Return Me._PreNID
		End Get
		Set
			If (String.Equals(Me._PreNID, value) = false) Then
				Me.OnPreNIDChanging(value)
				Me.SendPropertyChanging
				Me._PreNID = value
				Me.SendPropertyChanged("PreNID")
				Me.OnPreNIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Whole numbers only, like TotalMetraj; a fractional value is rounded to even on conversion.
	''' </summary>
	<Column(Storage:="_UnderMetraj", DbType:="Int")>  _
	Public Property UnderMetraj() As Nullable(Of Integer)
		Get
			Return Me._UnderMetraj
		End Get
		Set
			If (Me._UnderMetraj.Equals(value) = false) Then
				Me.OnUnderMetrajChanging(value)
				Me.SendPropertyChanging
				Me._UnderMetraj = value
				Me.SendPropertyChanged("UnderMetraj")
				Me.OnUnderMetrajChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250), separate from OwnerFullName. Neither setter copies into the other.
	''' </summary>
	<Column(Storage:="_OwnerLawyerName", DbType:="NVarChar(250)")>  _
	Public Property OwnerLawyerName() As String
		Get
			Return Me._OwnerLawyerName
		End Get
		Set
			If (String.Equals(Me._OwnerLawyerName, value) = false) Then
				Me.OnOwnerLawyerNameChanging(value)
				Me.SendPropertyChanging
				Me._OwnerLawyerName = value
				Me.SendPropertyChanged("OwnerLawyerName")
				Me.OnOwnerLawyerNameChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int, unchecked: zero and negative numbers are stored as given.
	''' </summary>
	<Column(Storage:="_UnitCount", DbType:="Int")>  _
	Public Property UnitCount() As Nullable(Of Integer)
		Get
			Return Me._UnitCount
		End Get
		Set
			If (Me._UnitCount.Equals(value) = false) Then
				Me.OnUnitCountChanging(value)
				Me.SendPropertyChanging
				Me._UnitCount = value
				Me.SendPropertyChanged("UnitCount")
				Me.OnUnitCountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' No association is declared here for MemberCoreAgent, so this setter has no reference guard.
	''' The agent name shown to users lives in the unsaved Extra_MeberCoreAgentFullName, not in this
	''' column.
	''' </summary>
	<Column(Storage:="_MemberCoreAgent", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreAgent() As Nullable(Of Decimal)
		Get
			Return Me._MemberCoreAgent
		End Get
		Set
			If (Me._MemberCoreAgent.Equals(value) = false) Then
				Me.OnMemberCoreAgentChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreAgent = value
				Me.SendPropertyChanged("MemberCoreAgent")
				Me.OnMemberCoreAgentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text, not DateTime, of up to 250 characters. This, MemberCoreAgentUser and
	''' MemberCoreAgentPrint are not stamped when MemberCoreAgent changes; each is written only by
	''' its own setter.
	''' </summary>
	<Column(Storage:="_MemberCoreAgentDateTime", DbType:="NVarChar(250)")>  _
	Public Property MemberCoreAgentDateTime() As String
		Get
			Return Me._MemberCoreAgentDateTime
		End Get
		Set
			If (String.Equals(Me._MemberCoreAgentDateTime, value) = false) Then
				Me.OnMemberCoreAgentDateTimeChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreAgentDateTime = value
				Me.SendPropertyChanged("MemberCoreAgentDateTime")
				Me.OnMemberCoreAgentDateTimeChanged
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCoreAgentUser", DbType:="NVarChar(250)")>  _
	Public Property MemberCoreAgentUser() As String
		Get
			Return Me._MemberCoreAgentUser
		End Get
		Set
			If (String.Equals(Me._MemberCoreAgentUser, value) = false) Then
				Me.OnMemberCoreAgentUserChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreAgentUser = value
				Me.SendPropertyChanged("MemberCoreAgentUser")
				Me.OnMemberCoreAgentUserChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free text of up to 250 characters. Nothing here limits it to a fixed set of values.
	''' </summary>
	<Column(Storage:="_MemberCoreAgentPrint", DbType:="NVarChar(250)")>  _
	Public Property MemberCoreAgentPrint() As String
		Get
			Return Me._MemberCoreAgentPrint
		End Get
		Set
			If (String.Equals(Me._MemberCoreAgentPrint, value) = false) Then
				Me.OnMemberCoreAgentPrintChanging(value)
				Me.SendPropertyChanging
				Me._MemberCoreAgentPrint = value
				Me.SendPropertyChanged("MemberCoreAgentPrint")
				Me.OnMemberCoreAgentPrintChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(2500); compared ordinally like every other string column here.
	''' </summary>
	<Column(Storage:="_ConfirmToPaySupp", DbType:="NVarChar(2500)")>  _
	Public Property ConfirmToPaySupp() As String
		Get
			Return Me._ConfirmToPaySupp
		End Get
		Set
			If (String.Equals(Me._ConfirmToPaySupp, value) = false) Then
				Me.OnConfirmToPaySuppChanging(value)
				Me.SendPropertyChanging
				Me._ConfirmToPaySupp = value
				Me.SendPropertyChanged("ConfirmToPaySupp")
				Me.OnConfirmToPaySuppChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int key guarded by BI_ProjectNIDSource1. On a new record never linked, setting 2 and then
	''' Nothing both succeed. The first assignment of BI_ProjectNIDSource1, even of Nothing, locks
	''' this setter.
	''' </summary>
	<Column(Storage:="_BI_ProjectNIDSource", DbType:="Int")>  _
	Public Property BI_ProjectNIDSource() As Nullable(Of Integer)
		Get
			Return Me._BI_ProjectNIDSource
		End Get
		Set
			If (Me._BI_ProjectNIDSource.Equals(value) = false) Then
				' Once BI_ProjectNIDSource1 holds a value, a different source key throws here.
				If Me._BI_ProjectNIDSource1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_ProjectNIDSourceChanging(value)
				Me.SendPropertyChanging
				Me._BI_ProjectNIDSource = value
				Me.SendPropertyChanged("BI_ProjectNIDSource")
				Me.OnBI_ProjectNIDSourceChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' HParam and WParam are free text up to 250 characters; no number format is checked here.
	''' </summary>
	<Column(Storage:="_HParam", DbType:="NVarChar(250)")>  _
	Public Property HParam() As String
		Get
			Return Me._HParam
		End Get
		Set
			If (String.Equals(Me._HParam, value) = false) Then
				Me.OnHParamChanging(value)
				Me.SendPropertyChanging
				Me._HParam = value
				Me.SendPropertyChanged("HParam")
				Me.OnHParamChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) like HParam. Nothing here pairs the two or checks one against the other.
	''' </summary>
	<Column(Storage:="_WParam", DbType:="NVarChar(250)")>  _
	Public Property WParam() As String
		Get
			Return Me._WParam
		End Get
		Set
			If (String.Equals(Me._WParam, value) = false) Then
				Me.OnWParamChanging(value)
				Me.SendPropertyChanging
				Me._WParam = value
				Me.SendPropertyChanged("WParam")
				Me.OnWParamChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt key. This setter accepts any Short or Nothing; only the MW_CraneInclude1 setter
	''' ties the value to a lookup row.
	''' </summary>
	<Column(Storage:="_MW_CraneInclude", DbType:="SmallInt")>  _
	Public Property MW_CraneInclude() As Nullable(Of Short)
		Get
			Return Me._MW_CraneInclude
		End Get
		Set
			If (Me._MW_CraneInclude.Equals(value) = false) Then
				' Once MW_CraneInclude1 holds a value, a different key throws here.
				If Me._MW_CraneInclude1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnMW_CraneIncludeChanging(value)
				Me.SendPropertyChanging
				Me._MW_CraneInclude = value
				Me.SendPropertyChanged("MW_CraneInclude")
				Me.OnMW_CraneIncludeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(2500); nothing in this class checks the length before save.
	''' </summary>
	<Column(Storage:="_PlanComment", DbType:="NVarChar(2500)")>  _
	Public Property PlanComment() As String
		Get
			Return Me._PlanComment
		End Get
		Set
			If (String.Equals(Me._PlanComment, value) = false) Then
				Me.OnPlanCommentChanging(value)
				Me.SendPropertyChanging
				Me._PlanComment = value
				Me.SendPropertyChanged("PlanComment")
				Me.OnPlanCommentChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain Decimal(36,0) value with no association in this class, so nothing here checks that
	''' it matches another row.
	''' </summary>
	<Column(Storage:="_ExtraID", DbType:="Decimal(36,0)")>  _
	Public Property ExtraID() As Nullable(Of Decimal)
		Get
			Return Me._ExtraID
		End Get
		Set
			If (Me._ExtraID.Equals(value) = false) Then
				Me.OnExtraIDChanging(value)
				Me.SendPropertyChanging
				Me._ExtraID = value
				Me.SendPropertyChanged("ExtraID")
				Me.OnExtraIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Float column with no unit or range check. Nothing and 0 are different values under Nullable
	''' Equals.
	''' </summary>
	<Column(Storage:="_Depth", DbType:="Float")>  _
	Public Property Depth() As Nullable(Of Double)
		Get
			Return Me._Depth
		End Get
		Set
			If (Me._Depth.Equals(value) = false) Then
				Me.OnDepthChanging(value)
				Me.SendPropertyChanging
				Me._Depth = value
				Me.SendPropertyChanged("Depth")
				Me.OnDepthChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same rules as Depth: Nothing differs from 0, and NaN or negative zero over its twin is no
	''' change.
	''' </summary>
	<Column(Storage:="_WidthDef", DbType:="Float")>  _
	Public Property WidthDef() As Nullable(Of Double)
		Get
			Return Me._WidthDef
		End Get
		Set
			If (Me._WidthDef.Equals(value) = false) Then
				Me.OnWidthDefChanging(value)
				Me.SendPropertyChanging
				Me._WidthDef = value
				Me.SendPropertyChanged("WidthDef")
				Me.OnWidthDefChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as text up to 250 characters, so leading zeros survive. No check digit or length is
	''' verified here.
	''' </summary>
	<Column(Storage:="_NationalCode", DbType:="NVarChar(250)")>  _
	Public Property NationalCode() As String
		Get
			Return Me._NationalCode
		End Get
		Set
			If (String.Equals(Me._NationalCode, value) = false) Then
				Me.OnNationalCodeChanging(value)
				Me.SendPropertyChanging
				Me._NationalCode = value
				Me.SendPropertyChanged("NationalCode")
				Me.OnNationalCodeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column keeps no fraction. A value of 12.6 set here stays 12.6 in memory but does not
	''' come back as 12.6 after a save and reload. Decimal.Equals also ignores trailing zeros, so
	''' writing 5.0 over 5 records no change.
	''' </summary>
	<Column(Storage:="_SUMSoleh", DbType:="Decimal(18,0)")>  _
	Public Property SUMSoleh() As Nullable(Of Decimal)
		Get
			Return Me._SUMSoleh
		End Get
		Set
			If (Me._SUMSoleh.Equals(value) = false) Then
				Me.OnSUMSolehChanging(value)
				Me.SendPropertyChanging
				Me._SUMSoleh = value
				Me.SendPropertyChanged("SUMSoleh")
				Me.OnSUMSolehChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,0) like SUMSoleh: whole numbers only, up to 18 digits.
	''' </summary>
	<Column(Storage:="_SUMSolehOthre", DbType:="Decimal(18,0)")>  _
	Public Property SUMSolehOthre() As Nullable(Of Decimal)
		Get
			Return Me._SUMSolehOthre
		End Get
		Set
			If (Me._SUMSolehOthre.Equals(value) = false) Then
				Me.OnSUMSolehOthreChanging(value)
				Me.SendPropertyChanging
				Me._SUMSolehOthre = value
				Me.SendPropertyChanged("SUMSolehOthre")
				Me.OnSUMSolehOthreChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Not recalculated from ProjectNIDCoffInfos; the count is stored as assigned and can differ
	''' from the set's size.
	''' </summary>
	<Column(Storage:="_ProjectNIDCoffCount", DbType:="Int")>  _
	Public Property ProjectNIDCoffCount() As Nullable(Of Integer)
		Get
			Return Me._ProjectNIDCoffCount
		End Get
		Set
			If (Me._ProjectNIDCoffCount.Equals(value) = false) Then
				Me.OnProjectNIDCoffCountChanging(value)
				Me.SendPropertyChanging
				Me._ProjectNIDCoffCount = value
				Me.SendPropertyChanged("ProjectNIDCoffCount")
				Me.OnProjectNIDCoffCountChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(250) text, independent of ProjectNIDCoffCount and of the ProjectNIDCoffInfos child
	''' set.
	''' </summary>
	<Column(Storage:="_LetterNOCoff", DbType:="NVarChar(250)")>  _
	Public Property LetterNOCoff() As String
		Get
			Return Me._LetterNOCoff
		End Get
		Set
			If (String.Equals(Me._LetterNOCoff, value) = false) Then
				Me.OnLetterNOCoffChanging(value)
				Me.SendPropertyChanging
				Me._LetterNOCoff = value
				Me.SendPropertyChanged("LetterNOCoff")
				Me.OnLetterNOCoffChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' BigInt maps to Long one to one, so the full 64-bit range round-trips without conversion.
	''' </summary>
	<Column(Storage:="_DEMIS_BULD_ID", DbType:="BigInt")>  _
	Public Property DEMIS_BULD_ID() As Nullable(Of Long)
		Get
			Return Me._DEMIS_BULD_ID
		End Get
		Set
			' Nullable(Of Long).Equals treats 0 and Nothing as different, so 0 over Nothing is a
			' change, and so is Nothing over 0.
			If (Me._DEMIS_BULD_ID.Equals(value) = false) Then
				Me.OnDEMIS_BULD_IDChanging(value)
				Me.SendPropertyChanging
				Me._DEMIS_BULD_ID = value
				Me.SendPropertyChanged("DEMIS_BULD_ID")
				Me.OnDEMIS_BULD_IDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' An ordinary NVarChar(250) column; its setter follows the same hook and event order as the
	''' others.
	''' </summary>
	<Column(Storage:="_t_taeid_salahiat_old", DbType:="NVarChar(250)")>  _
	Public Property t_taeid_salahiat_old() As String
		Get
			Return Me._t_taeid_salahiat_old
		End Get
		Set
			If (String.Equals(Me._t_taeid_salahiat_old, value) = false) Then
				Me.Ont_taeid_salahiat_oldChanging(value)
				Me.SendPropertyChanging
				Me._t_taeid_salahiat_old = value
				Me.SendPropertyChanged("t_taeid_salahiat_old")
				Me.Ont_taeid_salahiat_oldChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Also NChar(10), so a short value such as "Y" reads back as "Y" followed by nine spaces.
	''' </summary>
	<Column(Storage:="_RegisterInOffice", DbType:="NChar(10)")>  _
	Public Property RegisterInOffice() As String
		Get
			Return Me._RegisterInOffice
		End Get
		Set
			If (String.Equals(Me._RegisterInOffice, value) = false) Then
				Me.OnRegisterInOfficeChanging(value)
				Me.SendPropertyChanging
				Me._RegisterInOffice = value
				Me.SendPropertyChanged("RegisterInOffice")
				Me.OnRegisterInOfficeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' No association is declared for ProjectParentID in this class. Nothing stops it from pointing
	''' at this record's own ID or from forming a loop.
	''' </summary>
	<Column(Storage:="_ProjectParentID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectParentID() As Nullable(Of Decimal)
		Get
			Return Me._ProjectParentID
		End Get
		Set
			If (Me._ProjectParentID.Equals(value) = false) Then
				Me.OnProjectParentIDChanging(value)
				Me.SendPropertyChanging
				Me._ProjectParentID = value
				Me.SendPropertyChanged("ProjectParentID")
				Me.OnProjectParentIDChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int key of the invalidity reason link. Nothing here sets or clears it when MW_Validation
	''' changes, so a valid record can still carry a reason key.
	''' </summary>
	<Column(Storage:="_BI_UnValidProjectNIDReason", DbType:="Int")>  _
	Public Property BI_UnValidProjectNIDReason() As Nullable(Of Integer)
		Get
			Return Me._BI_UnValidProjectNIDReason
		End Get
		Set
			If (Me._BI_UnValidProjectNIDReason.Equals(value) = false) Then
				' Once BI_UnValidProjectNIDReason1 holds a value, a different reason key throws
				' here. Clearing the reason then also has to go through that reference, by setting
				' it to Nothing.
				If Me._BI_UnValidProjectNIDReason1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.OnBI_UnValidProjectNIDReasonChanging(value)
				Me.SendPropertyChanging
				Me._BI_UnValidProjectNIDReason = value
				Me.SendPropertyChanged("BI_UnValidProjectNIDReason")
				Me.OnBI_UnValidProjectNIDReasonChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' Children point here through their ProjectNID column, which holds this record's ID. A new
	''' record has ID 0 until inserted, so link children through this set or through their
	''' ProjectNID1, not by copying ID into them before saving.
	''' </summary>
	<Association(Name:="ProjectNID_MemberCoreActivityFreeExceptionTemplate", Storage:="_MemberCoreActivityFreeExceptionTemplates", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivityFreeExceptionTemplates() As EntitySet(Of MemberCoreActivityFreeExceptionTemplate)
		Get
			Return Me._MemberCoreActivityFreeExceptionTemplates
		End Get
		Set
			' Assign replaces the contents of the existing set instead of swapping in another set
			' object. The attach and detach callbacks wired in the constructor therefore keep
			' running for every child added or removed.
			Me._MemberCoreActivityFreeExceptionTemplates.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' No IsForeignKey flag here, unlike the 13 reference associations further down. This record is
	''' the parent side, and the key lives in each child's ProjectNID column.
	''' </summary>
	<Association(Name:="ProjectNID_MemberCoreConfirmNID", Storage:="_MemberCoreConfirmNIDs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreConfirmNIDs() As EntitySet(Of MemberCoreConfirmNID)
		Get
			' The getter hands back the same set object on every call, so code that keeps a
			' reference to it sees children added or removed later.
			Return Me._MemberCoreConfirmNIDs
		End Get
		Set
			Me._MemberCoreConfirmNIDs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreInMissionDetail", Storage:="_MemberCoreInMissionDetails", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreInMissionDetails() As EntitySet(Of MemberCoreInMissionDetail)
		Get
			Return Me._MemberCoreInMissionDetails
		End Get
		Set
			Me._MemberCoreInMissionDetails.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Association names follow ProjectNID_ plus the child type, and Storage names the field built
	''' in the constructor. Both are strings, so renaming a field without updating Storage fails
	''' when the mapping is read at run time, not at compile time.
	''' </summary>
	<Association(Name:="ProjectNID_EvvilinPrintForm", Storage:="_EvvilinPrintForms", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property EvvilinPrintForms() As EntitySet(Of EvvilinPrintForm)
		Get
			Return Me._EvvilinPrintForms
		End Get
		Set
			Me._EvvilinPrintForms.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OtherMemberCoreActivity", Storage:="_OtherMemberCoreActivities", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OtherMemberCoreActivities() As EntitySet(Of OtherMemberCoreActivity)
		Get
			Return Me._OtherMemberCoreActivities
		End Get
		Set
			Me._OtherMemberCoreActivities.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Moving a child between projects: Add on the new project's set runs that project's attach
	''' method, which hands the child the new parent through ProjectNID1.
	''' </summary>
	<Association(Name:="ProjectNID_ProjectNIDCommentLog", Storage:="_ProjectNIDCommentLogs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDCommentLogs() As EntitySet(Of ProjectNIDCommentLog)
		Get
			Return Me._ProjectNIDCommentLogs
		End Get
		Set
			Me._ProjectNIDCommentLogs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDExtraInformation", Storage:="_ProjectNIDExtraInformations", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDExtraInformations() As EntitySet(Of ProjectNIDExtraInformation)
		Get
			Return Me._ProjectNIDExtraInformations
		End Get
		Set
			Me._ProjectNIDExtraInformations.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDReport", Storage:="_ProjectNIDReports", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDReports() As EntitySet(Of ProjectNIDReport)
		Get
			Return Me._ProjectNIDReports
		End Get
		Set
			Me._ProjectNIDReports.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDSettingUser", Storage:="_ProjectNIDSettingUsers", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDSettingUsers() As EntitySet(Of ProjectNIDSettingUser)
		Get
			Return Me._ProjectNIDSettingUsers
		End Get
		Set
			Me._ProjectNIDSettingUsers.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectStructureType", Storage:="_ProjectStructureTypes", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectStructureTypes() As EntitySet(Of ProjectStructureType)
		Get
			Return Me._ProjectStructureTypes
		End Get
		Set
			Me._ProjectStructureTypes.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_TaskTemplateExtra", Storage:="_TaskTemplateExtras", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property TaskTemplateExtras() As EntitySet(Of TaskTemplateExtra)
		Get
			Return Me._TaskTemplateExtras
		End Get
		Set
			Me._TaskTemplateExtras.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectIdentity", Storage:="_ProjectIdentities", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectIdentities() As EntitySet(Of ProjectIdentity)
		Get
			Return Me._ProjectIdentities
		End Get
		Set
			Me._ProjectIdentities.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OfficeRequest", Storage:="_OfficeRequests", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OfficeRequests() As EntitySet(Of OfficeRequest)
		Get
			Return Me._OfficeRequests
		End Get
		Set
			Me._OfficeRequests.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OfficeRequestMemberCore", Storage:="_OfficeRequestMemberCores", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OfficeRequestMemberCores() As EntitySet(Of OfficeRequestMemberCore)
		Get
			Return Me._OfficeRequestMemberCores
		End Get
		Set
			Me._OfficeRequestMemberCores.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_DisjunctionProjectNID", Storage:="_DisjunctionProjectNIDs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property DisjunctionProjectNIDs() As EntitySet(Of DisjunctionProjectNID)
		Get
			Return Me._DisjunctionProjectNIDs
		End Get
		Set
			Me._DisjunctionProjectNIDs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OwnerProjectNID", Storage:="_OwnerProjectNIDs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OwnerProjectNIDs() As EntitySet(Of OwnerProjectNID)
		Get
			Return Me._OwnerProjectNIDs
		End Get
		Set
			Me._OwnerProjectNIDs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property CompanyMemberForActivities() As EntitySet(Of CompanyMemberForActivity)
		Get
			Return Me._CompanyMemberForActivities
		End Get
		Set
			Me._CompanyMemberForActivities.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreConfirmToPay", Storage:="_MemberCoreConfirmToPays", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreConfirmToPays() As EntitySet(Of MemberCoreConfirmToPay)
		Get
			Return Me._MemberCoreConfirmToPays
		End Get
		Set
			Me._MemberCoreConfirmToPays.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivityFreeDoc", Storage:="_MemberCoreActivityFreeDocs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivityFreeDocs() As EntitySet(Of MemberCoreActivityFreeDoc)
		Get
			Return Me._MemberCoreActivityFreeDocs
		End Get
		Set
			Me._MemberCoreActivityFreeDocs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_TaskTemplateByProjectReqType", Storage:="_TaskTemplateByProjectReqTypes", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property TaskTemplateByProjectReqTypes() As EntitySet(Of TaskTemplateByProjectReqType)
		Get
			Return Me._TaskTemplateByProjectReqTypes
		End Get
		Set
			Me._TaskTemplateByProjectReqTypes.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivityRequestProjectNIDException", Storage:="_MemberCoreActivityRequestProjectNIDExceptions", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivityRequestProjectNIDExceptions() As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
		Get
			Return Me._MemberCoreActivityRequestProjectNIDExceptions
		End Get
		Set
			Me._MemberCoreActivityRequestProjectNIDExceptions.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_PlanDesignProjectNID", Storage:="_PlanDesignProjectNIDs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property PlanDesignProjectNIDs() As EntitySet(Of PlanDesignProjectNID)
		Get
			Return Me._PlanDesignProjectNIDs
		End Get
		Set
			Me._PlanDesignProjectNIDs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
		Get
			Return Me._MemberCoreTariffSanads
		End Get
		Set
			Me._MemberCoreTariffSanads.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreProjectGift", Storage:="_MemberCoreProjectGifts", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreProjectGifts() As EntitySet(Of MemberCoreProjectGift)
		Get
			Return Me._MemberCoreProjectGifts
		End Get
		Set
			Me._MemberCoreProjectGifts.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs
		End Get
		Set
			Me._MemberCoreActivityLogs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ExceptionFreeCapacityRule", Storage:="_ExceptionFreeCapacityRules", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ExceptionFreeCapacityRules() As EntitySet(Of ExceptionFreeCapacityRule)
		Get
			Return Me._ExceptionFreeCapacityRules
		End Get
		Set
			Me._ExceptionFreeCapacityRules.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
		Get
			Return Me._UserApplicationGasModules
		End Get
		Set
			Me._UserApplicationGasModules.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Counting this set on a tracked record can load it from the database. The stored
	''' ProjectNIDCoffCount column is not consulted and is not updated by the count.
	''' </summary>
	<Association(Name:="ProjectNID_ProjectNIDCoffInfo", Storage:="_ProjectNIDCoffInfos", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDCoffInfos() As EntitySet(Of ProjectNIDCoffInfo)
		Get
			Return Me._ProjectNIDCoffInfos
		End Get
		Set
			Me._ProjectNIDCoffInfos.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreFile", Storage:="_MemberCoreFiles", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreFiles() As EntitySet(Of MemberCoreFile)
		Get
			Return Me._MemberCoreFiles
		End Get
		Set
			Me._MemberCoreFiles.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivityAgent", Storage:="_MemberCoreActivityAgents", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivityAgents() As EntitySet(Of MemberCoreActivityAgent)
		Get
			Return Me._MemberCoreActivityAgents
		End Get
		Set
			Me._MemberCoreActivityAgents.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ExceptionProjectNIDForController", Storage:="_ExceptionProjectNIDForControllers", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ExceptionProjectNIDForControllers() As EntitySet(Of ExceptionProjectNIDForController)
		Get
			Return Me._ExceptionProjectNIDForControllers
		End Get
		Set
			Me._ExceptionProjectNIDForControllers.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_BI_RuleMultiMemberForNID", Storage:="_BI_RuleMultiMemberForNIDs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property BI_RuleMultiMemberForNIDs() As EntitySet(Of BI_RuleMultiMemberForNID)
		Get
			Return Me._BI_RuleMultiMemberForNIDs
		End Get
		Set
			Me._BI_RuleMultiMemberForNIDs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDConfirm", Storage:="_ProjectNIDConfirms", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDConfirms() As EntitySet(Of ProjectNIDConfirm)
		Get
			Return Me._ProjectNIDConfirms
		End Get
		Set
			Me._ProjectNIDConfirms.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OwnerGasRequest", Storage:="_OwnerGasRequests", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OwnerGasRequests() As EntitySet(Of OwnerGasRequest)
		Get
			Return Me._OwnerGasRequests
		End Get
		Set
			Me._OwnerGasRequests.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OwnerRequestAgent", Storage:="_OwnerRequestAgents", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OwnerRequestAgents() As EntitySet(Of OwnerRequestAgent)
		Get
			Return Me._OwnerRequestAgents
		End Get
		Set
			Me._OwnerRequestAgents.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDCopy", Storage:="_ProjectNIDCopies", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDCopies() As EntitySet(Of ProjectNIDCopy)
		Get
			Return Me._ProjectNIDCopies
		End Get
		Set
			Me._ProjectNIDCopies.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_BookTechFormTitle", Storage:="_BookTechFormTitles", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property BookTechFormTitles() As EntitySet(Of BookTechFormTitle)
		Get
			Return Me._BookTechFormTitles
		End Get
		Set
			Me._BookTechFormTitles.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_SettingPublicTaskIssue", Storage:="_SettingPublicTaskIssues", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property SettingPublicTaskIssues() As EntitySet(Of SettingPublicTaskIssue)
		Get
			Return Me._SettingPublicTaskIssues
		End Get
		Set
			Me._SettingPublicTaskIssues.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_BookTechForm", Storage:="_BookTechForms", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property BookTechForms() As EntitySet(Of BookTechForm)
		Get
			Return Me._BookTechForms
		End Get
		Set
			Me._BookTechForms.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreScoreSanad", Storage:="_MemberCoreScoreSanads", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreScoreSanads() As EntitySet(Of MemberCoreScoreSanad)
		Get
			Return Me._MemberCoreScoreSanads
		End Get
		Set
			Me._MemberCoreScoreSanads.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
		Get
			Return Me._MemberCoreSpecializationSanads
		End Get
		Set
			Me._MemberCoreSpecializationSanads.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivityCach", Storage:="_MemberCoreActivityCaches", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivityCaches() As EntitySet(Of MemberCoreActivityCach)
		Get
			Return Me._MemberCoreActivityCaches
		End Get
		Set
			Me._MemberCoreActivityCaches.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OwnerSanad", Storage:="_OwnerSanads", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OwnerSanads() As EntitySet(Of OwnerSanad)
		Get
			Return Me._OwnerSanads
		End Get
		Set
			Me._OwnerSanads.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDContract", Storage:="_ProjectNIDContracts", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDContracts() As EntitySet(Of ProjectNIDContract)
		Get
			Return Me._ProjectNIDContracts
		End Get
		Set
			Me._ProjectNIDContracts.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDUnValidLog", Storage:="_ProjectNIDUnValidLogs", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDUnValidLogs() As EntitySet(Of ProjectNIDUnValidLog)
		Get
			Return Me._ProjectNIDUnValidLogs
		End Get
		Set
			Me._ProjectNIDUnValidLogs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreForms() As EntitySet(Of MemberCoreForm)
		Get
			Return Me._MemberCoreForms
		End Get
		Set
			Me._MemberCoreForms.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OwnerProjects() As EntitySet(Of OwnerProject)
		Get
			Return Me._OwnerProjects
		End Get
		Set
			Me._OwnerProjects.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_ProjectNIDOprationFinal", Storage:="_ProjectNIDOprationFinals", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property ProjectNIDOprationFinals() As EntitySet(Of ProjectNIDOprationFinal)
		Get
			Return Me._ProjectNIDOprationFinals
		End Get
		Set
			Me._ProjectNIDOprationFinals.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
		Get
			Return Me._MemberCoreActivitySanads
		End Get
		Set
			Me._MemberCoreActivitySanads.Assign(value)
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
		Get
			Return Me._MemberCoreActivityRequests
		End Get
		Set
			Me._MemberCoreActivityRequests.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Last of the 52 child sets. Every one uses ThisKey ID and OtherKey ProjectNID, so each child
	''' table joins this one on a column of the same name.
	''' </summary>
	<Association(Name:="ProjectNID_OwnerPlanRequest", Storage:="_OwnerPlanRequests", ThisKey:="ID", OtherKey:="ProjectNID")>  _
	Public Property OwnerPlanRequests() As EntitySet(Of OwnerPlanRequest)
		Get
			Return Me._OwnerPlanRequests
		End Get
		Set
			Me._OwnerPlanRequests.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this record as the child side of the link: the key lives in this record's
	''' BI_EsRegion column and matches the lookup's ID. The other 12 reference properties below are
	''' declared the same way.
	''' </summary>
	<Association(Name:="BI_EsRegion_ProjectNID", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EsRegion1() As BI_EsRegion
		Get
			' Reading this can load the lookup row on demand. Once it is loaded, the BI_EsRegion
			' key setter refuses different values, so change the region through this property from
			' then on.
			Return Me._BI_EsRegion1.Entity
		End Get
		Set
			' On a record read through a data context, reading Entity here loads the current
			' lookup row and sets HasLoadedOrAssignedValue. For such a record the test below
			' reduces to whether value differs from that row.
			Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
			' The second test lets a first assignment through even when it equals the current
			' value, such as Nothing over a reference that was never loaded. After that the
			' reference counts as assigned, and from then on the BI_EsRegion key setter throws on
			' any different value.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
				' The changing notice goes out before either side of the link is touched, so a
				' listener that keeps original values still sees the old key.
				Me.SendPropertyChanging
				' Clearing Entity before calling Remove matters. If the removal calls back into
				' this setter to drop the reference, that call finds nothing left to change and
				' returns, so the two sides do not keep calling each other.
				If (Not (previousValue) Is Nothing) Then
					' EntityRef is a structure, so Entity must be set on the field itself as here.
					' Setting it on a copy held in a local would leave this field unchanged.
					Me._BI_EsRegion1.Entity = Nothing
					' Skipped on a first link from Nothing, since there is no old row whose list
					' must lose this record.
					previousValue.ProjectNIDs.Remove(Me)
				End If
				' Entity is stored before Add for the same reason as the clearing above. If Add
				' calls back to assign this property again, it finds the value already in place
				' and returns.
				Me._BI_EsRegion1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					' The key field is written directly because the BI_EsRegion setter would now
					' throw, since the reference holds a value. So no PropertyChanged for
					' BI_EsRegion is raised, and neither OnBI_EsRegionChanging nor
					' OnBI_EsRegionChanged runs. Only BI_EsRegion1 is announced, so bindings on
					' the key hear nothing from here.
					Me._BI_EsRegion = value.ID
				Else
					' Dropping the reference also clears the stored key, so the next save writes
					' NULL to the BI_EsRegion column.
					Me._BI_EsRegion = CType(Nothing,Nullable(Of Integer))
				End If
				' Announced once, after both the reference and the key are settled, so a handler
				' reading either sees them in agreement.
				Me.SendPropertyChanged("BI_EsRegion1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Worked case: moving from group 2 to group 5 sends one changing notice, takes this record out
	''' of group 2's ProjectNIDs, stores group 5, adds this record to its ProjectNIDs, copies 5 into
	''' _BI_GroupProjectType, then announces BI_GroupProjectType1.
	''' </summary>
	<Association(Name:="BI_GroupProjectType_ProjectNID", Storage:="_BI_GroupProjectType1", ThisKey:="BI_GroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_GroupProjectType1() As BI_GroupProjectType
		Get
			' On a tracked record, the first read can run a query for the lookup row; later reads
			' return the row already held.
			Return Me._BI_GroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As BI_GroupProjectType = Me._BI_GroupProjectType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_GroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_GroupProjectType1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._BI_GroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					' value.ID is stored in a Nullable(Of Short) field. With Option Strict Off, if
					' the lookup's ID is a wider type, the conversion happens at run time and
					' overflows for values outside the Short range.
					Me._BI_GroupProjectType = value.ID
				Else
					Me._BI_GroupProjectType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("BI_GroupProjectType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Worked case on a new record: the key was set to 3 through BI_ProjectNIDSource and this
	''' reference was never assigned. Assigning Nothing here still runs the body, because
	''' HasLoadedOrAssignedValue is false, so the 3 is wiped and the raw setter locks from then on.
	''' </summary>
	<Association(Name:="BI_ProjectNIDSource_ProjectNID", Storage:="_BI_ProjectNIDSource1", ThisKey:="BI_ProjectNIDSource", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ProjectNIDSource1() As BI_ProjectNIDSource
		Get
			Return Me._BI_ProjectNIDSource1.Entity
		End Get
		Set
			Dim previousValue As BI_ProjectNIDSource = Me._BI_ProjectNIDSource1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ProjectNIDSource1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ProjectNIDSource1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._BI_ProjectNIDSource1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._BI_ProjectNIDSource = value.ID
				Else
					Me._BI_ProjectNIDSource = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_ProjectNIDSource1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Linking a request type writes BI_ProjectReqType directly and adds this record to the
	''' lookup's ProjectNIDs. Setting Nothing clears the key.
	''' </summary>
	<Association(Name:="BI_ProjectReqType_ProjectNID", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ProjectReqType1() As BI_ProjectReqType
		Get
			Return Me._BI_ProjectReqType1.Entity
		End Get
		Set
			Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ProjectReqType1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._BI_ProjectReqType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._BI_ProjectReqType = value.ID
				Else
					Me._BI_ProjectReqType = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_ProjectReqType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Keeps BI_Region and BI_Region1 in step. Only BI_Region1 is announced when it changes.
	''' </summary>
	<Association(Name:="BI_Region_ProjectNID", Storage:="_BI_Region1", ThisKey:="BI_Region", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_Region1() As BI_Region
		Get
			Return Me._BI_Region1.Entity
		End Get
		Set
			Dim previousValue As BI_Region = Me._BI_Region1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_Region1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_Region1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._BI_Region1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._BI_Region = value.ID
				Else
					Me._BI_Region = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_Region1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Worked case: a record linked to a reason row is given that same row object again.
	''' Object.Equals finds the same object and the flag is already set, so nothing runs and no
	''' event fires.
	''' </summary>
	<Association(Name:="BI_UnValidProjectNIDReason_ProjectNID", Storage:="_BI_UnValidProjectNIDReason1", ThisKey:="BI_UnValidProjectNIDReason", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_UnValidProjectNIDReason1() As BI_UnValidProjectNIDReason
		Get
			Return Me._BI_UnValidProjectNIDReason1.Entity
		End Get
		Set
			Dim previousValue As BI_UnValidProjectNIDReason = Me._BI_UnValidProjectNIDReason1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_UnValidProjectNIDReason1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_UnValidProjectNIDReason1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._BI_UnValidProjectNIDReason1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._BI_UnValidProjectNIDReason = value.ID
				Else
					Me._BI_UnValidProjectNIDReason = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_UnValidProjectNIDReason1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' As in every reference setter here, the new key comes from value.ID, not from this record's
	''' MW_CraneInclude, so a caller cannot link a row and keep a different key.
	''' </summary>
	<Association(Name:="MW_CraneInclude_ProjectNID", Storage:="_MW_CraneInclude1", ThisKey:="MW_CraneInclude", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_CraneInclude1() As MW_CraneInclude
		Get
			Return Me._MW_CraneInclude1.Entity
		End Get
		Set
			Dim previousValue As MW_CraneInclude = Me._MW_CraneInclude1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_CraneInclude1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_CraneInclude1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._MW_CraneInclude1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._MW_CraneInclude = value.ID
				Else
					Me._MW_CraneInclude = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_CraneInclude1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Moving between two floor types touches both lookups. The old one loses this record from its
	''' ProjectNIDs before the new one gains it.
	''' </summary>
	<Association(Name:="MW_FloorType_ProjectNID", Storage:="_MW_FloorType1", ThisKey:="MW_FloorType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_FloorType1() As MW_FloorType
		Get
			Return Me._MW_FloorType1.Entity
		End Get
		Set
			Dim previousValue As MW_FloorType = Me._MW_FloorType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_FloorType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_FloorType1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._MW_FloorType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._MW_FloorType = value.ID
				Else
					Me._MW_FloorType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_FloorType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Sets the status through the lookup. Only MW_ProjectStatuse1 is announced, so bindings on
	''' MW_ProjectStatuse get no notice.
	''' </summary>
	<Association(Name:="MW_ProjectStatuse_ProjectNID", Storage:="_MW_ProjectStatuse1", ThisKey:="MW_ProjectStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectStatuse1() As MW_ProjectStatuse
		Get
			Return Me._MW_ProjectStatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectStatuse = Me._MW_ProjectStatuse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_ProjectStatuse1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._MW_ProjectStatuse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._MW_ProjectStatuse = value.ID
				Else
					Me._MW_ProjectStatuse = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectStatuse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' If Add on the new row's list throws, Entity has already been replaced and the old row has
	''' already lost this record, so the link is left part way through the move.
	''' </summary>
	<Association(Name:="MW_SysProjectNID_ProjectNID", Storage:="_MW_SysProjectNID1", ThisKey:="MW_SysProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_SysProjectNID1() As MW_SysProjectNID
		Get
			Return Me._MW_SysProjectNID1.Entity
		End Get
		Set
			Dim previousValue As MW_SysProjectNID = Me._MW_SysProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_SysProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_SysProjectNID1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._MW_SysProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._MW_SysProjectNID = value.ID
				Else
					Me._MW_SysProjectNID = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_SysProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same link pattern. Assigning Nothing stores NULL in MW_Validation and removes this record
	''' from the old lookup's ProjectNIDs.
	''' </summary>
	<Association(Name:="MW_Validation_ProjectNID", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links the history row and copies its ID into ProjectNIDHistory. The reverse list on the
	''' history side gains or loses this record.
	''' </summary>
	<Association(Name:="ProjectNIDHistory_ProjectNID", Storage:="_ProjectNIDHistory1", ThisKey:="ProjectNIDHistory", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNIDHistory1() As ProjectNIDHistory
		Get
			Return Me._ProjectNIDHistory1.Entity
		End Get
		Set
			Dim previousValue As ProjectNIDHistory = Me._ProjectNIDHistory1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNIDHistory1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNIDHistory1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._ProjectNIDHistory1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					' value.ID is copied into a Nullable(Of Decimal), so unlike the Short keys no
					' narrowing conversion is involved.
					Me._ProjectNIDHistory = value.ID
				Else
					Me._ProjectNIDHistory = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDHistory1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same link pattern as BI_EsRegion1. The key BI_ProjectLicType is copied from value.ID without
	''' running its own hooks or raising its own PropertyChanged.
	''' </summary>
	<Association(Name:="BI_ProjectLicType_ProjectNID", Storage:="_BI_ProjectLicType1", ThisKey:="BI_ProjectLicType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ProjectLicType1() As BI_ProjectLicType
		Get
			Return Me._BI_ProjectLicType1.Entity
		End Get
		Set
			Dim previousValue As BI_ProjectLicType = Me._BI_ProjectLicType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ProjectLicType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ProjectLicType1.Entity = Nothing
					previousValue.ProjectNIDs.Remove(Me)
				End If
				Me._BI_ProjectLicType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ProjectNIDs.Add(Me)
					Me._BI_ProjectLicType = value.ID
				Else
					Me._BI_ProjectLicType = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_ProjectLicType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A data context that tracks this record subscribes here to learn that it is about to change.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Handlers run synchronously inside the setter that raised them, after the field is written
	''' and before that property's Changed hook. A handler that throws stops the hook from running
	''' while the new value stays stored.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a derived class can intercept change notices. With no handler attached,
	''' nothing is raised, as for a record no data context is tracking.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate field Visual Basic keeps for the PropertyChanging
		' event. It is Nothing while no handler is attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			' The shared empty-name argument is passed every time, so handlers must not rely on
			' PropertyName to tell which property is changing.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing notice, each call builds a new argument carrying the property name.
	''' Association setters pass names such as BI_EsRegion1, not the key column's name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' The test keeps a PropertyChangedEventArgs from being built when nobody listens, which
		' matters because this runs on every stored change.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' SendPropertyChanging comes first, so this record is flagged before the child's reference
	''' moves. Setting the child's ProjectNID1 keeps the child's side in step with this set.
	''' </summary>
	Private Sub attach_MemberCoreActivityFreeExceptionTemplates(ByVal entity As MemberCoreActivityFreeExceptionTemplate)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	''' <summary>
	''' Removing a child from the set does not delete it here. It only clears the child's reference
	''' to this project.
	''' </summary>
	Private Sub detach_MemberCoreActivityFreeExceptionTemplates(ByVal entity As MemberCoreActivityFreeExceptionTemplate)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	''' <summary>
	''' Raises PropertyChanging on this record although none of its own columns change. A tracker
	''' listening here therefore treats the parent as touched whenever a child joins.
	''' </summary>
	Private Sub attach_MemberCoreConfirmNIDs(ByVal entity As MemberCoreConfirmNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	''' <summary>
	''' Clearing the child's reference is left to the child's ProjectNID1 setter. What happens to
	''' the child's ProjectNID column is decided there, not here.
	''' </summary>
	Private Sub detach_MemberCoreConfirmNIDs(ByVal entity As MemberCoreConfirmNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	''' <summary>
	''' Called by the set while Add runs, so by the time Add returns, the child's ProjectNID1 setter
	''' has been run with this record.
	''' </summary>
	Private Sub attach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	''' <summary>
	''' Called while Remove runs. It passes Nothing rather than another project, so the child has no
	''' parent until something assigns one.
	''' </summary>
	Private Sub detach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	''' <summary>
	''' Worked case: adding one child and then removing it raises PropertyChanging on this record
	''' twice, once from this method and once from the detach method below.
	''' </summary>
	Private Sub attach_EvvilinPrintForms(ByVal entity As EvvilinPrintForm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_EvvilinPrintForms(ByVal entity As EvvilinPrintForm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDCommentLogs(ByVal entity As ProjectNIDCommentLog)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDCommentLogs(ByVal entity As ProjectNIDCommentLog)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDExtraInformations(ByVal entity As ProjectNIDExtraInformation)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDExtraInformations(ByVal entity As ProjectNIDExtraInformation)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDReports(ByVal entity As ProjectNIDReport)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDReports(ByVal entity As ProjectNIDReport)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	''' <summary>
	''' Each attach method differs from its siblings only in the child type. The body keeps these
	''' two steps in this order: the notice first, then the reference.
	''' </summary>
	Private Sub attach_ProjectNIDSettingUsers(ByVal entity As ProjectNIDSettingUser)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDSettingUsers(ByVal entity As ProjectNIDSettingUser)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectStructureTypes(ByVal entity As ProjectStructureType)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectStructureTypes(ByVal entity As ProjectStructureType)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateExtras(ByVal entity As TaskTemplateExtra)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateExtras(ByVal entity As TaskTemplateExtra)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectIdentities(ByVal entity As ProjectIdentity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectIdentities(ByVal entity As ProjectIdentity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OfficeRequests(ByVal entity As OfficeRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OfficeRequests(ByVal entity As OfficeRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_DisjunctionProjectNIDs(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_DisjunctionProjectNIDs(ByVal entity As DisjunctionProjectNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OwnerProjectNIDs(ByVal entity As OwnerProjectNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OwnerProjectNIDs(ByVal entity As OwnerProjectNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreConfirmToPays(ByVal entity As MemberCoreConfirmToPay)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreConfirmToPays(ByVal entity As MemberCoreConfirmToPay)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ExceptionFreeCapacityRules(ByVal entity As ExceptionFreeCapacityRule)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ExceptionFreeCapacityRules(ByVal entity As ExceptionFreeCapacityRule)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	''' <summary>
	''' Adding a child here does not change ProjectNIDCoffCount. That column changes only through
	''' its own setter.
	''' </summary>
	Private Sub attach_ProjectNIDCoffInfos(ByVal entity As ProjectNIDCoffInfo)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDCoffInfos(ByVal entity As ProjectNIDCoffInfo)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreFiles(ByVal entity As MemberCoreFile)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreFiles(ByVal entity As MemberCoreFile)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityAgents(ByVal entity As MemberCoreActivityAgent)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityAgents(ByVal entity As MemberCoreActivityAgent)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OwnerRequestAgents(ByVal entity As OwnerRequestAgent)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OwnerRequestAgents(ByVal entity As OwnerRequestAgent)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_SettingPublicTaskIssues(ByVal entity As SettingPublicTaskIssue)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_SettingPublicTaskIssues(ByVal entity As SettingPublicTaskIssue)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityCaches(ByVal entity As MemberCoreActivityCach)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityCaches(ByVal entity As MemberCoreActivityCach)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OwnerSanads(ByVal entity As OwnerSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OwnerSanads(ByVal entity As OwnerSanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDContracts(ByVal entity As ProjectNIDContract)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDContracts(ByVal entity As ProjectNIDContract)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDOprationFinals(ByVal entity As ProjectNIDOprationFinal)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDOprationFinals(ByVal entity As ProjectNIDOprationFinal)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
	
	''' <summary>
	''' Last attach method. With 52 sets there are 52 attach and 52 detach methods, one pair per
	''' set, each bound in the constructor.
	''' </summary>
	Private Sub attach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Me
	End Sub
	
	''' <summary>
	''' Like every detach method, this only resets the child's reference. Nothing in this method
	''' removes the child from the database.
	''' </summary>
	Private Sub detach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
		Me.SendPropertyChanging
		entity.ProjectNID1 = Nothing
	End Sub
End Class

Partial Public Class ProjectNID
	
	''' <summary>
	''' The Extra_ properties have no Column attribute, so they are never loaded or saved and start
	''' as Nothing on every record. They raise no change events, so change tracking never sees them.
	''' Extra_StructureType is separate from the mapped StructureType column.
	''' </summary>
	Public Property Extra_StructureType As String
	
	''' <summary>
	''' Display only. It is not tied to the mapped MW_Validation key or to MW_Validation1, and
	''' setting it changes neither.
	''' </summary>
	Public Property Extra_MW_ValidationForOffice As String
	
	''' <summary>
	''' Not saved. Nothing in this class fills it from MemberCoreAgent, so it stays Nothing unless
	''' the caller sets it.
	''' </summary>
	Public Property Extra_MeberCoreAgentFullName As String
	
	''' <summary>
	''' Unsaved like the other Extra_ fields, and unrelated to the mapped MemberShipESNo column.
	''' </summary>
	Public Property Extra_MeberCoreAgentMemberShipESNo As String
	
	''' <summary>
	''' Unsaved text. No column or setter in this class reads or writes it.
	''' </summary>
	Public Property Extra_ISEjra As String
	
	''' <summary>
	''' Separate from the mapped NationalCode. Writing here leaves the saved NationalCode unchanged.
	''' </summary>
	Public Property Extra_NationalCode As String
	
End Class
