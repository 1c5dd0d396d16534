Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.SqlClient
Imports SelnoFenEnum
''' <summary>
''' Maps one row of dbo.MemberCore. When LINQ to SQL loads a row it writes the fields named in each
''' Storage argument directly. Loading therefore raises no change events and never reaches the
''' foreign-key checks in the setters; only assignments through the public properties do. A field
''' renamed without updating its Storage string breaks the mapping at run time, not at compile time.
''' </summary>
<Table(Name:="dbo.MemberCore")> _
Public Class MemberCore
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging notification of every MemberCore. Its
    ''' property name is empty, so a listener learns only that this object is about to change, not
    ''' which member. The DataContext needs no more than that to copy the original values before the
    ''' first edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' The key that every association in this class uses as ThisKey. LINQ to SQL writes this field
    ''' directly when a row loads, and again through AutoSync after an insert. A listener waiting
    ''' for PropertyChanged("ID") hears neither of those updates, only assignments made through the
    ''' ID property.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Like every String field here, it starts as Nothing on a new object. A Nothing that was never
    ''' assigned is written as NULL when the row is inserted, not as an empty string.
    ''' </summary>
    Private _Description As String

    ''' <summary>
    ''' An empty Nullable on a new object, and the database receives it as NULL. It becomes 0 only
    ''' if a caller assigns 0; the default value of the type is never substituted.
    ''' </summary>
    Private _MemberShipNumber As System.Nullable(Of Decimal)

    Private _MemberShipESNo As String

    ''' <summary>
    ''' The key half of a pair with _MW_MemberCoreType1. The MW_MemberCoreType setter may write it
    ''' only while that reference is untouched. The MW_MemberCoreType1 setter writes it directly, so
    ''' the number and the object always name the same row after that setter runs.
    ''' </summary>
    Private _MW_MemberCoreType As System.Nullable(Of Short)

    ''' <summary>
    ''' Holds the column's two decimal places. This class keeps no link between this field and
    ''' _LeftTaskCount; each is written only by its own setter or by loading.
    ''' </summary>
    Private _TaskCount As System.Nullable(Of Decimal)

    Private _LeftTaskCount As System.Nullable(Of Decimal)

    Private _EsRegion As String

    Private _PercentCapacity As System.Nullable(Of Decimal)

    Private _MW_Validation As System.Nullable(Of Short)

    ''' <summary>
    ''' An Integer key, unlike the Short keys of the MW_ columns. It pairs with
    ''' _BI_ValidationComment1 and follows the same write rules as _MW_MemberCoreType: the scalar
    ''' setter guards it, and the reference setter overwrites it.
    ''' </summary>
    Private _BI_ValidationComment As System.Nullable(Of Integer)

    Private _CommentVaidation As String

    ''' <summary>
    ''' One of six NChar(10) fields: _EndDateValidation, _ModifiedDate, _CreatedDate,
    ''' _EndBIValidation, _PassExpireDate and _PassChangeDate. After a load, each holds the
    ''' space-padded text the database returns, not the shorter text that was first assigned.
    ''' </summary>
    Private _EndDateValidation As String

    Private _FromDateValidation As String

    Private _MW_MemberFreez As System.Nullable(Of Short)

    Private _EffectCoff As System.Nullable(Of Decimal)

    Private _MW_MemberCompanyGroup As System.Nullable(Of Short)

    Private _MemberDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _PortalUserName As String

    Private _PortalPassword As String

    ''' <summary>
    ''' A member ID stored with no EntityRef beside it. No parent object is loaded or kept in step
    ''' with it, and only the number is held and saved.
    ''' </summary>
    Private _MemberCoreParent As System.Nullable(Of Decimal)

    Private _ParentDescription As String

    Private _MW_Conflictinginterest As System.Nullable(Of Short)

    ''' <summary>
    ''' An Integer key paired with _BI_MemberStatuse1. The BI_MemberStatuse1 setter copies the
    ''' parent's ID into it, or clears it to an empty value when the reference is set to Nothing.
    ''' </summary>
    Private _BI_MemberStatuse As System.Nullable(Of Integer)

    Private _CommentMemberStatuse As String

    Private _MW_ESIType As System.Nullable(Of Short)

    Private _EndBIValidation As String

    Private _ElectionDateTime As String

    Private _ElectionUser As String

    Private _ElectionSerial As String

    Private _OprationComment As String

    Private _MW_MemberInRequest As System.Nullable(Of Short)

    Private _DistirictLimitation As String

    Private _MinMetraj As System.Nullable(Of Integer)

    Private _MinFloor As System.Nullable(Of Integer)

    Private _DateAndTimeConf As String

    Private _MW_CoIndustry As System.Nullable(Of Short)

    Private _CoIndustryDateTime As String

    ''' <summary>
    ''' Has the same Decimal(36,0) type as _ID, but no association uses it and the database does not
    ''' generate it. It holds only what a caller assigns or what a load reads.
    ''' </summary>
    Private _ExtraID As System.Nullable(Of Decimal)

    Private _MEMB_EMTP_COD As System.Nullable(Of Integer)

    Private _MEMB_EDFL_COD As System.Nullable(Of Integer)

    Private _FingerComment As String

    Private _FingerFinalInfo As String

    Private _MemberCoreSpecial As String

    Private _TmpConvertStatus As System.Nullable(Of Integer)

    Private _DeviceID As String

    Private _MemberCoreSpecialManager As String

    Private _PlanMinMetraj As System.Nullable(Of Integer)

    Private _PlanMinFloor As System.Nullable(Of Integer)

    Private _PlanMinMetrajTafkik As System.Nullable(Of Integer)

    Private _PlanMinFloorTafkik As System.Nullable(Of Integer)

    ''' <summary>
    ''' Has no matching EntityRef field. Of the MW_ fields, it is therefore the only one whose
    ''' setter never throws ForeignKeyReferenceAlreadyHasValueException.
    ''' </summary>
    Private _MW_AuthenticationMode As System.Nullable(Of Short)

    Private _PassExpireDate As String

    Private _PassChangeDate As String

    ''' <summary>
    ''' Assigned once, in New, and never replaced anywhere in this class. The AddressBookAgents
    ''' setter calls Assign on this same instance, so the callbacks bound at construction stay in
    ''' force for the life of the object.
    ''' </summary>
    Private _AddressBookAgents As EntitySet(Of AddressBookAgent)

    Private _MemberCoreActivityFreeExceptionTemplates As EntitySet(Of MemberCoreActivityFreeExceptionTemplate)

    Private _MemberCoreActivityResponses As EntitySet(Of MemberCoreActivityResponse)

    Private _MemberCoreCompanies As EntitySet(Of MemberCoreCompany)

    ''' <summary>
    ''' A second set of MemberCoreCompany rows, joined on MemberCorePersonel rather than MemberCore.
    ''' One child row can therefore sit in this set of one member and in _MemberCoreCompanies of
    ''' another member, or of the same one.
    ''' </summary>
    Private _MemberCoreCompanies1 As EntitySet(Of MemberCoreCompany)

    Private _MemberCoreConfirmNIDs As EntitySet(Of MemberCoreConfirmNID)

    Private _MemberCoreElections As EntitySet(Of MemberCoreElection)

    Private _MemberCoreEncouragements As EntitySet(Of MemberCoreEncouragement)

    Private _MemberCoreInMissionInfos As EntitySet(Of MemberCoreInMissionInfo)

    Private _MemberCoreInsurances As EntitySet(Of MemberCoreInsurance)

    Private _MemberCoreMassages As EntitySet(Of MemberCoreMassage)

    Private _MemberCoreMissions As EntitySet(Of MemberCoreMission)

    Private _MemberCoreResearches As EntitySet(Of MemberCoreResearch)

    Private _MemberCoreTaughts As EntitySet(Of MemberCoreTaught)

    Private _MemberCoreTransactions As EntitySet(Of MemberCoreTransaction)

    Private _MemberCoreTransfers As EntitySet(Of MemberCoreTransfer)

    Private _MemberCoreTranslationandCompilations As EntitySet(Of MemberCoreTranslationandCompilation)

    Private _MemberCoreValidations As EntitySet(Of MemberCoreValidation)

    Private _MemberCoreWorkLogs As EntitySet(Of MemberCoreWorkLog)

    Private _EvvilinPrintForms As EntitySet(Of EvvilinPrintForm)

    Private _OtherMemberCoreActivities As EntitySet(Of OtherMemberCoreActivity)

    Private _ExamAnswerTemps As EntitySet(Of ExamAnswerTemp)

    Private _SurvayAnswers As EntitySet(Of SurvayAnswer)

    Private _AnswerArchives As EntitySet(Of AnswerArchive)

    Private _QuestionAnswers As EntitySet(Of QuestionAnswer)

    Private _DisjunctionCoreLogs As EntitySet(Of DisjunctionCoreLog)

    Private _DisjunctionMemberCoreCapcities As EntitySet(Of DisjunctionMemberCoreCapcity)

    Private _OfficeRequestMemberCores As EntitySet(Of OfficeRequestMemberCore)

    Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)

    Private _MemberCoreRegions As EntitySet(Of MemberCoreRegion)

    Private _DisjunctionCores As EntitySet(Of DisjunctionCore)

    Private _DisjunctionCores1 As EntitySet(Of DisjunctionCore)

    Private _DisjunctionMemberCoreSanads As EntitySet(Of DisjunctionMemberCoreSanad)

    Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)

    Private _CompanyMemberForActivities1 As EntitySet(Of CompanyMemberForActivity)

    Private _MemberCoreCommentLogs As EntitySet(Of MemberCoreCommentLog)

    Private _SendMemberCoreInformations As EntitySet(Of SendMemberCoreInformation)

    Private _MemberCoreActivityFreeDocs As EntitySet(Of MemberCoreActivityFreeDoc)

    Private _MemberCorePayments As EntitySet(Of MemberCorePayment)

    Private _TaskUnitMembers As EntitySet(Of TaskUnitMember)

    Private _MemberCoreNoneFingers As EntitySet(Of MemberCoreNoneFinger)

    Private _MemberCoreEducationRegistrationFiles As EntitySet(Of MemberCoreEducationRegistrationFile)

    Private _ClassRoomEngineers As EntitySet(Of ClassRoomEngineer)

    Private _ClassRoomEngineersAgains As EntitySet(Of ClassRoomEngineersAgain)

    Private _MemberCoreDeclareCandidateLogs As EntitySet(Of MemberCoreDeclareCandidateLog)

    Private _MemberCoreRefParams As EntitySet(Of MemberCoreRefParam)

    Private _PlanDesignProjectNIDs As EntitySet(Of PlanDesignProjectNID)

    Private _PlanDesignProjectNIDs1 As EntitySet(Of PlanDesignProjectNID)

    Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)

    Private _MemberCoreOffDays As EntitySet(Of MemberCoreOffDay)

    Private _MemberCoreProjectGifts As EntitySet(Of MemberCoreProjectGift)

    Private _ControllerMemberCoreActivityRequestToPays As EntitySet(Of ControllerMemberCoreActivityRequestToPay)

    Private _ElectricRequests As EntitySet(Of ElectricRequest)

    Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)

    Private _ExceptionFreeCapacityRules As EntitySet(Of ExceptionFreeCapacityRule)

    Private _PlanMemberCoreRefParams As EntitySet(Of PlanMemberCoreRefParam)

    Private _GasPackageRefHistories As EntitySet(Of GasPackageRefHistory)

    Private _GasParamJKDailies As EntitySet(Of GasParamJKDaily)

    Private _GasRequestCores As EntitySet(Of GasRequestCore)

    Private _GasMemberCoreStarts As EntitySet(Of GasMemberCoreStart)

    Private _GasMemberCoreOffs As EntitySet(Of GasMemberCoreOff)

    Private _GasModuleLogs As EntitySet(Of GasModuleLog)

    Private _PlanMemberCoreOffs As EntitySet(Of PlanMemberCoreOff)

    Private _PlanMemberCoreCandidateInfos As EntitySet(Of PlanMemberCoreCandidateInfo)

    Private _PlanMemberCoreActivityRequestTotalListToPays As EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay)

    Private _PlanMemberCoreActivityRequestToPays As EntitySet(Of PlanMemberCoreActivityRequestToPay)

    Private _MemberCoreSpecializationHistories As EntitySet(Of MemberCoreSpecializationHistory)

    Private _MemberCoreSpecializations As EntitySet(Of MemberCoreSpecialization)

    Private _GasModules As EntitySet(Of GasModule)

    Private _GasModules1 As EntitySet(Of GasModule)

    Private _PlanRequests As EntitySet(Of PlanRequest)

    Private _PlanRequests1 As EntitySet(Of PlanRequest)

    Private _GasMemberCoreActivityRequestToPays As EntitySet(Of GasMemberCoreActivityRequestToPay)

    Private _GasMemberCoreActivityRequestTotalListToPays As EntitySet(Of GasMemberCoreActivityRequestTotalListToPay)

    Private _MemberCoreFiles As EntitySet(Of MemberCoreFile)

    Private _MemberCoreActivityAgents As EntitySet(Of MemberCoreActivityAgent)

    Private _MemberCoreActivityCandidates As EntitySet(Of MemberCoreActivityCandidate)

    Private _MemberCoreLicenseRequests As EntitySet(Of MemberCoreLicenseRequest)

    Private _ComplainantMemberCoreCollections As EntitySet(Of ComplainantMemberCoreCollection)

    Private _MemberProfileEvents As EntitySet(Of MemberProfileEvent)

    Private _MemberCoreProclamations As EntitySet(Of MemberCoreProclamation)

    Private _ESIGasLimitionPackages As EntitySet(Of ESIGasLimitionPackage)

    Private _OwnerRequestAgentMemberCoreCollections As EntitySet(Of OwnerRequestAgentMemberCoreCollection)

    Private _MemberCoreLicenses As EntitySet(Of MemberCoreLicense)

    Private _GasRequestTwoPounds As EntitySet(Of GasRequestTwoPound)

    Private _MemberCoreSpecializationRequests As EntitySet(Of MemberCoreSpecializationRequest)

    Private _MemberCoreRequestFromComplainants As EntitySet(Of MemberCoreRequestFromComplainant)

    Private _OwnerMemberDeclares As EntitySet(Of OwnerMemberDeclare)

    Private _ProjectNIDCopies As EntitySet(Of ProjectNIDCopy)

    Private _BookTechFormTitles As EntitySet(Of BookTechFormTitle)

    Private _MemberCoreScoreSanads As EntitySet(Of MemberCoreScoreSanad)

    Private _MemberCoreSessionCourtMemberCoreCollections As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)

    Private _MemberCoreFloorTypeLicenses As EntitySet(Of MemberCoreFloorTypeLicense)

    Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)

    Private _MemberCoreActivityRequestToPays As EntitySet(Of MemberCoreActivityRequestToPay)

    Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)

    Private _MemberCoreActivities1 As EntitySet(Of MemberCoreActivity)

    Private _OwnerComplainants As EntitySet(Of OwnerComplainant)

    Private _OwnerSanads As EntitySet(Of OwnerSanad)

    Private _MemberCoreShoppingPricings As EntitySet(Of MemberCoreShoppingPricing)

    Private _MemberProfiles As EntitySet(Of MemberProfile)

    Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)

    Private _MemberCoreForms As EntitySet(Of MemberCoreForm)

    Private _MemberCoreForms1 As EntitySet(Of MemberCoreForm)

    Private _OwnerProjects As EntitySet(Of OwnerProject)

    Private _MemberCoreCandidateInfos As EntitySet(Of MemberCoreCandidateInfo)

    Private _MemberCoreProperties As EntitySet(Of MemberCoreProperty)

    Private _OzvHogugiLabs As EntitySet(Of OzvHogugiLab)

    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)

    Private _GasPackages As EntitySet(Of GasPackage)

    Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)

    Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)

    Private _MemberCoreActivityRequests1 As EntitySet(Of MemberCoreActivityRequest)

    ''' <summary>
    ''' The first of ten EntityRef fields, each pointing at one parent row. The plain name
    ''' BI_MemberStatuse belongs to the Integer key column, so the object reference is stored under
    ''' the name with the 1 suffix.
    ''' </summary>
    Private _BI_MemberStatuse1 As EntityRef(Of BI_MemberStatuse)

    Private _BI_ValidationComment1 As EntityRef(Of BI_ValidationComment)

    Private _MW_CoIndustry1 As EntityRef(Of MW_CoIndustry)

    Private _MW_Conflictinginterest1 As EntityRef(Of MW_Conflictinginterest)

    Private _MW_ESIType1 As EntityRef(Of MW_ESIType)

    Private _MW_MemberCompanyGroup1 As EntityRef(Of MW_MemberCompanyGroup)

    Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)

    Private _MW_MemberFreez1 As EntityRef(Of MW_MemberFreez)

    Private _MW_MemberInRequest1 As EntityRef(Of MW_MemberInRequest)

    ''' <summary>
    ''' The last of the ten references. Each EntityRef holds the loaded or assigned parent, together
    ''' with the HasLoadedOrAssignedValue flag that the matching scalar setter checks before it
    ''' allows a key change.
    ''' </summary>
    Private _MW_Validation1 As EntityRef(Of MW_Validation)

    ''' <summary>
    ''' Each collection is built with its attach and detach callbacks. These keep the child's
    ''' back-reference in step whenever an entry is added to or removed from the set. The field
    ''' names here must stay the same as the Storage names in the Association attributes below.
    ''' </summary>
    Public Sub New()
        ' LINQ to SQL also builds loaded objects through this parameterless constructor. Every
        ' instance, new or materialized, therefore has its sets and callbacks in place before any
        ' column field is written.
        MyBase.New()
        ' AddressOf binds both callbacks to this instance. The set calls the first when an entry
        ' is added and the second when one is removed or dropped by Assign. That is how a child
        ' placed here gets its MemberCore1 pointed at this member.
        Me._AddressBookAgents = New EntitySet(Of AddressBookAgent)(AddressOf Me.attach_AddressBookAgents, AddressOf Me.detach_AddressBookAgents)
        Me._MemberCoreActivityFreeExceptionTemplates = New EntitySet(Of MemberCoreActivityFreeExceptionTemplate)(AddressOf Me.attach_MemberCoreActivityFreeExceptionTemplates, AddressOf Me.detach_MemberCoreActivityFreeExceptionTemplates)
        Me._MemberCoreActivityResponses = New EntitySet(Of MemberCoreActivityResponse)(AddressOf Me.attach_MemberCoreActivityResponses, AddressOf Me.detach_MemberCoreActivityResponses)
        Me._MemberCoreCompanies = New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies, AddressOf Me.detach_MemberCoreCompanies)
        ' The same child type as the line above, but bound to the Companies1 callbacks, which set
        ' MemberCore2. Swapping the two callback pairs would link children through the wrong
        ' reference on MemberCoreCompany.
        Me._MemberCoreCompanies1 = New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies1, AddressOf Me.detach_MemberCoreCompanies1)
        Me._MemberCoreConfirmNIDs = New EntitySet(Of MemberCoreConfirmNID)(AddressOf Me.attach_MemberCoreConfirmNIDs, AddressOf Me.detach_MemberCoreConfirmNIDs)
        Me._MemberCoreElections = New EntitySet(Of MemberCoreElection)(AddressOf Me.attach_MemberCoreElections, AddressOf Me.detach_MemberCoreElections)
        Me._MemberCoreEncouragements = New EntitySet(Of MemberCoreEncouragement)(AddressOf Me.attach_MemberCoreEncouragements, AddressOf Me.detach_MemberCoreEncouragements)
        Me._MemberCoreInMissionInfos = New EntitySet(Of MemberCoreInMissionInfo)(AddressOf Me.attach_MemberCoreInMissionInfos, AddressOf Me.detach_MemberCoreInMissionInfos)
        Me._MemberCoreInsurances = New EntitySet(Of MemberCoreInsurance)(AddressOf Me.attach_MemberCoreInsurances, AddressOf Me.detach_MemberCoreInsurances)
        Me._MemberCoreMassages = New EntitySet(Of MemberCoreMassage)(AddressOf Me.attach_MemberCoreMassages, AddressOf Me.detach_MemberCoreMassages)
        Me._MemberCoreMissions = New EntitySet(Of MemberCoreMission)(AddressOf Me.attach_MemberCoreMissions, AddressOf Me.detach_MemberCoreMissions)
        Me._MemberCoreResearches = New EntitySet(Of MemberCoreResearch)(AddressOf Me.attach_MemberCoreResearches, AddressOf Me.detach_MemberCoreResearches)
        Me._MemberCoreTaughts = New EntitySet(Of MemberCoreTaught)(AddressOf Me.attach_MemberCoreTaughts, AddressOf Me.detach_MemberCoreTaughts)
        Me._MemberCoreTransactions = New EntitySet(Of MemberCoreTransaction)(AddressOf Me.attach_MemberCoreTransactions, AddressOf Me.detach_MemberCoreTransactions)
        Me._MemberCoreTransfers = New EntitySet(Of MemberCoreTransfer)(AddressOf Me.attach_MemberCoreTransfers, AddressOf Me.detach_MemberCoreTransfers)
        Me._MemberCoreTranslationandCompilations = New EntitySet(Of MemberCoreTranslationandCompilation)(AddressOf Me.attach_MemberCoreTranslationandCompilations, AddressOf Me.detach_MemberCoreTranslationandCompilations)
        Me._MemberCoreValidations = New EntitySet(Of MemberCoreValidation)(AddressOf Me.attach_MemberCoreValidations, AddressOf Me.detach_MemberCoreValidations)
        Me._MemberCoreWorkLogs = New EntitySet(Of MemberCoreWorkLog)(AddressOf Me.attach_MemberCoreWorkLogs, AddressOf Me.detach_MemberCoreWorkLogs)
        Me._EvvilinPrintForms = New EntitySet(Of EvvilinPrintForm)(AddressOf Me.attach_EvvilinPrintForms, AddressOf Me.detach_EvvilinPrintForms)
        Me._OtherMemberCoreActivities = New EntitySet(Of OtherMemberCoreActivity)(AddressOf Me.attach_OtherMemberCoreActivities, AddressOf Me.detach_OtherMemberCoreActivities)
        Me._ExamAnswerTemps = New EntitySet(Of ExamAnswerTemp)(AddressOf Me.attach_ExamAnswerTemps, AddressOf Me.detach_ExamAnswerTemps)
        Me._SurvayAnswers = New EntitySet(Of SurvayAnswer)(AddressOf Me.attach_SurvayAnswers, AddressOf Me.detach_SurvayAnswers)
        Me._AnswerArchives = New EntitySet(Of AnswerArchive)(AddressOf Me.attach_AnswerArchives, AddressOf Me.detach_AnswerArchives)
        Me._QuestionAnswers = New EntitySet(Of QuestionAnswer)(AddressOf Me.attach_QuestionAnswers, AddressOf Me.detach_QuestionAnswers)
        Me._DisjunctionCoreLogs = New EntitySet(Of DisjunctionCoreLog)(AddressOf Me.attach_DisjunctionCoreLogs, AddressOf Me.detach_DisjunctionCoreLogs)
        Me._DisjunctionMemberCoreCapcities = New EntitySet(Of DisjunctionMemberCoreCapcity)(AddressOf Me.attach_DisjunctionMemberCoreCapcities, AddressOf Me.detach_DisjunctionMemberCoreCapcities)
        Me._OfficeRequestMemberCores = New EntitySet(Of OfficeRequestMemberCore)(AddressOf Me.attach_OfficeRequestMemberCores, AddressOf Me.detach_OfficeRequestMemberCores)
        Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
        Me._MemberCoreRegions = New EntitySet(Of MemberCoreRegion)(AddressOf Me.attach_MemberCoreRegions, AddressOf Me.detach_MemberCoreRegions)
        Me._DisjunctionCores = New EntitySet(Of DisjunctionCore)(AddressOf Me.attach_DisjunctionCores, AddressOf Me.detach_DisjunctionCores)
        ' Bound to the DisjunctionCores1 callbacks, which set MemberCore1. The set built on the
        ' line above uses the pair that sets MemberCore.
        Me._DisjunctionCores1 = New EntitySet(Of DisjunctionCore)(AddressOf Me.attach_DisjunctionCores1, AddressOf Me.detach_DisjunctionCores1)
        Me._DisjunctionMemberCoreSanads = New EntitySet(Of DisjunctionMemberCoreSanad)(AddressOf Me.attach_DisjunctionMemberCoreSanads, AddressOf Me.detach_DisjunctionMemberCoreSanads)
        Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)
        ' The second CompanyMemberForActivity set. Its callbacks set MemberCore2, while the set on
        ' the line above sets MemberCore1.
        Me._CompanyMemberForActivities1 = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities1, AddressOf Me.detach_CompanyMemberForActivities1)
        Me._MemberCoreCommentLogs = New EntitySet(Of MemberCoreCommentLog)(AddressOf Me.attach_MemberCoreCommentLogs, AddressOf Me.detach_MemberCoreCommentLogs)
        Me._SendMemberCoreInformations = New EntitySet(Of SendMemberCoreInformation)(AddressOf Me.attach_SendMemberCoreInformations, AddressOf Me.detach_SendMemberCoreInformations)
        Me._MemberCoreActivityFreeDocs = New EntitySet(Of MemberCoreActivityFreeDoc)(AddressOf Me.attach_MemberCoreActivityFreeDocs, AddressOf Me.detach_MemberCoreActivityFreeDocs)
        Me._MemberCorePayments = New EntitySet(Of MemberCorePayment)(AddressOf Me.attach_MemberCorePayments, AddressOf Me.detach_MemberCorePayments)
        Me._TaskUnitMembers = New EntitySet(Of TaskUnitMember)(AddressOf Me.attach_TaskUnitMembers, AddressOf Me.detach_TaskUnitMembers)
        Me._MemberCoreNoneFingers = New EntitySet(Of MemberCoreNoneFinger)(AddressOf Me.attach_MemberCoreNoneFingers, AddressOf Me.detach_MemberCoreNoneFingers)
        Me._MemberCoreEducationRegistrationFiles = New EntitySet(Of MemberCoreEducationRegistrationFile)(AddressOf Me.attach_MemberCoreEducationRegistrationFiles, AddressOf Me.detach_MemberCoreEducationRegistrationFiles)
        Me._ClassRoomEngineers = New EntitySet(Of ClassRoomEngineer)(AddressOf Me.attach_ClassRoomEngineers, AddressOf Me.detach_ClassRoomEngineers)
        Me._ClassRoomEngineersAgains = New EntitySet(Of ClassRoomEngineersAgain)(AddressOf Me.attach_ClassRoomEngineersAgains, AddressOf Me.detach_ClassRoomEngineersAgains)
        Me._MemberCoreDeclareCandidateLogs = New EntitySet(Of MemberCoreDeclareCandidateLog)(AddressOf Me.attach_MemberCoreDeclareCandidateLogs, AddressOf Me.detach_MemberCoreDeclareCandidateLogs)
        Me._MemberCoreRefParams = New EntitySet(Of MemberCoreRefParam)(AddressOf Me.attach_MemberCoreRefParams, AddressOf Me.detach_MemberCoreRefParams)
        Me._PlanDesignProjectNIDs = New EntitySet(Of PlanDesignProjectNID)(AddressOf Me.attach_PlanDesignProjectNIDs, AddressOf Me.detach_PlanDesignProjectNIDs)
        ' The second PlanDesignProjectNID set. Its callbacks set MemberCore2, and the set itself
        ' is joined on MemberCoreController.
        Me._PlanDesignProjectNIDs1 = New EntitySet(Of PlanDesignProjectNID)(AddressOf Me.attach_PlanDesignProjectNIDs1, AddressOf Me.detach_PlanDesignProjectNIDs1)
        Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
        Me._MemberCoreOffDays = New EntitySet(Of MemberCoreOffDay)(AddressOf Me.attach_MemberCoreOffDays, AddressOf Me.detach_MemberCoreOffDays)
        Me._MemberCoreProjectGifts = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts, AddressOf Me.detach_MemberCoreProjectGifts)
        Me._ControllerMemberCoreActivityRequestToPays = New EntitySet(Of ControllerMemberCoreActivityRequestToPay)(AddressOf Me.attach_ControllerMemberCoreActivityRequestToPays, AddressOf Me.detach_ControllerMemberCoreActivityRequestToPays)
        Me._ElectricRequests = New EntitySet(Of ElectricRequest)(AddressOf Me.attach_ElectricRequests, AddressOf Me.detach_ElectricRequests)
        Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
        Me._ExceptionFreeCapacityRules = New EntitySet(Of ExceptionFreeCapacityRule)(AddressOf Me.attach_ExceptionFreeCapacityRules, AddressOf Me.detach_ExceptionFreeCapacityRules)
        Me._PlanMemberCoreRefParams = New EntitySet(Of PlanMemberCoreRefParam)(AddressOf Me.attach_PlanMemberCoreRefParams, AddressOf Me.detach_PlanMemberCoreRefParams)
        Me._GasPackageRefHistories = New EntitySet(Of GasPackageRefHistory)(AddressOf Me.attach_GasPackageRefHistories, AddressOf Me.detach_GasPackageRefHistories)
        Me._GasParamJKDailies = New EntitySet(Of GasParamJKDaily)(AddressOf Me.attach_GasParamJKDailies, AddressOf Me.detach_GasParamJKDailies)
        Me._GasRequestCores = New EntitySet(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores, AddressOf Me.detach_GasRequestCores)
        Me._GasMemberCoreStarts = New EntitySet(Of GasMemberCoreStart)(AddressOf Me.attach_GasMemberCoreStarts, AddressOf Me.detach_GasMemberCoreStarts)
        Me._GasMemberCoreOffs = New EntitySet(Of GasMemberCoreOff)(AddressOf Me.attach_GasMemberCoreOffs, AddressOf Me.detach_GasMemberCoreOffs)
        Me._GasModuleLogs = New EntitySet(Of GasModuleLog)(AddressOf Me.attach_GasModuleLogs, AddressOf Me.detach_GasModuleLogs)
        Me._PlanMemberCoreOffs = New EntitySet(Of PlanMemberCoreOff)(AddressOf Me.attach_PlanMemberCoreOffs, AddressOf Me.detach_PlanMemberCoreOffs)
        Me._PlanMemberCoreCandidateInfos = New EntitySet(Of PlanMemberCoreCandidateInfo)(AddressOf Me.attach_PlanMemberCoreCandidateInfos, AddressOf Me.detach_PlanMemberCoreCandidateInfos)
        Me._PlanMemberCoreActivityRequestTotalListToPays = New EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay)(AddressOf Me.attach_PlanMemberCoreActivityRequestTotalListToPays, AddressOf Me.detach_PlanMemberCoreActivityRequestTotalListToPays)
        Me._PlanMemberCoreActivityRequestToPays = New EntitySet(Of PlanMemberCoreActivityRequestToPay)(AddressOf Me.attach_PlanMemberCoreActivityRequestToPays, AddressOf Me.detach_PlanMemberCoreActivityRequestToPays)
        Me._MemberCoreSpecializationHistories = New EntitySet(Of MemberCoreSpecializationHistory)(AddressOf Me.attach_MemberCoreSpecializationHistories, AddressOf Me.detach_MemberCoreSpecializationHistories)
        Me._MemberCoreSpecializations = New EntitySet(Of MemberCoreSpecialization)(AddressOf Me.attach_MemberCoreSpecializations, AddressOf Me.detach_MemberCoreSpecializations)
        ' The GasModules callbacks set MemberCore1, even though that set is joined on
        ' MemberCoreAgentModule. The next line is the opposite pairing.
        Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
        ' GasModules1 is joined on the child's MemberCore column, yet it is bound to callbacks
        ' that set MemberCore2.
        Me._GasModules1 = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules1, AddressOf Me.detach_GasModules1)
        Me._PlanRequests = New EntitySet(Of PlanRequest)(AddressOf Me.attach_PlanRequests, AddressOf Me.detach_PlanRequests)
        ' The PlanRequests1 callbacks set MemberCore2; that set is joined on the child's
        ' Controller column.
        Me._PlanRequests1 = New EntitySet(Of PlanRequest)(AddressOf Me.attach_PlanRequests1, AddressOf Me.detach_PlanRequests1)
        Me._GasMemberCoreActivityRequestToPays = New EntitySet(Of GasMemberCoreActivityRequestToPay)(AddressOf Me.attach_GasMemberCoreActivityRequestToPays, AddressOf Me.detach_GasMemberCoreActivityRequestToPays)
        Me._GasMemberCoreActivityRequestTotalListToPays = New EntitySet(Of GasMemberCoreActivityRequestTotalListToPay)(AddressOf Me.attach_GasMemberCoreActivityRequestTotalListToPays, AddressOf Me.detach_GasMemberCoreActivityRequestTotalListToPays)
        Me._MemberCoreFiles = New EntitySet(Of MemberCoreFile)(AddressOf Me.attach_MemberCoreFiles, AddressOf Me.detach_MemberCoreFiles)
        Me._MemberCoreActivityAgents = New EntitySet(Of MemberCoreActivityAgent)(AddressOf Me.attach_MemberCoreActivityAgents, AddressOf Me.detach_MemberCoreActivityAgents)
        Me._MemberCoreActivityCandidates = New EntitySet(Of MemberCoreActivityCandidate)(AddressOf Me.attach_MemberCoreActivityCandidates, AddressOf Me.detach_MemberCoreActivityCandidates)
        Me._MemberCoreLicenseRequests = New EntitySet(Of MemberCoreLicenseRequest)(AddressOf Me.attach_MemberCoreLicenseRequests, AddressOf Me.detach_MemberCoreLicenseRequests)
        Me._ComplainantMemberCoreCollections = New EntitySet(Of ComplainantMemberCoreCollection)(AddressOf Me.attach_ComplainantMemberCoreCollections, AddressOf Me.detach_ComplainantMemberCoreCollections)
        Me._MemberProfileEvents = New EntitySet(Of MemberProfileEvent)(AddressOf Me.attach_MemberProfileEvents, AddressOf Me.detach_MemberProfileEvents)
        Me._MemberCoreProclamations = New EntitySet(Of MemberCoreProclamation)(AddressOf Me.attach_MemberCoreProclamations, AddressOf Me.detach_MemberCoreProclamations)
        Me._ESIGasLimitionPackages = New EntitySet(Of ESIGasLimitionPackage)(AddressOf Me.attach_ESIGasLimitionPackages, AddressOf Me.detach_ESIGasLimitionPackages)
        Me._OwnerRequestAgentMemberCoreCollections = New EntitySet(Of OwnerRequestAgentMemberCoreCollection)(AddressOf Me.attach_OwnerRequestAgentMemberCoreCollections, AddressOf Me.detach_OwnerRequestAgentMemberCoreCollections)
        Me._MemberCoreLicenses = New EntitySet(Of MemberCoreLicense)(AddressOf Me.attach_MemberCoreLicenses, AddressOf Me.detach_MemberCoreLicenses)
        Me._GasRequestTwoPounds = New EntitySet(Of GasRequestTwoPound)(AddressOf Me.attach_GasRequestTwoPounds, AddressOf Me.detach_GasRequestTwoPounds)
        Me._MemberCoreSpecializationRequests = New EntitySet(Of MemberCoreSpecializationRequest)(AddressOf Me.attach_MemberCoreSpecializationRequests, AddressOf Me.detach_MemberCoreSpecializationRequests)
        Me._MemberCoreRequestFromComplainants = New EntitySet(Of MemberCoreRequestFromComplainant)(AddressOf Me.attach_MemberCoreRequestFromComplainants, AddressOf Me.detach_MemberCoreRequestFromComplainants)
        Me._OwnerMemberDeclares = New EntitySet(Of OwnerMemberDeclare)(AddressOf Me.attach_OwnerMemberDeclares, AddressOf Me.detach_OwnerMemberDeclares)
        Me._ProjectNIDCopies = New EntitySet(Of ProjectNIDCopy)(AddressOf Me.attach_ProjectNIDCopies, AddressOf Me.detach_ProjectNIDCopies)
        Me._BookTechFormTitles = New EntitySet(Of BookTechFormTitle)(AddressOf Me.attach_BookTechFormTitles, AddressOf Me.detach_BookTechFormTitles)
        Me._MemberCoreScoreSanads = New EntitySet(Of MemberCoreScoreSanad)(AddressOf Me.attach_MemberCoreScoreSanads, AddressOf Me.detach_MemberCoreScoreSanads)
        Me._MemberCoreSessionCourtMemberCoreCollections = New EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)(AddressOf Me.attach_MemberCoreSessionCourtMemberCoreCollections, AddressOf Me.detach_MemberCoreSessionCourtMemberCoreCollections)
        Me._MemberCoreFloorTypeLicenses = New EntitySet(Of MemberCoreFloorTypeLicense)(AddressOf Me.attach_MemberCoreFloorTypeLicenses, AddressOf Me.detach_MemberCoreFloorTypeLicenses)
        Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
        Me._MemberCoreActivityRequestToPays = New EntitySet(Of MemberCoreActivityRequestToPay)(AddressOf Me.attach_MemberCoreActivityRequestToPays, AddressOf Me.detach_MemberCoreActivityRequestToPays)
        Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
        ' The MemberCoreActivities1 callbacks set MemberCore2; that set is joined on
        ' MemberCoreHelper.
        Me._MemberCoreActivities1 = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities1, AddressOf Me.detach_MemberCoreActivities1)
        Me._OwnerComplainants = New EntitySet(Of OwnerComplainant)(AddressOf Me.attach_OwnerComplainants, AddressOf Me.detach_OwnerComplainants)
        Me._OwnerSanads = New EntitySet(Of OwnerSanad)(AddressOf Me.attach_OwnerSanads, AddressOf Me.detach_OwnerSanads)
        Me._MemberCoreShoppingPricings = New EntitySet(Of MemberCoreShoppingPricing)(AddressOf Me.attach_MemberCoreShoppingPricings, AddressOf Me.detach_MemberCoreShoppingPricings)
        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
        Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
        Me._MemberCoreForms = New EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
        ' The MemberCoreForms1 callbacks set MemberCore2; that set is joined on
        ' MemberCoreReciever.
        Me._MemberCoreForms1 = New EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms1, AddressOf Me.detach_MemberCoreForms1)
        Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
        Me._MemberCoreCandidateInfos = New EntitySet(Of MemberCoreCandidateInfo)(AddressOf Me.attach_MemberCoreCandidateInfos, AddressOf Me.detach_MemberCoreCandidateInfos)
        Me._MemberCoreProperties = New EntitySet(Of MemberCoreProperty)(AddressOf Me.attach_MemberCoreProperties, AddressOf Me.detach_MemberCoreProperties)
        Me._OzvHogugiLabs = New EntitySet(Of OzvHogugiLab)(AddressOf Me.attach_OzvHogugiLabs, AddressOf Me.detach_OzvHogugiLabs)
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
        Me._GasPackages = New EntitySet(Of GasPackage)(AddressOf Me.attach_GasPackages, AddressOf Me.detach_GasPackages)
        Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
        Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
        ' The last set built. Every set starts empty and no callback fires during construction, so
        ' the order of these lines carries no meaning.
        Me._MemberCoreActivityRequests1 = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests1, AddressOf Me.detach_MemberCoreActivityRequests1)
        ' The single references start empty, with HasLoadedOrAssignedValue False until one is
        ' loaded or assigned. That is what lets the scalar foreign-key setters run on a fresh
        ' object without throwing.
        Me._BI_MemberStatuse1 = New EntityRef(Of BI_MemberStatuse)
        ' An EntityRef built this way has no source. Reading its Entity gives Nothing and loads
        ' nothing, and HasLoadedOrAssignedValue stays False until the matching reference property
        ' is assigned.
        Me._BI_ValidationComment1 = New EntityRef(Of BI_ValidationComment)
        Me._MW_CoIndustry1 = New EntityRef(Of MW_CoIndustry)
        Me._MW_Conflictinginterest1 = New EntityRef(Of MW_Conflictinginterest)
        Me._MW_ESIType1 = New EntityRef(Of MW_ESIType)
        Me._MW_MemberCompanyGroup1 = New EntityRef(Of MW_MemberCompanyGroup)
        Me._MW_MemberCoreType1 = New EntityRef(Of MW_MemberCoreType)
        Me._MW_MemberFreez1 = New EntityRef(Of MW_MemberFreez)
        Me._MW_MemberInRequest1 = New EntityRef(Of MW_MemberInRequest)
        ' The tenth reference. Each of the ten scalar key setters checks the flag of exactly one
        ' of these ten fields.
        Me._MW_Validation1 = New EntityRef(Of MW_Validation)
    End Sub

    ''' <summary>
    ''' Database-generated identity: the INSERT omits this column. After SubmitChanges inserts the
    ''' row, AutoSync copies the new value into _ID without going through this setter. Until then a
    ''' new MemberCore has ID 0. Decimal(36,0) allows 36 digits, but a .NET Decimal tops out near
    ''' 7.9e28 (29 digits), so only keys within that range can be read into this property.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' A DataContext does not accept a change to the identity member of an object it
            ' already tracks. Assign ID only on objects not yet attached, or leave it to the
            ' database. Assigning the current value raises no events and leaves the row unchanged.
            If ((Me._ID = value) _
                        = False) Then
                ' Every scalar setter here keeps the order Changing, write, Changed. If the write
                ' came before SendPropertyChanging, a tracking DataContext would copy the new
                ' value as the original. The edit would then look like no change and would not be
                ' saved.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here checks the 500-character limit. A longer string is passed on unchanged, and
    ''' what happens to it then is decided at the database.
    ''' </summary>
    <Column(Storage:="_Description", DbType:="NVarChar(500)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' String.Equals(a, b) is the shared overload, so Nothing on either side causes no
            ' exception. It compares ordinally: a change of letter case counts as a change.
            ' Nothing and "" also count as different, so replacing Nothing with "" raises both
            ' events and the column is updated.
            If (String.Equals(Me._Description, value) = False) Then
                ' Reached only on a real change under ordinal rules. Holding "Plan" and assigning
                ' "plan" raises both events. Assigning a different string instance that also reads
                ' "Plan" raises nothing, because the comparison is by content, not by reference.
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal(36,0) type as ID, with the same limit of about 29 digits in .NET.
    ''' </summary>
    <Column(Storage:="_MemberShipNumber", DbType:="Decimal(36,0)")> _
    Public Property MemberShipNumber() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberShipNumber
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from 0, so clearing a number to Nothing is a real change. Decimal equality ignores
            ' scale: 5.0 and 5.00 compare equal, so assigning a value that differs only in
            ' trailing zeros raises nothing.
            If (Me._MemberShipNumber.Equals(value) = False) Then
                ' Example: holding 120 and assigning Nothing raises both events, and the next save
                ' sends NULL. Holding Nothing and assigning Nothing raises neither event and
                ' changes nothing.
                Me.SendPropertyChanging()
                Me._MemberShipNumber = value
                Me.SendPropertyChanged("MemberShipNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")> _
    Public Property MemberShipESNo() As String
        Get
            Return Me._MemberShipESNo
        End Get
        Set(value As String)
            ' Compared ordinally, as in Description, so spaces count: "A1" and "A1 " are different
            ' values here and both events are raised.
            If (String.Equals(Me._MemberShipESNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberShipESNo = value
                Me.SendPropertyChanged("MemberShipESNo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt and Short share the range -32768 to 32767. Any Short fits, and no narrowing happens
    ''' on save or load.
    ''' </summary>
    <Column(Storage:="_MW_MemberCoreType", DbType:="SmallInt")> _
    Public Property MW_MemberCoreType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreType
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreType.Equals(value) = False) Then
                ' The MW_MemberCoreType1 reference may already be loaded or assigned. From then on
                ' the key may change only through that reference, because setting the number alone
                ' would leave the two disagreeing; so this throws
                ' ForeignKeyReferenceAlreadyHasValueException. On a new object whose reference was
                ' never touched, setting the number is allowed. The check runs only when the value
                ' really differs, so assigning the current value never throws.
                If Me._MW_MemberCoreType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Reached only while MW_MemberCoreType1 is untouched. On an object a DataContext
                ' loaded with deferred loading, reading MW_MemberCoreType1 once fetches the parent
                ' and sets that flag. A later change here then throws, even though no code
                ' assigned the reference.
                Me.SendPropertyChanging()
                Me._MW_MemberCoreType = value
                ' Only "MW_MemberCoreType" is announced. A listener bound to MW_MemberCoreType1 is
                ' not told, and this setter does not look up the parent with the new ID.
                Me.SendPropertyChanged("MW_MemberCoreType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) keeps two decimal places and at most 16 digits before the point.
    ''' </summary>
    <Column(Storage:="_TaskCount", DbType:="Decimal(18,2)")> _
    Public Property TaskCount() As System.Nullable(Of Decimal)
        Get
            Return Me._TaskCount
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Decimal equality ignores trailing zeros: holding 3.50 and assigning 3.5 raises
            ' nothing, and the field keeps 3.50. Digits past the second decimal place do not
            ' survive the Decimal(18,2) column, so 3.456 will not read back as 3.456.
            If (Me._TaskCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TaskCount = value
                Me.SendPropertyChanged("TaskCount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal(18,2) range as TaskCount. Nothing here keeps it at or below TaskCount.
    ''' </summary>
    <Column(Storage:="_LeftTaskCount", DbType:="Decimal(18,2)")> _
    Public Property LeftTaskCount() As System.Nullable(Of Decimal)
        Get
            Return Me._LeftTaskCount
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Assigned on its own. Lowering TaskCount leaves this value unchanged, so a caller
            ' that needs the two in step must set both.
            If (Me._LeftTaskCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._LeftTaskCount = value
                Me.SendPropertyChanged("LeftTaskCount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(1500). Nothing in this class checks the length, so an over-long value reaches the
    ''' database as is.
    ''' </summary>
    <Column(Storage:="_EsRegion", DbType:="NVarChar(1500)")> _
    Public Property EsRegion() As String
        Get
            Return Me._EsRegion
        End Get
        Set(value As String)
            ' Any difference in characters, order or case counts as a change. No normalisation is
            ' applied before the comparison or before saving.
            If (String.Equals(Me._EsRegion, value) = False) Then
                Me.SendPropertyChanging()
                Me._EsRegion = value
                Me.SendPropertyChanged("EsRegion")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(10,2) reaches 99,999,999.99. The type does not limit it to 0 to 100.
    ''' </summary>
    <Column(Storage:="_PercentCapacity", DbType:="Decimal(10,2)")> _
    Public Property PercentCapacity() As System.Nullable(Of Decimal)
        Get
            Return Me._PercentCapacity
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nothing clamps this value: assigning 150 or -5 raises both events and is saved as
            ' given. Equality ignores scale, so assigning 12.5 over 12.50 is no change.
            If (Me._PercentCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PercentCapacity = value
                Me.SendPropertyChanged("PercentCapacity")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_Validation.Equals(value) = False) Then
                ' Same rule as MW_MemberCoreType: throws once MW_Validation1 is loaded or
                ' assigned. Change the key through MW_Validation1 instead.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' On a fresh object not yet known to a DataContext, writing the number alone
                ' leaves MW_Validation1 returning Nothing. No source exists to fetch the parent
                ' with this key.
                Me.SendPropertyChanging()
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int matches Integer, a range of about plus or minus 2.1 billion. Here the key is wider than
    ''' the SmallInt keys of the MW_ columns.
    ''' </summary>
    <Column(Storage:="_BI_ValidationComment", DbType:="Int")> _
    Public Property BI_ValidationComment() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ValidationComment
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._BI_ValidationComment.Equals(value) = False) Then
                ' Throws once BI_ValidationComment1 is loaded or assigned. After that, change the
                ' key through that reference.
                If Me._BI_ValidationComment1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Example: on a fresh object, assigning 4 writes 4 here. If BI_ValidationComment1
                ' is then assigned an object whose ID is 9, that setter overwrites this field with
                ' 9. From then on, assigning a different number through this property throws.
                Me.SendPropertyChanging()
                Me._BI_ValidationComment = value
                Me.SendPropertyChanged("BI_ValidationComment")
            End If
        End Set
    End Property

    <Column(Storage:="_CommentVaidation", DbType:="NVarChar(2500)")> _
    Public Property CommentVaidation() As String
        Get
            Return Me._CommentVaidation
        End Get
        Set(value As String)
            ' The whole text up to 2500 characters is compared, so a single added trailing newline
            ' or space counts as a change and raises both events.
            If (String.Equals(Me._CommentVaidation, value) = False) Then
                Me.SendPropertyChanging()
                Me._CommentVaidation = value
                Me.SendPropertyChanged("CommentVaidation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed length, and SQL Server pads shorter values with spaces. A value read back
    ''' can be longer than the one written: "AB" returns as "AB" followed by eight spaces.
    ''' String.Equals then sees a change when the unpadded text is assigned again, and comparisons
    ''' with other text need the padding trimmed. Values longer than 10 characters do not fit.
    ''' </summary>
    <Column(Storage:="_EndDateValidation", DbType:="NChar(10)")> _
    Public Property EndDateValidation() As String
        Get
            Return Me._EndDateValidation
        End Get
        Set(value As String)
            ' Assigning Nothing where padded text was loaded counts as a change. The column then
            ' becomes NULL, which the database keeps apart from ten spaces.
            If (String.Equals(Me._EndDateValidation, value) = False) Then
                Me.SendPropertyChanging()
                Me._EndDateValidation = value
                Me.SendPropertyChanged("EndDateValidation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Variable length, unlike EndDateValidation, so nothing is padded here. When the two are
    ''' compared as text, trim EndDateValidation first.
    ''' </summary>
    <Column(Storage:="_FromDateValidation", DbType:="NVarChar(250)")> _
    Public Property FromDateValidation() As String
        Get
            Return Me._FromDateValidation
        End Get
        Set(value As String)
            ' Set on its own. Nothing here checks that it comes before EndDateValidation, or even
            ' that it holds a date at all.
            If (String.Equals(Me._FromDateValidation, value) = False) Then
                Me.SendPropertyChanging()
                Me._FromDateValidation = value
                Me.SendPropertyChanged("FromDateValidation")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberFreez", DbType:="SmallInt")> _
    Public Property MW_MemberFreez() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberFreez
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberFreez.Equals(value) = False) Then
                ' Throws once MW_MemberFreez1 is loaded or assigned. After that, change the key
                ' through that reference.
                If Me._MW_MemberFreez1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Example: with MW_MemberFreez1 untouched, changing 1 to 2 raises Changing, writes
                ' 2 and raises Changed("MW_MemberFreez"). This setter does not load or assign the
                ' parent whose ID is 2.
                Me.SendPropertyChanging()
                Me._MW_MemberFreez = value
                Me.SendPropertyChanged("MW_MemberFreez")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(10,2): two decimal places, at most 99,999,999.99.
    ''' </summary>
    <Column(Storage:="_EffectCoff", DbType:="Decimal(10,2)")> _
    Public Property EffectCoff() As System.Nullable(Of Decimal)
        Get
            Return Me._EffectCoff
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Example: holding 1.25 and assigning 1.250 raises nothing. Assigning 1.251 raises
            ' both events, but the column keeps two decimal places, so that third digit is not
            ' stored as written.
            If (Me._EffectCoff.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EffectCoff = value
                Me.SendPropertyChanged("EffectCoff")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCompanyGroup", DbType:="SmallInt")> _
    Public Property MW_MemberCompanyGroup() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCompanyGroup
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberCompanyGroup.Equals(value) = False) Then
                ' Throws once MW_MemberCompanyGroup1 is loaded or assigned. After that, change the
                ' key through that reference.
                If Me._MW_MemberCompanyGroup1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' On a fresh object this number stands alone. A later assignment to
                ' MW_MemberCompanyGroup1 copies that parent's ID over whatever was written here.
                Me.SendPropertyChanging()
                Me._MW_MemberCompanyGroup = value
                Me.SendPropertyChanged("MW_MemberCompanyGroup")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as NVarChar(250) text, not a date value.
    ''' </summary>
    <Column(Storage:="_MemberDate", DbType:="NVarChar(250)")> _
    Public Property MemberDate() As String
        Get
            Return Me._MemberDate
        End Get
        Set(value As String)
            ' The database does not check this text as a date, so any string up to 250 characters
            ' is accepted and compared ordinally.
            If (String.Equals(Me._MemberDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberDate = value
                Me.SendPropertyChanged("MemberDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain number with no association, so nothing in this class checks that it names an
    ''' existing row. The same holds for Creator.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Example: holding Nothing and assigning 0 is a change, and 0 is saved, not NULL. The
            ' reverse, 0 replaced by Nothing, is also a change.
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10): the same padding and 10-character limit as EndDateValidation.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            ' Nothing here updates this when other properties change. It holds only what a caller
            ' assigns or what a load reads, padded to ten characters.
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Set separately from Modifier. Neither column is filled automatically on insert or
            ' update by this class.
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10): the same padding and 10-character limit as EndDateValidation.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            ' A new object that never assigns this is inserted with NULL, not with ten spaces.
            ' Padding applies only to text actually stored.
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_PortalUserName", DbType:="NVarChar(250)")> _
    Public Property PortalUserName() As String
        Get
            Return Me._PortalUserName
        End Get
        Set(value As String)
            ' An ordinal comparison, so "User" and "user" are different values here. Nothing in
            ' this class checks that a name is unique among members.
            If (String.Equals(Me._PortalUserName, value) = False) Then
                Me.SendPropertyChanging()
                Me._PortalUserName = value
                Me.SendPropertyChanged("PortalUserName")
            End If
        End Set
    End Property

    <Column(Storage:="_PortalPassword", DbType:="NVarChar(250)")> _
    Public Property PortalPassword() As String
        Get
            Return Me._PortalPassword
        End Get
        Set(value As String)
            ' The same change test as the other text columns applies. Any difference in characters
            ' raises both events and marks the row for update.
            If (String.Equals(Me._PortalPassword, value) = False) Then
                Me.SendPropertyChanging()
                Me._PortalPassword = value
                Me.SendPropertyChanged("PortalPassword")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same key type as ID, but no association links it. It is not checked against an existing row,
    ''' and no parent object is loaded with it. ParentDescription is stored separately and does not
    ''' change when this does.
    ''' </summary>
    <Column(Storage:="_MemberCoreParent", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreParent() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreParent
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Any value is accepted, including Nothing or this object's own ID. Nothing here
            ' checks it against existing rows, or against chains of parents that lead back to this
            ' member.
            If (Me._MemberCoreParent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreParent = value
                Me.SendPropertyChanged("MemberCoreParent")
            End If
        End Set
    End Property

    <Column(Storage:="_ParentDescription", DbType:="NVarChar(250)")> _
    Public Property ParentDescription() As String
        Get
            Return Me._ParentDescription
        End Get
        Set(value As String)
            ' Stored separately from MemberCoreParent. A caller that changes one must also set the
            ' other if the two are to match.
            If (String.Equals(Me._ParentDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._ParentDescription = value
                Me.SendPropertyChanged("ParentDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A SmallInt key that is read as an object through MW_Conflictinginterest1. The scalar and the
    ''' reference describe the same column.
    ''' </summary>
    <Column(Storage:="_MW_Conflictinginterest", DbType:="SmallInt")> _
    Public Property MW_Conflictinginterest() As System.Nullable(Of Short)
        Get
            Return Me._MW_Conflictinginterest
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_Conflictinginterest.Equals(value) = False) Then
                ' Throws once MW_Conflictinginterest1 is loaded or assigned. After that, change
                ' the key through that reference.
                If Me._MW_Conflictinginterest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_Conflictinginterest = value
                Me.SendPropertyChanged("MW_Conflictinginterest")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An Int key paired with BI_MemberStatuse1. CommentMemberStatuse is a separate column and does
    ''' not change with it.
    ''' </summary>
    <Column(Storage:="_BI_MemberStatuse", DbType:="Int")> _
    Public Property BI_MemberStatuse() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberStatuse
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._BI_MemberStatuse.Equals(value) = False) Then
                ' Throws once BI_MemberStatuse1 is loaded or assigned. After that, change the key
                ' through that reference.
                If Me._BI_MemberStatuse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_MemberStatuse = value
                Me.SendPropertyChanged("BI_MemberStatuse")
            End If
        End Set
    End Property

    <Column(Storage:="_CommentMemberStatuse", DbType:="NVarChar(2500)")> _
    Public Property CommentMemberStatuse() As String
        Get
            Return Me._CommentMemberStatuse
        End Get
        Set(value As String)
            ' Independent of BI_MemberStatuse. Changing the status through either property leaves
            ' this text as it was.
            If (String.Equals(Me._CommentMemberStatuse, value) = False) Then
                Me.SendPropertyChanging()
                Me._CommentMemberStatuse = value
                Me.SendPropertyChanged("CommentMemberStatuse")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_ESIType", DbType:="SmallInt")> _
    Public Property MW_ESIType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ESIType
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_ESIType.Equals(value) = False) Then
                ' Throws once MW_ESIType1 is loaded or assigned. After that, change the key
                ' through that reference.
                If Me._MW_ESIType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_ESIType = value
                ' A listener bound to MW_ESIType1 hears nothing from this change. It is told only
                ' when the reference itself is assigned.
                Me.SendPropertyChanged("MW_ESIType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10): the same padding and 10-character limit as EndDateValidation.
    ''' </summary>
    <Column(Storage:="_EndBIValidation", DbType:="NChar(10)")> _
    Public Property EndBIValidation() As String
        Get
            Return Me._EndBIValidation
        End Get
        Set(value As String)
            ' Read back padded, like the other NChar(10) fields. Trim it before comparing it with
            ' EndDateValidation or with unpadded text.
            If (String.Equals(Me._EndBIValidation, value) = False) Then
                Me.SendPropertyChanging()
                Me._EndBIValidation = value
                Me.SendPropertyChanged("EndBIValidation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(50): held as text, not as a date value, so parsing and ordering are left to the
    ''' callers.
    ''' </summary>
    <Column(Storage:="_ElectionDateTime", DbType:="NVarChar(50)")> _
    Public Property ElectionDateTime() As String
        Get
            Return Me._ElectionDateTime
        End Get
        Set(value As String)
            ' Example: as text, "10" orders before "9". Sorting or comparing these values as
            ' strings follows time order only when every value uses the same fixed-width layout.
            If (String.Equals(Me._ElectionDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ElectionDateTime = value
                Me.SendPropertyChanged("ElectionDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_ElectionUser", DbType:="NVarChar(50)")> _
    Public Property ElectionUser() As String
        Get
            Return Me._ElectionUser
        End Get
        Set(value As String)
            ' Plain NVarChar(50) text, not a key. Nothing ties it to another row or to the
            ' Modifier and Creator numbers.
            If (String.Equals(Me._ElectionUser, value) = False) Then
                Me.SendPropertyChanging()
                Me._ElectionUser = value
                Me.SendPropertyChanged("ElectionUser")
            End If
        End Set
    End Property

    <Column(Storage:="_ElectionSerial", DbType:="NVarChar(250)")> _
    Public Property ElectionSerial() As String
        Get
            Return Me._ElectionSerial
        End Get
        Set(value As String)
            ' An ordinal text comparison: "007" and "7" are different values, so leading zeros
            ' count as content.
            If (String.Equals(Me._ElectionSerial, value) = False) Then
                Me.SendPropertyChanging()
                Me._ElectionSerial = value
                Me.SendPropertyChanged("ElectionSerial")
            End If
        End Set
    End Property

    <Column(Storage:="_OprationComment", DbType:="NVarChar(2500)")> _
    Public Property OprationComment() As String
        Get
            Return Me._OprationComment
        End Get
        Set(value As String)
            ' NVarChar(2500). The setter compares the full text, and nothing in this class checks
            ' the length.
            If (String.Equals(Me._OprationComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._OprationComment = value
                Me.SendPropertyChanged("OprationComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A SmallInt key paired with MW_MemberInRequest1. The
    ''' ForeignKeyReferenceAlreadyHasValueException rule applies to it.
    ''' </summary>
    <Column(Storage:="_MW_MemberInRequest", DbType:="SmallInt")> _
    Public Property MW_MemberInRequest() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberInRequest
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_MemberInRequest.Equals(value) = False) Then
                ' Throws once MW_MemberInRequest1 is loaded or assigned. After that, change the
                ' key through that reference.
                If Me._MW_MemberInRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberInRequest = value
                Me.SendPropertyChanged("MW_MemberInRequest")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(2500); nothing in this class checks the length before save.
    ''' </summary>
    <Column(Storage:="_DistirictLimitation", DbType:="NVarChar(2500)")> _
    Public Property DistirictLimitation() As String
        Get
            Return Me._DistirictLimitation
        End Get
        Set(value As String)
            If (String.Equals(Me._DistirictLimitation, value) = False) Then
                Me.SendPropertyChanging()
                Me._DistirictLimitation = value
                Me.SendPropertyChanged("DistirictLimitation")
            End If
        End Set
    End Property

    <Column(Storage:="_MinMetraj", DbType:="Int")> _
    Public Property MinMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._MinMetraj
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Any Integer is accepted, including 0 and negatives. Nothing compares it with
            ' PlanMinMetraj or MinFloor.
            If (Me._MinMetraj.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MinMetraj = value
                Me.SendPropertyChanged("MinMetraj")
            End If
        End Set
    End Property

    <Column(Storage:="_MinFloor", DbType:="Int")> _
    Public Property MinFloor() As System.Nullable(Of Integer)
        Get
            Return Me._MinFloor
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Example: holding Nothing and assigning 0 counts as a change and saves 0. Assigning
            ' Nothing over Nothing raises nothing.
            If (Me._MinFloor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MinFloor = value
                Me.SendPropertyChanged("MinFloor")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(50) text, not a date value. Nothing here checks its format.
    ''' </summary>
    <Column(Storage:="_DateAndTimeConf", DbType:="NVarChar(50)")> _
    Public Property DateAndTimeConf() As String
        Get
            Return Me._DateAndTimeConf
        End Get
        Set(value As String)
            ' Compared ordinally as plain text. Two spellings of the same moment count as
            ' different values.
            If (String.Equals(Me._DateAndTimeConf, value) = False) Then
                Me.SendPropertyChanging()
                Me._DateAndTimeConf = value
                Me.SendPropertyChanged("DateAndTimeConf")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A SmallInt key paired with MW_CoIndustry1. The guarded-setter rule applies to it.
    ''' </summary>
    <Column(Storage:="_MW_CoIndustry", DbType:="SmallInt")> _
    Public Property MW_CoIndustry() As System.Nullable(Of Short)
        Get
            Return Me._MW_CoIndustry
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._MW_CoIndustry.Equals(value) = False) Then
                ' Throws once MW_CoIndustry1 is loaded or assigned. After that, change the key
                ' through that reference.
                If Me._MW_CoIndustry1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_CoIndustry = value
                Me.SendPropertyChanged("MW_CoIndustry")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as NVarChar(250) text. Nothing here checks its format or ties it to MW_CoIndustry
    ''' changes.
    ''' </summary>
    <Column(Storage:="_CoIndustryDateTime", DbType:="NVarChar(250)")> _
    Public Property CoIndustryDateTime() As String
        Get
            Return Me._CoIndustryDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._CoIndustryDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._CoIndustryDateTime = value
                Me.SendPropertyChanged("CoIndustryDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(36,0) without an association; only values within .NET Decimal range can be read.
    ''' </summary>
    <Column(Storage:="_ExtraID", DbType:="Decimal(36,0)")> _
    Public Property ExtraID() As System.Nullable(Of Decimal)
        Get
            Return Me._ExtraID
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Example: holding 5 and assigning 5.0 raises nothing, since Decimal equality ignores
            ' scale. Assigning Nothing clears it, and NULL is saved.
            If (Me._ExtraID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ExtraID = value
                Me.SendPropertyChanged("ExtraID")
            End If
        End Set
    End Property

    <Column(Storage:="_MEMB_EMTP_COD", DbType:="Int")> _
    Public Property MEMB_EMTP_COD() As System.Nullable(Of Integer)
        Get
            Return Me._MEMB_EMTP_COD
        End Get
        Set(value As System.Nullable(Of Integer))
            ' A plain Int column with no association. Any Integer is accepted and is not checked
            ' against another row.
            If (Me._MEMB_EMTP_COD.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MEMB_EMTP_COD = value
                Me.SendPropertyChanged("MEMB_EMTP_COD")
            End If
        End Set
    End Property

    <Column(Storage:="_MEMB_EDFL_COD", DbType:="Int")> _
    Public Property MEMB_EDFL_COD() As System.Nullable(Of Integer)
        Get
            Return Me._MEMB_EDFL_COD
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Works like MEMB_EMTP_COD. The two columns are independent, and setting one leaves
            ' the other alone.
            If (Me._MEMB_EDFL_COD.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MEMB_EDFL_COD = value
                Me.SendPropertyChanged("MEMB_EDFL_COD")
            End If
        End Set
    End Property

    <Column(Storage:="_FingerComment", DbType:="NVarChar(250)")> _
    Public Property FingerComment() As String
        Get
            Return Me._FingerComment
        End Get
        Set(value As String)
            ' NVarChar(250); compared ordinally. Nothing here links it to FingerFinalInfo.
            If (String.Equals(Me._FingerComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._FingerComment = value
                Me.SendPropertyChanged("FingerComment")
            End If
        End Set
    End Property

    <Column(Storage:="_FingerFinalInfo", DbType:="NVarChar(2500)")> _
    Public Property FingerFinalInfo() As String
        Get
            Return Me._FingerFinalInfo
        End Get
        Set(value As String)
            ' NVarChar(2500); set independently of FingerComment.
            If (String.Equals(Me._FingerFinalInfo, value) = False) Then
                Me.SendPropertyChanging()
                Me._FingerFinalInfo = value
                Me.SendPropertyChanged("FingerFinalInfo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 4000 is the largest fixed length SQL Server allows for NVarChar. Nothing in this class
    ''' checks the length before save.
    ''' </summary>
    <Column(Storage:="_MemberCoreSpecial", DbType:="NVarChar(4000)")> _
    Public Property MemberCoreSpecial() As String
        Get
            Return Me._MemberCoreSpecial
        End Get
        Set(value As String)
            If (String.Equals(Me._MemberCoreSpecial, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreSpecial = value
                Me.SendPropertyChanged("MemberCoreSpecial")
            End If
        End Set
    End Property

    <Column(Storage:="_TmpConvertStatus", DbType:="Int")> _
    Public Property TmpConvertStatus() As System.Nullable(Of Integer)
        Get
            Return Me._TmpConvertStatus
        End Get
        Set(value As System.Nullable(Of Integer))
            ' A plain Int with no association or range check. Nothing and 0 are different values.
            If (Me._TmpConvertStatus.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TmpConvertStatus = value
                Me.SendPropertyChanged("TmpConvertStatus")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(3000); nothing in this class checks the length before save.
    ''' </summary>
    <Column(Storage:="_DeviceID", DbType:="NVarChar(3000)")> _
    Public Property DeviceID() As String
        Get
            Return Me._DeviceID
        End Get
        Set(value As String)
            If (String.Equals(Me._DeviceID, value) = False) Then
                Me.SendPropertyChanging()
                Me._DeviceID = value
                Me.SendPropertyChanged("DeviceID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(4000); nothing in this class checks the length before save.
    ''' </summary>
    <Column(Storage:="_MemberCoreSpecialManager", DbType:="NVarChar(4000)")> _
    Public Property MemberCoreSpecialManager() As String
        Get
            Return Me._MemberCoreSpecialManager
        End Get
        Set(value As String)
            If (String.Equals(Me._MemberCoreSpecialManager, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialManager = value
                Me.SendPropertyChanged("MemberCoreSpecialManager")
            End If
        End Set
    End Property

    <Column(Storage:="_PlanMinMetraj", DbType:="Int")> _
    Public Property PlanMinMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._PlanMinMetraj
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Separate from MinMetraj. Setting one does not change the other.
            If (Me._PlanMinMetraj.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PlanMinMetraj = value
                Me.SendPropertyChanged("PlanMinMetraj")
            End If
        End Set
    End Property

    <Column(Storage:="_PlanMinFloor", DbType:="Int")> _
    Public Property PlanMinFloor() As System.Nullable(Of Integer)
        Get
            Return Me._PlanMinFloor
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Separate from MinFloor. Setting one does not change the other.
            If (Me._PlanMinFloor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PlanMinFloor = value
                Me.SendPropertyChanged("PlanMinFloor")
            End If
        End Set
    End Property

    <Column(Storage:="_PlanMinMetrajTafkik", DbType:="Int")> _
    Public Property PlanMinMetrajTafkik() As System.Nullable(Of Integer)
        Get
            Return Me._PlanMinMetrajTafkik
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Its own column, apart from PlanMinMetraj and MinMetraj. No rule links them here.
            If (Me._PlanMinMetrajTafkik.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PlanMinMetrajTafkik = value
                Me.SendPropertyChanged("PlanMinMetrajTafkik")
            End If
        End Set
    End Property

    <Column(Storage:="_PlanMinFloorTafkik", DbType:="Int")> _
    Public Property PlanMinFloorTafkik() As System.Nullable(Of Integer)
        Get
            Return Me._PlanMinFloorTafkik
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Its own column, apart from PlanMinFloor and MinFloor. No rule links them here.
            If (Me._PlanMinFloorTafkik.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PlanMinFloorTafkik = value
                Me.SendPropertyChanged("PlanMinFloorTafkik")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_AuthenticationMode", DbType:="SmallInt")> _
    Public Property MW_AuthenticationMode() As System.Nullable(Of Short)
        Get
            Return Me._MW_AuthenticationMode
        End Get
        Set(value As System.Nullable(Of Short))
            ' No reference property is tied to this column, unlike the other MW_ columns. The
            ' setter therefore has no foreign-key check, and any Short is accepted.
            If (Me._MW_AuthenticationMode.Equals(value) = False) Then
                ' Example: assigning 99 raises both events and saves 99. No lookup or range check
                ' runs here.
                Me.SendPropertyChanging()
                Me._MW_AuthenticationMode = value
                Me.SendPropertyChanged("MW_AuthenticationMode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10): the same padding and 10-character limit as EndDateValidation. Read values may
    ''' carry trailing spaces, so trim before parsing or comparing.
    ''' </summary>
    <Column(Storage:="_PassExpireDate", DbType:="NChar(10)")> _
    Public Property PassExpireDate() As String
        Get
            Return Me._PassExpireDate
        End Get
        Set(value As String)
            If (String.Equals(Me._PassExpireDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._PassExpireDate = value
                Me.SendPropertyChanged("PassExpireDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10): the same padding and 10-character limit as EndDateValidation.
    ''' </summary>
    <Column(Storage:="_PassChangeDate", DbType:="NChar(10)")> _
    Public Property PassChangeDate() As String
        Get
            Return Me._PassChangeDate
        End Get
        Set(value As String)
            ' Nothing here computes it from PassExpireDate or the reverse. Both are set by
            ' callers, and both read back padded to ten characters.
            If (String.Equals(Me._PassChangeDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._PassChangeDate = value
                Me.SendPropertyChanged("PassChangeDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals this ID. The getter returns the live set, not a copy. On
    ''' an object loaded by a DataContext, the rows are fetched when the set is first enumerated,
    ''' unless load options say otherwise.
    ''' </summary>
    <Association(Name:="MemberCore_AddressBookAgent", Storage:="_AddressBookAgents", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property AddressBookAgents() As EntitySet(Of AddressBookAgent)
        Get
            Return Me._AddressBookAgents
        End Get
        Set(value As System.Data.Linq.EntitySet(Of AddressBookAgent))
            ' Assign replaces the contents. Each entry dropped goes through
            ' detach_AddressBookAgents and each entry added goes through attach_AddressBookAgents,
            ' so the children's references follow.
            Me._AddressBookAgents.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. Adding one sets the child's MemberCore1 through
    ''' attach_MemberCoreActivityFreeExceptionTemplates.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivityFreeExceptionTemplate", Storage:="_MemberCoreActivityFreeExceptionTemplates", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityFreeExceptionTemplates() As EntitySet(Of MemberCoreActivityFreeExceptionTemplate)
        Get
            Return Me._MemberCoreActivityFreeExceptionTemplates
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityFreeExceptionTemplate))
            Me._MemberCoreActivityFreeExceptionTemplates.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. On a loaded object, enumerating it or reading Count
    ''' fetches the rows the first time.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivityResponse", Storage:="_MemberCoreActivityResponses", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityResponses() As EntitySet(Of MemberCoreActivityResponse)
        Get
            Return Me._MemberCoreActivityResponses
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityResponse))
            Me._MemberCoreActivityResponses.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCore, with callbacks on MemberCore1. MemberCoreCompanies1 holds the same
    ''' type joined on MemberCorePersonel.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreCompany", Storage:="_MemberCoreCompanies", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreCompanies() As EntitySet(Of MemberCoreCompany)
        Get
            Return Me._MemberCoreCompanies
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreCompany))
            Me._MemberCoreCompanies.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Same child type as MemberCoreCompanies, but joined on MemberCorePersonel. Its callbacks set
    ''' the child's MemberCore2, so adding an entry here fills that column, not MemberCore.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreCompany1", Storage:="_MemberCoreCompanies1", ThisKey:="ID", OtherKey:="MemberCorePersonel")> _
    Public Property MemberCoreCompanies1() As EntitySet(Of MemberCoreCompany)
        Get
            Return Me._MemberCoreCompanies1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreCompany))
            Me._MemberCoreCompanies1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. Removing an entry only clears the child's
    ''' MemberCore1; nothing here deletes the row.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreConfirmNID", Storage:="_MemberCoreConfirmNIDs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreConfirmNIDs() As EntitySet(Of MemberCoreConfirmNID)
        Get
            Return Me._MemberCoreConfirmNIDs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreConfirmNID))
            Me._MemberCoreConfirmNIDs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. On an object no DataContext loaded, the set holds
    ''' only what callers add; no query runs.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreElection", Storage:="_MemberCoreElections", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreElections() As EntitySet(Of MemberCoreElection)
        Get
            Return Me._MemberCoreElections
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreElection))
            Me._MemberCoreElections.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. Adding to a new member whose ID is still 0 is
    ''' allowed, and the key is resolved when both rows are submitted.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreEncouragement", Storage:="_MemberCoreEncouragements", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreEncouragements() As EntitySet(Of MemberCoreEncouragement)
        Get
            Return Me._MemberCoreEncouragements
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreEncouragement))
            Me._MemberCoreEncouragements.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreInMissionInfo", Storage:="_MemberCoreInMissionInfos", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreInMissionInfos() As EntitySet(Of MemberCoreInMissionInfo)
        Get
            Return Me._MemberCoreInMissionInfos
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreInMissionInfo))
            Me._MemberCoreInMissionInfos.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. The getter hands out the same set every time, so
    ''' edits to it change this member's collection.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreInsurance", Storage:="_MemberCoreInsurances", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreInsurances() As EntitySet(Of MemberCoreInsurance)
        Get
            Return Me._MemberCoreInsurances
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreInsurance))
            Me._MemberCoreInsurances.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreMassage", Storage:="_MemberCoreMassages", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreMassages() As EntitySet(Of MemberCoreMassage)
        Get
            Return Me._MemberCoreMassages
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreMassage))
            Me._MemberCoreMassages.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. The setter replaces the contents through Assign and
    ''' keeps the same set object.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreMission", Storage:="_MemberCoreMissions", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreMissions() As EntitySet(Of MemberCoreMission)
        Get
            Return Me._MemberCoreMissions
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreMission))
            Me._MemberCoreMissions.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreResearch", Storage:="_MemberCoreResearches", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreResearches() As EntitySet(Of MemberCoreResearch)
        Get
            Return Me._MemberCoreResearches
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreResearch))
            Me._MemberCoreResearches.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreTaught", Storage:="_MemberCoreTaughts", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreTaughts() As EntitySet(Of MemberCoreTaught)
        Get
            Return Me._MemberCoreTaughts
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreTaught))
            Me._MemberCoreTaughts.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. On a loaded object the first read of Count loads
    ''' every matching row.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreTransaction", Storage:="_MemberCoreTransactions", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreTransactions() As EntitySet(Of MemberCoreTransaction)
        Get
            Return Me._MemberCoreTransactions
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreTransaction))
            Me._MemberCoreTransactions.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreTransfer", Storage:="_MemberCoreTransfers", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreTransfers() As EntitySet(Of MemberCoreTransfer)
        Get
            Return Me._MemberCoreTransfers
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreTransfer))
            Me._MemberCoreTransfers.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreTranslationandCompilation", Storage:="_MemberCoreTranslationandCompilations", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreTranslationandCompilations() As EntitySet(Of MemberCoreTranslationandCompilation)
        Get
            Return Me._MemberCoreTranslationandCompilations
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreTranslationandCompilation))
            Me._MemberCoreTranslationandCompilations.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. It is unrelated to the MW_Validation key of this
    ''' row, which points the other way.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreValidation", Storage:="_MemberCoreValidations", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreValidations() As EntitySet(Of MemberCoreValidation)
        Get
            Return Me._MemberCoreValidations
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreValidation))
            Me._MemberCoreValidations.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreWorkLog", Storage:="_MemberCoreWorkLogs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreWorkLogs() As EntitySet(Of MemberCoreWorkLog)
        Get
            Return Me._MemberCoreWorkLogs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreWorkLog))
            Me._MemberCoreWorkLogs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_EvvilinPrintForm", Storage:="_EvvilinPrintForms", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property EvvilinPrintForms() As EntitySet(Of EvvilinPrintForm)
        Get
            Return Me._EvvilinPrintForms
        End Get
        Set(value As System.Data.Linq.EntitySet(Of EvvilinPrintForm))
            Me._EvvilinPrintForms.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_OtherMemberCoreActivity", Storage:="_OtherMemberCoreActivities", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OtherMemberCoreActivities() As EntitySet(Of OtherMemberCoreActivity)
        Get
            Return Me._OtherMemberCoreActivities
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OtherMemberCoreActivity))
            Me._OtherMemberCoreActivities.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_ExamAnswerTemp", Storage:="_ExamAnswerTemps", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ExamAnswerTemps() As EntitySet(Of ExamAnswerTemp)
        Get
            Return Me._ExamAnswerTemps
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ExamAnswerTemp))
            Me._ExamAnswerTemps.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_SurvayAnswer", Storage:="_SurvayAnswers", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property SurvayAnswers() As EntitySet(Of SurvayAnswer)
        Get
            Return Me._SurvayAnswers
        End Get
        Set(value As System.Data.Linq.EntitySet(Of SurvayAnswer))
            Me._SurvayAnswers.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_AnswerArchive", Storage:="_AnswerArchives", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property AnswerArchives() As EntitySet(Of AnswerArchive)
        Get
            Return Me._AnswerArchives
        End Get
        Set(value As System.Data.Linq.EntitySet(Of AnswerArchive))
            Me._AnswerArchives.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_QuestionAnswer", Storage:="_QuestionAnswers", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property QuestionAnswers() As EntitySet(Of QuestionAnswer)
        Get
            Return Me._QuestionAnswers
        End Get
        Set(value As System.Data.Linq.EntitySet(Of QuestionAnswer))
            Me._QuestionAnswers.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on the child's MemberCoreSupp column. The callbacks set the child's MemberCore
    ''' property.
    ''' </summary>
    <Association(Name:="MemberCore_DisjunctionCoreLog", Storage:="_DisjunctionCoreLogs", ThisKey:="ID", OtherKey:="MemberCoreSupp")> _
    Public Property DisjunctionCoreLogs() As EntitySet(Of DisjunctionCoreLog)
        Get
            Return Me._DisjunctionCoreLogs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of DisjunctionCoreLog))
            Me._DisjunctionCoreLogs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_DisjunctionMemberCoreCapcity", Storage:="_DisjunctionMemberCoreCapcities", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property DisjunctionMemberCoreCapcities() As EntitySet(Of DisjunctionMemberCoreCapcity)
        Get
            Return Me._DisjunctionMemberCoreCapcities
        End Get
        Set(value As System.Data.Linq.EntitySet(Of DisjunctionMemberCoreCapcity))
            Me._DisjunctionMemberCoreCapcities.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_OfficeRequestMemberCore", Storage:="_OfficeRequestMemberCores", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OfficeRequestMemberCores() As EntitySet(Of OfficeRequestMemberCore)
        Get
            Return Me._OfficeRequestMemberCores
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OfficeRequestMemberCore))
            Me._OfficeRequestMemberCores.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
        Get
            Return Me._MemberCoreCondemnations
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreCondemnation))
            Me._MemberCoreCondemnations.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreRegion", Storage:="_MemberCoreRegions", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreRegions() As EntitySet(Of MemberCoreRegion)
        Get
            Return Me._MemberCoreRegions
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreRegion))
            Me._MemberCoreRegions.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreSupp, with callbacks on the child's MemberCore. DisjunctionCores1 holds
    ''' the same type joined on MemberCoreHelper.
    ''' </summary>
    <Association(Name:="MemberCore_DisjunctionCore", Storage:="_DisjunctionCores", ThisKey:="ID", OtherKey:="MemberCoreSupp")> _
    Public Property DisjunctionCores() As EntitySet(Of DisjunctionCore)
        Get
            Return Me._DisjunctionCores
        End Get
        Set(value As System.Data.Linq.EntitySet(Of DisjunctionCore))
            Me._DisjunctionCores.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreHelper, with callbacks on the child's MemberCore1. One DisjunctionCore
    ''' can appear in both sets, for two different members.
    ''' </summary>
    <Association(Name:="MemberCore_DisjunctionCore1", Storage:="_DisjunctionCores1", ThisKey:="ID", OtherKey:="MemberCoreHelper")> _
    Public Property DisjunctionCores1() As EntitySet(Of DisjunctionCore)
        Get
            Return Me._DisjunctionCores1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of DisjunctionCore))
            Me._DisjunctionCores1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_DisjunctionMemberCoreSanad", Storage:="_DisjunctionMemberCoreSanads", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property DisjunctionMemberCoreSanads() As EntitySet(Of DisjunctionMemberCoreSanad)
        Get
            Return Me._DisjunctionMemberCoreSanads
        End Get
        Set(value As System.Data.Linq.EntitySet(Of DisjunctionMemberCoreSanad))
            Me._DisjunctionMemberCoreSanads.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCore, with callbacks on MemberCore1. CompanyMemberForActivities1 uses
    ''' PersonelMemberCore and MemberCore2.
    ''' </summary>
    <Association(Name:="MemberCore_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property CompanyMemberForActivities() As EntitySet(Of CompanyMemberForActivity)
        Get
            Return Me._CompanyMemberForActivities
        End Get
        Set(value As System.Data.Linq.EntitySet(Of CompanyMemberForActivity))
            Me._CompanyMemberForActivities.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on PersonelMemberCore, with callbacks on the child's MemberCore2, unlike
    ''' CompanyMemberForActivities, which uses MemberCore and MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_CompanyMemberForActivity1", Storage:="_CompanyMemberForActivities1", ThisKey:="ID", OtherKey:="PersonelMemberCore")> _
    Public Property CompanyMemberForActivities1() As EntitySet(Of CompanyMemberForActivity)
        Get
            Return Me._CompanyMemberForActivities1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of CompanyMemberForActivity))
            Me._CompanyMemberForActivities1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreCommentLog", Storage:="_MemberCoreCommentLogs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreCommentLogs() As EntitySet(Of MemberCoreCommentLog)
        Get
            Return Me._MemberCoreCommentLogs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreCommentLog))
            Me._MemberCoreCommentLogs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_SendMemberCoreInformation", Storage:="_SendMemberCoreInformations", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property SendMemberCoreInformations() As EntitySet(Of SendMemberCoreInformation)
        Get
            Return Me._SendMemberCoreInformations
        End Get
        Set(value As System.Data.Linq.EntitySet(Of SendMemberCoreInformation))
            Me._SendMemberCoreInformations.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreActivityFreeDoc", Storage:="_MemberCoreActivityFreeDocs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityFreeDocs() As EntitySet(Of MemberCoreActivityFreeDoc)
        Get
            Return Me._MemberCoreActivityFreeDocs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityFreeDoc))
            Me._MemberCoreActivityFreeDocs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID. As with every set here, a Remove does not delete the
    ''' payment row; it only runs the detach callback.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCorePayment", Storage:="_MemberCorePayments", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCorePayments() As EntitySet(Of MemberCorePayment)
        Get
            Return Me._MemberCorePayments
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCorePayment))
            Me._MemberCorePayments.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_TaskUnitMember", Storage:="_TaskUnitMembers", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property TaskUnitMembers() As EntitySet(Of TaskUnitMember)
        Get
            Return Me._TaskUnitMembers
        End Get
        Set(value As System.Data.Linq.EntitySet(Of TaskUnitMember))
            Me._TaskUnitMembers.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreNoneFinger", Storage:="_MemberCoreNoneFingers", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreNoneFingers() As EntitySet(Of MemberCoreNoneFinger)
        Get
            Return Me._MemberCoreNoneFingers
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreNoneFinger))
            Me._MemberCoreNoneFingers.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreEducationRegistrationFile", Storage:="_MemberCoreEducationRegistrationFiles", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreEducationRegistrationFiles() As EntitySet(Of MemberCoreEducationRegistrationFile)
        Get
            Return Me._MemberCoreEducationRegistrationFiles
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreEducationRegistrationFile))
            Me._MemberCoreEducationRegistrationFiles.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_ClassRoomEngineer", Storage:="_ClassRoomEngineers", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ClassRoomEngineers() As EntitySet(Of ClassRoomEngineer)
        Get
            Return Me._ClassRoomEngineers
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ClassRoomEngineer))
            Me._ClassRoomEngineers.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_ClassRoomEngineersAgain", Storage:="_ClassRoomEngineersAgains", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ClassRoomEngineersAgains() As EntitySet(Of ClassRoomEngineersAgain)
        Get
            Return Me._ClassRoomEngineersAgains
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ClassRoomEngineersAgain))
            Me._ClassRoomEngineersAgains.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreDeclareCandidateLog", Storage:="_MemberCoreDeclareCandidateLogs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreDeclareCandidateLogs() As EntitySet(Of MemberCoreDeclareCandidateLog)
        Get
            Return Me._MemberCoreDeclareCandidateLogs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreDeclareCandidateLog))
            Me._MemberCoreDeclareCandidateLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreRefParam", Storage:="_MemberCoreRefParams", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreRefParams() As EntitySet(Of MemberCoreRefParam)
        Get
            Return Me._MemberCoreRefParams
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreRefParam))
            Me._MemberCoreRefParams.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCore, with callbacks on MemberCore1. PlanDesignProjectNIDs1 holds the same
    ''' type joined on MemberCoreController.
    ''' </summary>
    <Association(Name:="MemberCore_PlanDesignProjectNID", Storage:="_PlanDesignProjectNIDs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property PlanDesignProjectNIDs() As EntitySet(Of PlanDesignProjectNID)
        Get
            Return Me._PlanDesignProjectNIDs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanDesignProjectNID))
            Me._PlanDesignProjectNIDs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreController, with callbacks on the child's MemberCore2.
    ''' </summary>
    <Association(Name:="MemberCore_PlanDesignProjectNID1", Storage:="_PlanDesignProjectNIDs1", ThisKey:="ID", OtherKey:="MemberCoreController")> _
    Public Property PlanDesignProjectNIDs1() As EntitySet(Of PlanDesignProjectNID)
        Get
            Return Me._PlanDesignProjectNIDs1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanDesignProjectNID))
            Me._PlanDesignProjectNIDs1.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
        Get
            Return Me._MemberCoreTariffSanads
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreTariffSanad))
            Me._MemberCoreTariffSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreOffDay", Storage:="_MemberCoreOffDays", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreOffDays() As EntitySet(Of MemberCoreOffDay)
        Get
            Return Me._MemberCoreOffDays
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreOffDay))
            Me._MemberCoreOffDays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreProjectGift", Storage:="_MemberCoreProjectGifts", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreProjectGifts() As EntitySet(Of MemberCoreProjectGift)
        Get
            Return Me._MemberCoreProjectGifts
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreProjectGift))
            Me._MemberCoreProjectGifts.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_ControllerMemberCoreActivityRequestToPay", Storage:="_ControllerMemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ControllerMemberCoreActivityRequestToPays() As EntitySet(Of ControllerMemberCoreActivityRequestToPay)
        Get
            Return Me._ControllerMemberCoreActivityRequestToPays
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ControllerMemberCoreActivityRequestToPay))
            Me._ControllerMemberCoreActivityRequestToPays.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_ElectricRequest", Storage:="_ElectricRequests", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ElectricRequests() As EntitySet(Of ElectricRequest)
        Get
            Return Me._ElectricRequests
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ElectricRequest))
            Me._ElectricRequests.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
        Get
            Return Me._MemberCoreActivityLogs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityLog))
            Me._MemberCoreActivityLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_ExceptionFreeCapacityRule", Storage:="_ExceptionFreeCapacityRules", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ExceptionFreeCapacityRules() As EntitySet(Of ExceptionFreeCapacityRule)
        Get
            Return Me._ExceptionFreeCapacityRules
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ExceptionFreeCapacityRule))
            Me._ExceptionFreeCapacityRules.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_PlanMemberCoreRefParam", Storage:="_PlanMemberCoreRefParams", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property PlanMemberCoreRefParams() As EntitySet(Of PlanMemberCoreRefParam)
        Get
            Return Me._PlanMemberCoreRefParams
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanMemberCoreRefParam))
            Me._PlanMemberCoreRefParams.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_GasPackageRefHistory", Storage:="_GasPackageRefHistories", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasPackageRefHistories() As EntitySet(Of GasPackageRefHistory)
        Get
            Return Me._GasPackageRefHistories
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasPackageRefHistory))
            Me._GasPackageRefHistories.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_GasParamJKDaily", Storage:="_GasParamJKDailies", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasParamJKDailies() As EntitySet(Of GasParamJKDaily)
        Get
            Return Me._GasParamJKDailies
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasParamJKDaily))
            Me._GasParamJKDailies.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreAgent, with callbacks on the child's MemberCore property.
    ''' </summary>
    <Association(Name:="MemberCore_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="MemberCoreAgent")> _
    Public Property GasRequestCores() As EntitySet(Of GasRequestCore)
        Get
            Return Me._GasRequestCores
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasRequestCore))
            Me._GasRequestCores.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_GasMemberCoreStart", Storage:="_GasMemberCoreStarts", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasMemberCoreStarts() As EntitySet(Of GasMemberCoreStart)
        Get
            Return Me._GasMemberCoreStarts
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasMemberCoreStart))
            Me._GasMemberCoreStarts.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_GasMemberCoreOff", Storage:="_GasMemberCoreOffs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasMemberCoreOffs() As EntitySet(Of GasMemberCoreOff)
        Get
            Return Me._GasMemberCoreOffs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasMemberCoreOff))
            Me._GasMemberCoreOffs.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_GasModuleLog", Storage:="_GasModuleLogs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasModuleLogs() As EntitySet(Of GasModuleLog)
        Get
            Return Me._GasModuleLogs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasModuleLog))
            Me._GasModuleLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_PlanMemberCoreOff", Storage:="_PlanMemberCoreOffs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property PlanMemberCoreOffs() As EntitySet(Of PlanMemberCoreOff)
        Get
            Return Me._PlanMemberCoreOffs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanMemberCoreOff))
            Me._PlanMemberCoreOffs.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_PlanMemberCoreCandidateInfo", Storage:="_PlanMemberCoreCandidateInfos", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property PlanMemberCoreCandidateInfos() As EntitySet(Of PlanMemberCoreCandidateInfo)
        Get
            Return Me._PlanMemberCoreCandidateInfos
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanMemberCoreCandidateInfo))
            Me._PlanMemberCoreCandidateInfos.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_PlanMemberCoreActivityRequestTotalListToPay", Storage:="_PlanMemberCoreActivityRequestTotalListToPays", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property PlanMemberCoreActivityRequestTotalListToPays() As EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me._PlanMemberCoreActivityRequestTotalListToPays
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanMemberCoreActivityRequestTotalListToPay))
            Me._PlanMemberCoreActivityRequestTotalListToPays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_PlanMemberCoreActivityRequestToPay", Storage:="_PlanMemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property PlanMemberCoreActivityRequestToPays() As EntitySet(Of PlanMemberCoreActivityRequestToPay)
        Get
            Return Me._PlanMemberCoreActivityRequestToPays
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanMemberCoreActivityRequestToPay))
            Me._PlanMemberCoreActivityRequestToPays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreSpecializationHistory", Storage:="_MemberCoreSpecializationHistories", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreSpecializationHistories() As EntitySet(Of MemberCoreSpecializationHistory)
        Get
            Return Me._MemberCoreSpecializationHistories
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreSpecializationHistory))
            Me._MemberCoreSpecializationHistories.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreSpecialization", Storage:="_MemberCoreSpecializations", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreSpecializations() As EntitySet(Of MemberCoreSpecialization)
        Get
            Return Me._MemberCoreSpecializations
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreSpecialization))
            Me._MemberCoreSpecializations.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreAgentModule, with callbacks on the child's MemberCore1. This pair is the
    ''' reverse of the usual pattern: the set joined on the MemberCore column is GasModules1.
    ''' </summary>
    <Association(Name:="MemberCore_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="MemberCoreAgentModule")> _
    Public Property GasModules() As EntitySet(Of GasModule)
        Get
            Return Me._GasModules
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasModule))
            Me._GasModules.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on the child's MemberCore column, but its callbacks set MemberCore2.
    ''' </summary>
    <Association(Name:="MemberCore_GasModule1", Storage:="_GasModules1", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasModules1() As EntitySet(Of GasModule)
        Get
            Return Me._GasModules1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasModule))
            Me._GasModules1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCore, with callbacks on MemberCore1. PlanRequests1 holds the same type
    ''' joined on Controller.
    ''' </summary>
    <Association(Name:="MemberCore_PlanRequest", Storage:="_PlanRequests", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property PlanRequests() As EntitySet(Of PlanRequest)
        Get
            Return Me._PlanRequests
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanRequest))
            Me._PlanRequests.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on the child's Controller column, with callbacks on MemberCore2. PlanRequests holds
    ''' the same type joined on MemberCore.
    ''' </summary>
    <Association(Name:="MemberCore_PlanRequest1", Storage:="_PlanRequests1", ThisKey:="ID", OtherKey:="Controller")> _
    Public Property PlanRequests1() As EntitySet(Of PlanRequest)
        Get
            Return Me._PlanRequests1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of PlanRequest))
            Me._PlanRequests1.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_GasMemberCoreActivityRequestToPay", Storage:="_GasMemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasMemberCoreActivityRequestToPays() As EntitySet(Of GasMemberCoreActivityRequestToPay)
        Get
            Return Me._GasMemberCoreActivityRequestToPays
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasMemberCoreActivityRequestToPay))
            Me._GasMemberCoreActivityRequestToPays.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_GasMemberCoreActivityRequestTotalListToPay", Storage:="_GasMemberCoreActivityRequestTotalListToPays", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasMemberCoreActivityRequestTotalListToPays() As EntitySet(Of GasMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me._GasMemberCoreActivityRequestTotalListToPays
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasMemberCoreActivityRequestTotalListToPay))
            Me._GasMemberCoreActivityRequestTotalListToPays.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreFile", Storage:="_MemberCoreFiles", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreFiles() As EntitySet(Of MemberCoreFile)
        Get
            Return Me._MemberCoreFiles
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreFile))
            Me._MemberCoreFiles.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreActivityAgent", Storage:="_MemberCoreActivityAgents", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityAgents() As EntitySet(Of MemberCoreActivityAgent)
        Get
            Return Me._MemberCoreActivityAgents
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityAgent))
            Me._MemberCoreActivityAgents.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreActivityCandidate", Storage:="_MemberCoreActivityCandidates", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityCandidates() As EntitySet(Of MemberCoreActivityCandidate)
        Get
            Return Me._MemberCoreActivityCandidates
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityCandidate))
            Me._MemberCoreActivityCandidates.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreLicenseRequest", Storage:="_MemberCoreLicenseRequests", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreLicenseRequests() As EntitySet(Of MemberCoreLicenseRequest)
        Get
            Return Me._MemberCoreLicenseRequests
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreLicenseRequest))
            Me._MemberCoreLicenseRequests.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_ComplainantMemberCoreCollection", Storage:="_ComplainantMemberCoreCollections", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ComplainantMemberCoreCollections() As EntitySet(Of ComplainantMemberCoreCollection)
        Get
            Return Me._ComplainantMemberCoreCollections
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ComplainantMemberCoreCollection))
            Me._ComplainantMemberCoreCollections.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberProfileEvent", Storage:="_MemberProfileEvents", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberProfileEvents() As EntitySet(Of MemberProfileEvent)
        Get
            Return Me._MemberProfileEvents
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberProfileEvent))
            Me._MemberProfileEvents.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreProclamation", Storage:="_MemberCoreProclamations", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreProclamations() As EntitySet(Of MemberCoreProclamation)
        Get
            Return Me._MemberCoreProclamations
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreProclamation))
            Me._MemberCoreProclamations.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_ESIGasLimitionPackage", Storage:="_ESIGasLimitionPackages", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property ESIGasLimitionPackages() As EntitySet(Of ESIGasLimitionPackage)
        Get
            Return Me._ESIGasLimitionPackages
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ESIGasLimitionPackage))
            Me._ESIGasLimitionPackages.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_OwnerRequestAgentMemberCoreCollection", Storage:="_OwnerRequestAgentMemberCoreCollections", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OwnerRequestAgentMemberCoreCollections() As EntitySet(Of OwnerRequestAgentMemberCoreCollection)
        Get
            Return Me._OwnerRequestAgentMemberCoreCollections
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OwnerRequestAgentMemberCoreCollection))
            Me._OwnerRequestAgentMemberCoreCollections.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rows whose MemberCore column equals ID; its callbacks set MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreLicense", Storage:="_MemberCoreLicenses", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreLicenses() As EntitySet(Of MemberCoreLicense)
        Get
            Return Me._MemberCoreLicenses
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreLicense))
            Me._MemberCoreLicenses.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreAgent, with callbacks on the child's MemberCore property.
    ''' </summary>
    <Association(Name:="MemberCore_GasRequestTwoPound", Storage:="_GasRequestTwoPounds", ThisKey:="ID", OtherKey:="MemberCoreAgent")> _
    Public Property GasRequestTwoPounds() As EntitySet(Of GasRequestTwoPound)
        Get
            Return Me._GasRequestTwoPounds
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasRequestTwoPound))
            Me._GasRequestTwoPounds.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreSpecializationRequest", Storage:="_MemberCoreSpecializationRequests", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreSpecializationRequests() As EntitySet(Of MemberCoreSpecializationRequest)
        Get
            Return Me._MemberCoreSpecializationRequests
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreSpecializationRequest))
            Me._MemberCoreSpecializationRequests.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreRequestFromComplainant", Storage:="_MemberCoreRequestFromComplainants", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreRequestFromComplainants() As EntitySet(Of MemberCoreRequestFromComplainant)
        Get
            Return Me._MemberCoreRequestFromComplainants
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreRequestFromComplainant))
            Me._MemberCoreRequestFromComplainants.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_OwnerMemberDeclare", Storage:="_OwnerMemberDeclares", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OwnerMemberDeclares() As EntitySet(Of OwnerMemberDeclare)
        Get
            Return Me._OwnerMemberDeclares
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OwnerMemberDeclare))
            Me._OwnerMemberDeclares.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreSuppCopy, with callbacks on the child's MemberCore property.
    ''' </summary>
    <Association(Name:="MemberCore_ProjectNIDCopy", Storage:="_ProjectNIDCopies", ThisKey:="ID", OtherKey:="MemberCoreSuppCopy")> _
    Public Property ProjectNIDCopies() As EntitySet(Of ProjectNIDCopy)
        Get
            Return Me._ProjectNIDCopies
        End Get
        Set(value As System.Data.Linq.EntitySet(Of ProjectNIDCopy))
            Me._ProjectNIDCopies.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_BookTechFormTitle", Storage:="_BookTechFormTitles", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property BookTechFormTitles() As EntitySet(Of BookTechFormTitle)
        Get
            Return Me._BookTechFormTitles
        End Get
        Set(value As System.Data.Linq.EntitySet(Of BookTechFormTitle))
            Me._BookTechFormTitles.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreScoreSanad", Storage:="_MemberCoreScoreSanads", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreScoreSanads() As EntitySet(Of MemberCoreScoreSanad)
        Get
            Return Me._MemberCoreScoreSanads
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreScoreSanad))
            Me._MemberCoreScoreSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreSessionCourtMemberCoreCollection", Storage:="_MemberCoreSessionCourtMemberCoreCollections", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreSessionCourtMemberCoreCollections() As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)
        Get
            Return Me._MemberCoreSessionCourtMemberCoreCollections
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreSessionCourtMemberCoreCollection))
            Me._MemberCoreSessionCourtMemberCoreCollections.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreFloorTypeLicense", Storage:="_MemberCoreFloorTypeLicenses", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreFloorTypeLicenses() As EntitySet(Of MemberCoreFloorTypeLicense)
        Get
            Return Me._MemberCoreFloorTypeLicenses
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreFloorTypeLicense))
            Me._MemberCoreFloorTypeLicenses.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
        Get
            Return Me._MemberCoreSpecializationSanads
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreSpecializationSanad))
            Me._MemberCoreSpecializationSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreActivityRequestToPay", Storage:="_MemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityRequestToPays() As EntitySet(Of MemberCoreActivityRequestToPay)
        Get
            Return Me._MemberCoreActivityRequestToPays
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityRequestToPay))
            Me._MemberCoreActivityRequestToPays.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCore, with callbacks on MemberCore1. A single MemberCoreActivity can appear
    ''' here for one member and in MemberCoreActivities1 of another.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
        Get
            Return Me._MemberCoreActivities
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivity))
            Me._MemberCoreActivities.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreHelper, with callbacks on the child's MemberCore2. MemberCoreActivities
    ''' holds the same type joined on MemberCore.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivity1", Storage:="_MemberCoreActivities1", ThisKey:="ID", OtherKey:="MemberCoreHelper")> _
    Public Property MemberCoreActivities1() As EntitySet(Of MemberCoreActivity)
        Get
            Return Me._MemberCoreActivities1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivity))
            Me._MemberCoreActivities1.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_OwnerComplainant", Storage:="_OwnerComplainants", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OwnerComplainants() As EntitySet(Of OwnerComplainant)
        Get
            Return Me._OwnerComplainants
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OwnerComplainant))
            Me._OwnerComplainants.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_OwnerSanad", Storage:="_OwnerSanads", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OwnerSanads() As EntitySet(Of OwnerSanad)
        Get
            Return Me._OwnerSanads
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OwnerSanad))
            Me._OwnerSanads.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreShoppingPricing", Storage:="_MemberCoreShoppingPricings", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreShoppingPricings() As EntitySet(Of MemberCoreShoppingPricing)
        Get
            Return Me._MemberCoreShoppingPricings
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreShoppingPricing))
            Me._MemberCoreShoppingPricings.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberProfiles() As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberProfile))
            Me._MemberProfiles.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
        Get
            Return Me._MemberCoreEducationLogs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreEducationLog))
            Me._MemberCoreEducationLogs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCore, with callbacks on MemberCore1. MemberCoreForms1 holds the same type
    ''' joined on MemberCoreReciever.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreForms() As EntitySet(Of MemberCoreForm)
        Get
            Return Me._MemberCoreForms
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreForm))
            Me._MemberCoreForms.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreReciever, with callbacks on the child's MemberCore2.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreForm1", Storage:="_MemberCoreForms1", ThisKey:="ID", OtherKey:="MemberCoreReciever")> _
    Public Property MemberCoreForms1() As EntitySet(Of MemberCoreForm)
        Get
            Return Me._MemberCoreForms1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreForm))
            Me._MemberCoreForms1.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OwnerProjects() As EntitySet(Of OwnerProject)
        Get
            Return Me._OwnerProjects
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OwnerProject))
            Me._OwnerProjects.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreCandidateInfo", Storage:="_MemberCoreCandidateInfos", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreCandidateInfos() As EntitySet(Of MemberCoreCandidateInfo)
        Get
            Return Me._MemberCoreCandidateInfos
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreCandidateInfo))
            Me._MemberCoreCandidateInfos.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreProperty", Storage:="_MemberCoreProperties", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreProperties() As EntitySet(Of MemberCoreProperty)
        Get
            Return Me._MemberCoreProperties
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreProperty))
            Me._MemberCoreProperties.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_OzvHogugiLab", Storage:="_OzvHogugiLabs", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property OzvHogugiLabs() As EntitySet(Of OzvHogugiLab)
        Get
            Return Me._OzvHogugiLabs
        End Get
        Set(value As System.Data.Linq.EntitySet(Of OzvHogugiLab))
            Me._OzvHogugiLabs.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreInfo))
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_GasPackage", Storage:="_GasPackages", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property GasPackages() As EntitySet(Of GasPackage)
        Get
            Return Me._GasPackages
        End Get
        Set(value As System.Data.Linq.EntitySet(Of GasPackage))
            Me._GasPackages.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCorePayer, with callbacks on the child's MemberCore property.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="MemberCorePayer")> _
    Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
        Get
            Return Me._MemberCoreActivitySanads
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivitySanad))
            Me._MemberCoreActivitySanads.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCore, with callbacks on MemberCore1.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="MemberCore")> _
    Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
        Get
            Return Me._MemberCoreActivityRequests
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityRequest))
            Me._MemberCoreActivityRequests.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Joined on MemberCoreSupp, with callbacks on the child's MemberCore2.
    ''' MemberCoreActivityRequests holds the same type joined on MemberCore.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreActivityRequest1", Storage:="_MemberCoreActivityRequests1", ThisKey:="ID", OtherKey:="MemberCoreSupp")> _
    Public Property MemberCoreActivityRequests1() As EntitySet(Of MemberCoreActivityRequest)
        Get
            Return Me._MemberCoreActivityRequests1
        End Get
        Set(value As System.Data.Linq.EntitySet(Of MemberCoreActivityRequest))
            Me._MemberCoreActivityRequests1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey: this row holds the key, BI_MemberStatuse, which points at BI_MemberStatuse.ID.
    ''' Once this reference is loaded or assigned, assigning an object here is the only way to
    ''' change that key without an exception.
    ''' </summary>
    <Association(Name:="BI_MemberStatuse_MemberCore", Storage:="_BI_MemberStatuse1", ThisKey:="BI_MemberStatuse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_MemberStatuse1() As BI_MemberStatuse
        Get
            ' With deferred loading, the first read on a loaded object fetches the parent row.
            ' HasLoadedOrAssignedValue is True from then on, so the scalar BI_MemberStatuse setter
            ' throws on any later change.
            Return Me._BI_MemberStatuse1.Entity
        End Get
        Set(value As BI_MemberStatuse)
            ' Holds the object being replaced, so it can be taken out of that object's MemberCores
            ' before the new one is linked.
            Dim previousValue As BI_MemberStatuse = Me._BI_MemberStatuse1.Entity
            ' Runs when the target differs, or when the reference was never loaded or assigned.
            ' The second test means even a first assignment of Nothing counts: the reference
            ' becomes assigned and the scalar key is cleared to match.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._BI_MemberStatuse1.HasLoadedOrAssignedValue = False)) Then
                ' Raised once, before both the reference and its key column change, so the
                ' DataContext records the original values first.
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Cleared before leaving the old owner's MemberCores. If that collection's
                    ' detach callback sets this property back to Nothing, the nested call finds
                    ' nothing to change and returns instead of recursing.
                    Me._BI_MemberStatuse1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                ' Set before joining value.MemberCores for the same reason: a nested attach that
                ' assigns this property finds it already equal and does nothing.
                Me._BI_MemberStatuse1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adds this member to the parent's MemberCores. When that set's own callbacks
                    ' run, they find _BI_MemberStatuse1 already pointing at value.
                    value.MemberCores.Add(Me)
                    ' Writes the field, not the BI_MemberStatuse property. That setter would throw
                    ' now that the reference has a value. This write keeps the number and the
                    ' object naming the same row.
                    Me._BI_MemberStatuse = value.ID
                Else
                    ' CType(Nothing, Integer?) is an empty Integer?, not 0, so the column is saved
                    ' as NULL.
                    Me._BI_MemberStatuse = CType(Nothing, Integer?)
                End If
                ' Only the reference's name is announced. A listener bound to BI_MemberStatuse
                ' gets no PropertyChanged for the key, even though its value just changed.
                Me.SendPropertyChanged("BI_MemberStatuse1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is an Integer copied from value.ID.
    ''' </summary>
    <Association(Name:="BI_ValidationComment_MemberCore", Storage:="_BI_ValidationComment1", ThisKey:="BI_ValidationComment", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_ValidationComment1() As BI_ValidationComment
        Get
            ' On a fresh object this returns Nothing even when BI_ValidationComment holds a
            ' number, because the reference has no source to load from.
            Return Me._BI_ValidationComment1.Entity
        End Get
        Set(value As BI_ValidationComment)
            Dim previousValue As BI_ValidationComment = Me._BI_ValidationComment1.Entity
            ' Example on a fresh object: assigning Nothing fails the equality test, but the flag
            ' is False, so the block runs. It marks the reference assigned and clears the key. A
            ' second Nothing finds both tests false and does nothing.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._BI_ValidationComment1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_ValidationComment1.Entity = Nothing
                    ' Leaves the old parent's MemberCores before this member joins the new one, so
                    ' the member is never listed under both parents at once.
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._BI_ValidationComment1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    ' If value is itself new, its ID may not be final yet. At submit, LINQ to SQL
                    ' sets this key from the assigned reference.
                    Me._BI_ValidationComment = value.ID
                Else
                    Me._BI_ValidationComment = CType(Nothing, Integer?)
                End If
                Me.SendPropertyChanged("BI_ValidationComment1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short copied from value.ID.
    ''' </summary>
    <Association(Name:="MW_CoIndustry_MemberCore", Storage:="_MW_CoIndustry1", ThisKey:="MW_CoIndustry", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_CoIndustry1() As MW_CoIndustry
        Get
            ' Gives the parent object for the MW_CoIndustry key, loading it on first read when a
            ' DataContext supplied a source.
            Return Me._MW_CoIndustry1.Entity
        End Get
        Set(value As MW_CoIndustry)
            Dim previousValue As MW_CoIndustry = Me._MW_CoIndustry1.Entity
            ' Example: moving from parent A to parent B removes the member from A.MemberCores,
            ' adds it to B.MemberCores and copies B.ID into MW_CoIndustry, all within one Changing
            ' and Changed pair.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_CoIndustry1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_CoIndustry1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_CoIndustry1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    Me._MW_CoIndustry = value.ID
                Else
                    Me._MW_CoIndustry = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("MW_CoIndustry1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short.
    ''' </summary>
    <Association(Name:="MW_Conflictinginterest_MemberCore", Storage:="_MW_Conflictinginterest1", ThisKey:="MW_Conflictinginterest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_Conflictinginterest1() As MW_Conflictinginterest
        Get
            ' On a loaded object, reading this once is enough to block later changes through the
            ' scalar MW_Conflictinginterest property.
            Return Me._MW_Conflictinginterest1.Entity
        End Get
        Set(value As MW_Conflictinginterest)
            Dim previousValue As MW_Conflictinginterest = Me._MW_Conflictinginterest1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_Conflictinginterest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_Conflictinginterest1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_Conflictinginterest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    Me._MW_Conflictinginterest = value.ID
                Else
                    ' Clears the key to an empty Short?, so the column is saved as NULL and not as
                    ' 0.
                    Me._MW_Conflictinginterest = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("MW_Conflictinginterest1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short.
    ''' </summary>
    <Association(Name:="MW_ESIType_MemberCore", Storage:="_MW_ESIType1", ThisKey:="MW_ESIType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ESIType1() As MW_ESIType
        Get
            ' Gives the parent object for the MW_ESIType key, or Nothing when none is loaded or
            ' assigned.
            Return Me._MW_ESIType1.Entity
        End Get
        Set(value As MW_ESIType)
            Dim previousValue As MW_ESIType = Me._MW_ESIType1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_ESIType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ESIType1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_ESIType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    ' From here on, the number and the object agree. Changing the number again
                    ' requires assigning another object here.
                    Me._MW_ESIType = value.ID
                Else
                    Me._MW_ESIType = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("MW_ESIType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short.
    ''' </summary>
    <Association(Name:="MW_MemberCompanyGroup_MemberCore", Storage:="_MW_MemberCompanyGroup1", ThisKey:="MW_MemberCompanyGroup", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCompanyGroup1() As MW_MemberCompanyGroup
        Get
            ' Gives the parent object for the MW_MemberCompanyGroup key.
            Return Me._MW_MemberCompanyGroup1.Entity
        End Get
        Set(value As MW_MemberCompanyGroup)
            Dim previousValue As MW_MemberCompanyGroup = Me._MW_MemberCompanyGroup1.Entity
            ' Assigning the object already held, once the reference is loaded, raises nothing and
            ' leaves both parent sets untouched.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_MemberCompanyGroup1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCompanyGroup1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_MemberCompanyGroup1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    Me._MW_MemberCompanyGroup = value.ID
                Else
                    Me._MW_MemberCompanyGroup = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("MW_MemberCompanyGroup1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short. Assigning Nothing clears
    ''' MW_MemberCoreType to an empty value, not 0.
    ''' </summary>
    <Association(Name:="MW_MemberCoreType_MemberCore", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCoreType1() As MW_MemberCoreType
        Get
            ' Gives the parent object for the MW_MemberCoreType key; see MW_MemberCoreType for the
            ' throwing rule this enables.
            Return Me._MW_MemberCoreType1.Entity
        End Get
        Set(value As MW_MemberCoreType)
            Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCoreType1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_MemberCoreType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    Me._MW_MemberCoreType = value.ID
                Else
                    Me._MW_MemberCoreType = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("MW_MemberCoreType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short.
    ''' </summary>
    <Association(Name:="MW_MemberFreez_MemberCore", Storage:="_MW_MemberFreez1", ThisKey:="MW_MemberFreez", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberFreez1() As MW_MemberFreez
        Get
            ' Gives the parent object for the MW_MemberFreez key.
            Return Me._MW_MemberFreez1.Entity
        End Get
        Set(value As MW_MemberFreez)
            Dim previousValue As MW_MemberFreez = Me._MW_MemberFreez1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_MemberFreez1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberFreez1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_MemberFreez1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    ' Copies the parent's ID into the field directly; going through the
                    ' MW_MemberFreez property would throw, since the reference now has a value.
                    Me._MW_MemberFreez = value.ID
                Else
                    Me._MW_MemberFreez = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("MW_MemberFreez1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short.
    ''' </summary>
    <Association(Name:="MW_MemberInRequest_MemberCore", Storage:="_MW_MemberInRequest1", ThisKey:="MW_MemberInRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberInRequest1() As MW_MemberInRequest
        Get
            ' Gives the parent object for the MW_MemberInRequest key.
            Return Me._MW_MemberInRequest1.Entity
        End Get
        Set(value As MW_MemberInRequest)
            Dim previousValue As MW_MemberInRequest = Me._MW_MemberInRequest1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_MemberInRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberInRequest1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_MemberInRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    Me._MW_MemberInRequest = value.ID
                Else
                    Me._MW_MemberInRequest = CType(Nothing, Short?)
                End If
                ' Only "MW_MemberInRequest1" is announced, though the MW_MemberInRequest number
                ' may have changed as well.
                Me.SendPropertyChanged("MW_MemberInRequest1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_MemberStatuse1; the key is a Short.
    ''' </summary>
    <Association(Name:="MW_Validation_MemberCore", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_Validation1() As MW_Validation
        Get
            ' Gives the parent object for the MW_Validation key.
            Return Me._MW_Validation1.Entity
        End Get
        Set(value As MW_Validation)
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.MemberCores.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCores.Add(Me)
                    Me._MW_Validation = value.ID
                Else
                    ' Assigning Nothing here clears MW_Validation to NULL and, if a parent was
                    ' held, removes this member from that parent's MemberCores.
                    Me._MW_Validation = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext subscribes to this while it tracks the object; that is how edits are
    ''' detected before SubmitChanges.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each write, naming the property that changed. The collection callbacks raise
    ''' only PropertyChanging, so adding or removing children sends no PropertyChanged from this
    ''' object.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before every field write and before each attach or detach, always with the shared
    ''' empty-name args. PropertyChangingEvent is the delegate VB keeps behind the event. It is
    ''' Nothing while no handler is attached, so on an object no DataContext tracks this call does
    ''' nothing. An override that skips this call leaves the DataContext without notice of edits,
    ''' and they may not be saved.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The args carry no name, so a handler cannot tell a column edit from a child attach or
        ' detach. Every call here looks the same to a listener.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the write, with new args carrying the property name. The string must match the
    ''' property name exactly, or bound listeners will not refresh.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built on each call. A name that matches no property, or
            ' Nothing, is passed on without any check.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when an entity joins AddressBookAgents. Setting the child's MemberCore1 is what links
    ''' the row: at submit its key column takes this member's ID, even when the database assigns
    ''' that ID during the same submit. SendPropertyChanging comes first so this object is recorded
    ''' as changing before the child is touched.
    ''' </summary>
    Private Sub attach_AddressBookAgents(entity As AddressBookAgent)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    ''' <summary>
    ''' Runs when an entity leaves AddressBookAgents. It only clears the child's reference; nothing
    ''' here deletes the child row.
    ''' </summary>
    Private Sub detach_AddressBookAgents(entity As AddressBookAgent)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Called by the set itself when an entry joins. Callers add through
    ''' MemberCoreActivityFreeExceptionTemplates rather than calling this directly.
    ''' </summary>
    Private Sub attach_MemberCoreActivityFreeExceptionTemplates(entity As MemberCoreActivityFreeExceptionTemplate)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    ''' <summary>
    ''' Clears the child's MemberCore1. What the child does with its key column in response is
    ''' decided in its own setter.
    ''' </summary>
    Private Sub detach_MemberCoreActivityFreeExceptionTemplates(entity As MemberCoreActivityFreeExceptionTemplate)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityResponses(entity As MemberCoreActivityResponse)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityResponses(entity As MemberCoreActivityResponse)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreCompanies(entity As MemberCoreCompany)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreCompanies(entity As MemberCoreCompany)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore2, not MemberCore1. Entries in MemberCoreCompanies1 link through the second
    ''' reference on the child.
    ''' </summary>
    Private Sub attach_MemberCoreCompanies1(entity As MemberCoreCompany)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    ''' <summary>
    ''' Clears MemberCore2 on the child, leaving its MemberCore1, and so its link to
    ''' MemberCoreCompanies, unchanged.
    ''' </summary>
    Private Sub detach_MemberCoreCompanies1(entity As MemberCoreCompany)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberCoreConfirmNIDs and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_MemberCoreConfirmNIDs(entity As MemberCoreConfirmNID)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreConfirmNIDs(entity As MemberCoreConfirmNID)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreElections(entity As MemberCoreElection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreElections(entity As MemberCoreElection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreEncouragements(entity As MemberCoreEncouragement)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreEncouragements(entity As MemberCoreEncouragement)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreInMissionInfos(entity As MemberCoreInMissionInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreInMissionInfos(entity As MemberCoreInMissionInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreInsurances(entity As MemberCoreInsurance)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreInsurances(entity As MemberCoreInsurance)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreMassages(entity As MemberCoreMassage)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreMassages(entity As MemberCoreMassage)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreMissions(entity As MemberCoreMission)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreMissions(entity As MemberCoreMission)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreResearches(entity As MemberCoreResearch)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreResearches(entity As MemberCoreResearch)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreTaughts(entity As MemberCoreTaught)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreTaughts(entity As MemberCoreTaught)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreTransactions(entity As MemberCoreTransaction)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreTransactions(entity As MemberCoreTransaction)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberCoreTransfers and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_MemberCoreTransfers(entity As MemberCoreTransfer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreTransfers(entity As MemberCoreTransfer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreTranslationandCompilations(entity As MemberCoreTranslationandCompilation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreTranslationandCompilations(entity As MemberCoreTranslationandCompilation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreValidations(entity As MemberCoreValidation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreValidations(entity As MemberCoreValidation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreWorkLogs(entity As MemberCoreWorkLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreWorkLogs(entity As MemberCoreWorkLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_EvvilinPrintForms(entity As EvvilinPrintForm)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_EvvilinPrintForms(entity As EvvilinPrintForm)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_OtherMemberCoreActivities(entity As OtherMemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OtherMemberCoreActivities(entity As OtherMemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins ExamAnswerTemps and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_ExamAnswerTemps(entity As ExamAnswerTemp)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ExamAnswerTemps(entity As ExamAnswerTemp)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_SurvayAnswers(entity As SurvayAnswer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_SurvayAnswers(entity As SurvayAnswer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_AnswerArchives(entity As AnswerArchive)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_AnswerArchives(entity As AnswerArchive)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_QuestionAnswers(entity As QuestionAnswer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_QuestionAnswers(entity As QuestionAnswer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' This pair sets the child's MemberCore property, not MemberCore1 as most collections here do.
    ''' </summary>
    Private Sub attach_DisjunctionCoreLogs(entity As DisjunctionCoreLog)
        Me.SendPropertyChanging()
        entity.MemberCore = Me
    End Sub

    ''' <summary>
    ''' Clears the child's MemberCore, the reference that matches the MemberCoreSupp join of
    ''' DisjunctionCoreLogs.
    ''' </summary>
    Private Sub detach_DisjunctionCoreLogs(entity As DisjunctionCoreLog)
        Me.SendPropertyChanging()
        entity.MemberCore = Nothing
    End Sub

    Private Sub attach_DisjunctionMemberCoreCapcities(entity As DisjunctionMemberCoreCapcity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_DisjunctionMemberCoreCapcities(entity As DisjunctionMemberCoreCapcity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_OfficeRequestMemberCores(entity As OfficeRequestMemberCore)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OfficeRequestMemberCores(entity As OfficeRequestMemberCore)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreCondemnations(entity As MemberCoreCondemnation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreCondemnations(entity As MemberCoreCondemnation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreRegions(entity As MemberCoreRegion)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreRegions(entity As MemberCoreRegion)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore, unlike the DisjunctionCores1 pair below, which sets MemberCore1. In every
    ''' collection here whose callbacks set the child's MemberCore, the join column is one other
    ''' than MemberCore.
    ''' </summary>
    Private Sub attach_DisjunctionCores(entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MemberCore = Me
    End Sub

    Private Sub detach_DisjunctionCores(entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MemberCore = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore1, for the MemberCoreHelper join of DisjunctionCores1.
    ''' </summary>
    Private Sub attach_DisjunctionCores1(entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_DisjunctionCores1(entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_DisjunctionMemberCoreSanads(entity As DisjunctionMemberCoreSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_DisjunctionMemberCoreSanads(entity As DisjunctionMemberCoreSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_CompanyMemberForActivities(entity As CompanyMemberForActivity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_CompanyMemberForActivities(entity As CompanyMemberForActivity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore2, for the PersonelMemberCore join of CompanyMemberForActivities1.
    ''' </summary>
    Private Sub attach_CompanyMemberForActivities1(entity As CompanyMemberForActivity)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    ''' <summary>
    ''' Clears only MemberCore2. The child's link through MemberCore1 to another member's
    ''' CompanyMemberForActivities is left alone.
    ''' </summary>
    Private Sub detach_CompanyMemberForActivities1(entity As CompanyMemberForActivity)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    Private Sub attach_MemberCoreCommentLogs(entity As MemberCoreCommentLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreCommentLogs(entity As MemberCoreCommentLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_SendMemberCoreInformations(entity As SendMemberCoreInformation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_SendMemberCoreInformations(entity As SendMemberCoreInformation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityFreeDocs(entity As MemberCoreActivityFreeDoc)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityFreeDocs(entity As MemberCoreActivityFreeDoc)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberCorePayments. Nothing in this row changes, though the
    ''' row is still reported as changing first.
    ''' </summary>
    Private Sub attach_MemberCorePayments(entity As MemberCorePayment)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCorePayments(entity As MemberCorePayment)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_TaskUnitMembers(entity As TaskUnitMember)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_TaskUnitMembers(entity As TaskUnitMember)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreNoneFingers(entity As MemberCoreNoneFinger)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreNoneFingers(entity As MemberCoreNoneFinger)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreEducationRegistrationFiles(entity As MemberCoreEducationRegistrationFile)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreEducationRegistrationFiles(entity As MemberCoreEducationRegistrationFile)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_ClassRoomEngineers(entity As ClassRoomEngineer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ClassRoomEngineers(entity As ClassRoomEngineer)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_ClassRoomEngineersAgains(entity As ClassRoomEngineersAgain)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ClassRoomEngineersAgains(entity As ClassRoomEngineersAgain)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreDeclareCandidateLogs(entity As MemberCoreDeclareCandidateLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreDeclareCandidateLogs(entity As MemberCoreDeclareCandidateLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreRefParams(entity As MemberCoreRefParam)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreRefParams(entity As MemberCoreRefParam)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_PlanDesignProjectNIDs(entity As PlanDesignProjectNID)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_PlanDesignProjectNIDs(entity As PlanDesignProjectNID)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore2, for the MemberCoreController join of PlanDesignProjectNIDs1.
    ''' </summary>
    Private Sub attach_PlanDesignProjectNIDs1(entity As PlanDesignProjectNID)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    ''' <summary>
    ''' Clears MemberCore2; MemberCore1, used by PlanDesignProjectNIDs, is left alone.
    ''' </summary>
    Private Sub detach_PlanDesignProjectNIDs1(entity As PlanDesignProjectNID)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    Private Sub attach_MemberCoreTariffSanads(entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreTariffSanads(entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreOffDays(entity As MemberCoreOffDay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreOffDays(entity As MemberCoreOffDay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreProjectGifts(entity As MemberCoreProjectGift)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreProjectGifts(entity As MemberCoreProjectGift)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_ControllerMemberCoreActivityRequestToPays(entity As ControllerMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ControllerMemberCoreActivityRequestToPays(entity As ControllerMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins ElectricRequests and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_ElectricRequests(entity As ElectricRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ElectricRequests(entity As ElectricRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityLogs(entity As MemberCoreActivityLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityLogs(entity As MemberCoreActivityLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_ExceptionFreeCapacityRules(entity As ExceptionFreeCapacityRule)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ExceptionFreeCapacityRules(entity As ExceptionFreeCapacityRule)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_PlanMemberCoreRefParams(entity As PlanMemberCoreRefParam)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_PlanMemberCoreRefParams(entity As PlanMemberCoreRefParam)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_GasPackageRefHistories(entity As GasPackageRefHistory)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasPackageRefHistories(entity As GasPackageRefHistory)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_GasParamJKDailies(entity As GasParamJKDaily)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasParamJKDailies(entity As GasParamJKDaily)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore, for the MemberCoreAgent join of GasRequestCores.
    ''' </summary>
    Private Sub attach_GasRequestCores(entity As GasRequestCore)
        Me.SendPropertyChanging()
        entity.MemberCore = Me
    End Sub

    ''' <summary>
    ''' Clears the child's MemberCore. Nothing here deletes the GasRequestCore row.
    ''' </summary>
    Private Sub detach_GasRequestCores(entity As GasRequestCore)
        Me.SendPropertyChanging()
        entity.MemberCore = Nothing
    End Sub

    Private Sub attach_GasMemberCoreStarts(entity As GasMemberCoreStart)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasMemberCoreStarts(entity As GasMemberCoreStart)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_GasMemberCoreOffs(entity As GasMemberCoreOff)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasMemberCoreOffs(entity As GasMemberCoreOff)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_GasModuleLogs(entity As GasModuleLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasModuleLogs(entity As GasModuleLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_PlanMemberCoreOffs(entity As PlanMemberCoreOff)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_PlanMemberCoreOffs(entity As PlanMemberCoreOff)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_PlanMemberCoreCandidateInfos(entity As PlanMemberCoreCandidateInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_PlanMemberCoreCandidateInfos(entity As PlanMemberCoreCandidateInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_PlanMemberCoreActivityRequestTotalListToPays(entity As PlanMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_PlanMemberCoreActivityRequestTotalListToPays(entity As PlanMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_PlanMemberCoreActivityRequestToPays(entity As PlanMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_PlanMemberCoreActivityRequestToPays(entity As PlanMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationHistories(entity As MemberCoreSpecializationHistory)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationHistories(entity As MemberCoreSpecializationHistory)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializations(entity As MemberCoreSpecialization)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializations(entity As MemberCoreSpecialization)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore1, even though GasModules is joined on MemberCoreAgentModule.
    ''' </summary>
    Private Sub attach_GasModules(entity As GasModule)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasModules(entity As GasModule)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' GasModules1 uses MemberCore2 even though its join column is MemberCore. Do not assume the
    ''' "1" suffix maps to the MemberCore column.
    ''' </summary>
    Private Sub attach_GasModules1(entity As GasModule)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    ''' <summary>
    ''' Clears MemberCore2, matching the attach above.
    ''' </summary>
    Private Sub detach_GasModules1(entity As GasModule)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    Private Sub attach_PlanRequests(entity As PlanRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_PlanRequests(entity As PlanRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore2, for the Controller join of PlanRequests1.
    ''' </summary>
    Private Sub attach_PlanRequests1(entity As PlanRequest)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    ''' <summary>
    ''' Clears MemberCore2; MemberCore1, used by PlanRequests, is left alone.
    ''' </summary>
    Private Sub detach_PlanRequests1(entity As PlanRequest)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    Private Sub attach_GasMemberCoreActivityRequestToPays(entity As GasMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasMemberCoreActivityRequestToPays(entity As GasMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_GasMemberCoreActivityRequestTotalListToPays(entity As GasMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasMemberCoreActivityRequestTotalListToPays(entity As GasMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberCoreFiles and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_MemberCoreFiles(entity As MemberCoreFile)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreFiles(entity As MemberCoreFile)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityAgents(entity As MemberCoreActivityAgent)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityAgents(entity As MemberCoreActivityAgent)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityCandidates(entity As MemberCoreActivityCandidate)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityCandidates(entity As MemberCoreActivityCandidate)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreLicenseRequests(entity As MemberCoreLicenseRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreLicenseRequests(entity As MemberCoreLicenseRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_ComplainantMemberCoreCollections(entity As ComplainantMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ComplainantMemberCoreCollections(entity As ComplainantMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberProfileEvents(entity As MemberProfileEvent)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberProfileEvents(entity As MemberProfileEvent)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreProclamations(entity As MemberCoreProclamation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreProclamations(entity As MemberCoreProclamation)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_ESIGasLimitionPackages(entity As ESIGasLimitionPackage)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_ESIGasLimitionPackages(entity As ESIGasLimitionPackage)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_OwnerRequestAgentMemberCoreCollections(entity As OwnerRequestAgentMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OwnerRequestAgentMemberCoreCollections(entity As OwnerRequestAgentMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberCoreLicenses and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_MemberCoreLicenses(entity As MemberCoreLicense)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreLicenses(entity As MemberCoreLicense)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore, for the MemberCoreAgent join of GasRequestTwoPounds.
    ''' </summary>
    Private Sub attach_GasRequestTwoPounds(entity As GasRequestTwoPound)
        Me.SendPropertyChanging()
        entity.MemberCore = Me
    End Sub

    Private Sub detach_GasRequestTwoPounds(entity As GasRequestTwoPound)
        Me.SendPropertyChanging()
        entity.MemberCore = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationRequests(entity As MemberCoreSpecializationRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationRequests(entity As MemberCoreSpecializationRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreRequestFromComplainants(entity As MemberCoreRequestFromComplainant)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreRequestFromComplainants(entity As MemberCoreRequestFromComplainant)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_OwnerMemberDeclares(entity As OwnerMemberDeclare)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OwnerMemberDeclares(entity As OwnerMemberDeclare)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore, for the MemberCoreSuppCopy join of ProjectNIDCopies.
    ''' </summary>
    Private Sub attach_ProjectNIDCopies(entity As ProjectNIDCopy)
        Me.SendPropertyChanging()
        entity.MemberCore = Me
    End Sub

    Private Sub detach_ProjectNIDCopies(entity As ProjectNIDCopy)
        Me.SendPropertyChanging()
        entity.MemberCore = Nothing
    End Sub

    Private Sub attach_BookTechFormTitles(entity As BookTechFormTitle)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_BookTechFormTitles(entity As BookTechFormTitle)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreScoreSanads(entity As MemberCoreScoreSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreScoreSanads(entity As MemberCoreScoreSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSessionCourtMemberCoreCollections(entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreSessionCourtMemberCoreCollections(entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreFloorTypeLicenses(entity As MemberCoreFloorTypeLicense)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreFloorTypeLicenses(entity As MemberCoreFloorTypeLicense)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationSanads(entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationSanads(entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityRequestToPays(entity As MemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequestToPays(entity As MemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivities(entity As MemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreActivities(entity As MemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore2, for the MemberCoreHelper join of MemberCoreActivities1.
    ''' </summary>
    Private Sub attach_MemberCoreActivities1(entity As MemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    ''' <summary>
    ''' Clears MemberCore2; MemberCore1, used by MemberCoreActivities, is left alone.
    ''' </summary>
    Private Sub detach_MemberCoreActivities1(entity As MemberCoreActivity)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    Private Sub attach_OwnerComplainants(entity As OwnerComplainant)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OwnerComplainants(entity As OwnerComplainant)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_OwnerSanads(entity As OwnerSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OwnerSanads(entity As OwnerSanad)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreShoppingPricings(entity As MemberCoreShoppingPricing)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreShoppingPricings(entity As MemberCoreShoppingPricing)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberProfiles and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_MemberProfiles(entity As MemberProfile)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberProfiles(entity As MemberProfile)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreEducationLogs(entity As MemberCoreEducationLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreEducationLogs(entity As MemberCoreEducationLog)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreForms(entity As MemberCoreForm)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreForms(entity As MemberCoreForm)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore2, for the MemberCoreReciever join of MemberCoreForms1.
    ''' </summary>
    Private Sub attach_MemberCoreForms1(entity As MemberCoreForm)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    Private Sub detach_MemberCoreForms1(entity As MemberCoreForm)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    Private Sub attach_OwnerProjects(entity As OwnerProject)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OwnerProjects(entity As OwnerProject)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreCandidateInfos(entity As MemberCoreCandidateInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreCandidateInfos(entity As MemberCoreCandidateInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_MemberCoreProperties(entity As MemberCoreProperty)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreProperties(entity As MemberCoreProperty)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_OzvHogugiLabs(entity As OzvHogugiLab)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_OzvHogugiLabs(entity As OzvHogugiLab)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberCoreInfos and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    Private Sub attach_GasPackages(entity As GasPackage)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    Private Sub detach_GasPackages(entity As GasPackage)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore, for the MemberCorePayer join of MemberCoreActivitySanads.
    ''' </summary>
    Private Sub attach_MemberCoreActivitySanads(entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging()
        entity.MemberCore = Me
    End Sub

    Private Sub detach_MemberCoreActivitySanads(entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging()
        entity.MemberCore = Nothing
    End Sub

    ''' <summary>
    ''' Runs on each entry that joins MemberCoreActivityRequests and sets that child's MemberCore1.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequests(entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Me
    End Sub

    ''' <summary>
    ''' Clears MemberCore1; a link the same child holds through MemberCore2 is not affected.
    ''' </summary>
    Private Sub detach_MemberCoreActivityRequests(entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging()
        entity.MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Sets MemberCore2, for the MemberCoreSupp join of MemberCoreActivityRequests1.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequests1(entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Me
    End Sub

    ''' <summary>
    ''' Clears MemberCore2. This is the last callback pair, and it is matched by the last set built
    ''' in New.
    ''' </summary>
    Private Sub detach_MemberCoreActivityRequests1(entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging()
        entity.MemberCore2 = Nothing
    End Sub

    ''' <summary>
    ''' Has no Column attribute, so it is neither saved nor loaded. Setting it raises no events and
    ''' does not mark the row as changed. Every new instance starts with Nothing, including every
    ''' object the DataContext materializes.
    ''' </summary>
    Public Property Extra_SanadForUnValidDate As String

End Class
