Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' Maps to dbo.MW_MemberCourse. There are four columns keyed by ID. Every other member is the
''' parent side of a one-to-many link that matches a child column against ID. The class raises
''' PropertyChanging and PropertyChanged so a DataContext can track edits without keeping a copy of
''' every loaded row.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCourse")>  _
Public Class MW_MemberCourse
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	
     ''' <summary>
     ''' Holds the primary key. A new instance starts at 0 until ID is assigned. LINQ to SQL writes
     ''' this field directly through the Storage mapping when it loads a row, so a load never passes
     ''' through the setter and raises no events.
     ''' </summary>
     Private _ID As Short
    
	
     ''' <summary>
     ''' Backing field for Description. It starts as Nothing on a new instance. The loader writes it
     ''' directly through Storage, so the setter's ordinal comparison never runs on load.
     ''' </summary>
     Private _Description As String
    
	
     ''' <summary>
     ''' Backing field for OrderIndex. A new instance starts with no value (HasValue is False), not
     ''' with 0. The setter treats those two states as different.
     ''' </summary>
     Private _OrderIndex As Global.System.Nullable(Of Integer)
    
	
     ''' <summary>
     ''' Backing field for Exp. Like Description, it starts as Nothing and is filled directly by the
     ''' loader through Storage.
     ''' </summary>
     Private _Exp As String
    
     ''' <summary>
     ''' There is one set per foreign key in a child table that refers to this course's ID.
     ''' MultiServiceRule and MemberCoreProjectGift each appear twice because their rows refer to a
     ''' course through two different columns.
     ''' </summary>
     Private _BaseTemplatePrintParams As EntitySet(Of BaseTemplatePrintParam)
     ''' <summary>
     ''' Holds MemberCoreActivityEditRequest children whose MW_MemberCourse column matches this
     ''' course's ID. The constructor creates the set object once, and nothing replaces it
     ''' afterwards.
     ''' </summary>
     Private _MemberCoreActivityEditRequests As EntitySet(Of MemberCoreActivityEditRequest)
     Private _MemberCoreCompanies As EntitySet(Of MemberCoreCompany)
     Private _MemberCoreInMissionDetails As EntitySet(Of MemberCoreInMissionDetail)
     Private _MemberCoreTransactions As EntitySet(Of MemberCoreTransaction)
     Private _OtherMemberCoreActivities As EntitySet(Of OtherMemberCoreActivity)
     Private _PersonelAgentBaseFormTemplateGroups As EntitySet(Of PersonelAgentBaseFormTemplateGroup)
     Private _TaskTemplates As EntitySet(Of TaskTemplate)
     Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)
     Private _TemplateOfficeRequestFiles As EntitySet(Of TemplateOfficeRequestFile)
     Private _TemplateOfficeRequestFileHistories As EntitySet(Of TemplateOfficeRequestFileHistory)
     Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)
     Private _MemberCoreActivityRequestSanads As EntitySet(Of MemberCoreActivityRequestSanad)
     Private _MemberCoreActivityFreeDocs As EntitySet(Of MemberCoreActivityFreeDoc)
     Private _RefAvarageDailyWorks As EntitySet(Of RefAvarageDailyWork)
     Private _TaskTemplateByProjectReqTypes As EntitySet(Of TaskTemplateByProjectReqType)
     Private _MW_CapacityCourses As EntitySet(Of MW_CapacityCourse)
     Private _Majors As EntitySet(Of Major)
     Private _BI_RefSliceTimeSettings As EntitySet(Of BI_RefSliceTimeSetting)
     Private _MemberCoreActivityRequestProjectNIDExceptions As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
     Private _PlanDesignProjectNIDs As EntitySet(Of PlanDesignProjectNID)
     Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
     Private _MultiServiceRules As EntitySet(Of MultiServiceRule)
     ''' <summary>
     ''' Second set of MultiServiceRule rows. It is kept apart from _MultiServiceRules so that each
     ''' set follows the rows linked through its own column and writes its own child reference.
     ''' </summary>
     Private _MultiServiceRules1 As EntitySet(Of MultiServiceRule)
     Private _BI_MemberCoreToPays As EntitySet(Of BI_MemberCoreToPay)
     Private _MemberCoreProjectGifts As EntitySet(Of MemberCoreProjectGift)
     ''' <summary>
     ''' Second MemberCoreProjectGift set. It pairs with _MemberCoreProjectGifts but follows the
     ''' other course column on the gift row.
     ''' </summary>
     Private _MemberCoreProjectGifts1 As EntitySet(Of MemberCoreProjectGift)
     Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)
     Private _ExceptionFreeCapacityRules As EntitySet(Of ExceptionFreeCapacityRule)
     Private _MemberCoreSpecializationHistories As EntitySet(Of MemberCoreSpecializationHistory)
     Private _MemberCoreSpecializations As EntitySet(Of MemberCoreSpecialization)
     Private _DefaultMemberCapacities As EntitySet(Of DefaultMemberCapacity)
     Private _PlanSignitureSettings As EntitySet(Of PlanSignitureSetting)
     Private _MemberCoreActivityAgentRules As EntitySet(Of MemberCoreActivityAgentRule)
     Private _ExceptionProjectNIDForControllers As EntitySet(Of ExceptionProjectNIDForController)
     Private _BI_MemberCapacities As EntitySet(Of BI_MemberCapacity)
     Private _BI_RuleMultiMemberForNIDs As EntitySet(Of BI_RuleMultiMemberForNID)
     Private _MemberCoreActivityFreeRules As EntitySet(Of MemberCoreActivityFreeRule)
     Private _BI_TaxTariffGroupProjects As EntitySet(Of BI_TaxTariffGroupProject)
     Private _BaseFormTemplateTaskCourses As EntitySet(Of BaseFormTemplateTaskCourse)
     Private _ESILimitionTaskCourses As EntitySet(Of ESILimitionTaskCourse)
     Private _OwnerRequestAgentMemberCoreCollections As EntitySet(Of OwnerRequestAgentMemberCoreCollection)
     Private _MemberCoreSpecializationSanadTotals As EntitySet(Of MemberCoreSpecializationSanadTotal)
     Private _OwnerRequestAgentMemberCoreServiceTemplates As EntitySet(Of OwnerRequestAgentMemberCoreServiceTemplate)
     Private _BI_OwnerRequestAgentServices As EntitySet(Of BI_OwnerRequestAgentService)
     Private _OwnerRequestAgentMemberCoreTemplates As EntitySet(Of OwnerRequestAgentMemberCoreTemplate)
     Private _MemberCoreSpecializationRequests As EntitySet(Of MemberCoreSpecializationRequest)
     Private _ProjectNIDTechBookPageingTemplates As EntitySet(Of ProjectNIDTechBookPageingTemplate)
     Private _Announcements As EntitySet(Of Announcement)
     Private _TemplateRuleForceds As EntitySet(Of TemplateRuleForced)
     Private _OwnerProjectTemplates As EntitySet(Of OwnerProjectTemplate)
     Private _OwnerProjectDrafts As EntitySet(Of OwnerProjectDraft)
     Private _BaseBookTechTemplateGroups As EntitySet(Of BaseBookTechTemplateGroup)
     ''' <summary>
     ''' RuleTemplateTask children. Its association keys on MW_MemberCourseParam rather than on
     ''' MW_MemberCourse like most sets here.
     ''' </summary>
     Private _RuleTemplateTasks As EntitySet(Of RuleTemplateTask)
     Private _SettingPublicTaskIssues As EntitySet(Of SettingPublicTaskIssue)
     Private _BookTechForms As EntitySet(Of BookTechForm)
     Private _MemberCoreScoreSanads As EntitySet(Of MemberCoreScoreSanad)
     Private _MemberCoreSessionCourtMemberCoreCollections As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)
     Private _BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)
     Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)
     Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
     Private _PersonelAgentControllers As EntitySet(Of PersonelAgentController)
     Private _TaskTemplateByProjectLicTypes As EntitySet(Of TaskTemplateByProjectLicType)
     Private _ProjectNIDOprationFinals As EntitySet(Of ProjectNIDOprationFinal)
     ''' <summary>
     ''' Last of the child sets. Every set field from _BaseTemplatePrintParams down to this one is
     ''' created in the constructor.
     ''' </summary>
     Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)
    
#End Region

	
	''' <summary>
	''' Every EntitySet field is assigned only here, so none of them is ever Nothing. The property
	''' setters refill the existing sets with Assign and never replace them.
	''' </summary>
	Public Sub New()

         ' Only Object's constructor runs here. No mapped column is set, so ID stays 0,
         ' Description and Exp stay Nothing, and OrderIndex has no value until the caller or the
         ' loader fills them.
         MyBase.New
		
		' Each set is bound to its own attach and detach pair. Adding a child runs attach, which
		' points the child back at this course. Removing a child runs detach, which clears that
		' reference. Passing the wrong pair would link children through the wrong reference.
		Me._BaseTemplatePrintParams = New EntitySet(Of BaseTemplatePrintParam)(AddressOf Me.attach_BaseTemplatePrintParams, AddressOf Me.detach_BaseTemplatePrintParams)
		' Every set below has the same form. The AddressOf delegates capture Me, so each set stays
		' bound to this instance and calls back into it for as long as the set lives.
		Me._MemberCoreActivityEditRequests = New EntitySet(Of MemberCoreActivityEditRequest)(AddressOf Me.attach_MemberCoreActivityEditRequests, AddressOf Me.detach_MemberCoreActivityEditRequests)
		Me._MemberCoreCompanies = New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies, AddressOf Me.detach_MemberCoreCompanies)
		Me._MemberCoreInMissionDetails = New EntitySet(Of MemberCoreInMissionDetail)(AddressOf Me.attach_MemberCoreInMissionDetails, AddressOf Me.detach_MemberCoreInMissionDetails)
		Me._MemberCoreTransactions = New EntitySet(Of MemberCoreTransaction)(AddressOf Me.attach_MemberCoreTransactions, AddressOf Me.detach_MemberCoreTransactions)
		Me._OtherMemberCoreActivities = New EntitySet(Of OtherMemberCoreActivity)(AddressOf Me.attach_OtherMemberCoreActivities, AddressOf Me.detach_OtherMemberCoreActivities)
		Me._PersonelAgentBaseFormTemplateGroups = New EntitySet(Of PersonelAgentBaseFormTemplateGroup)(AddressOf Me.attach_PersonelAgentBaseFormTemplateGroups, AddressOf Me.detach_PersonelAgentBaseFormTemplateGroups)
		Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
		Me._TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf Me.attach_TaskTemplateHistories, AddressOf Me.detach_TaskTemplateHistories)
		Me._TemplateOfficeRequestFiles = New EntitySet(Of TemplateOfficeRequestFile)(AddressOf Me.attach_TemplateOfficeRequestFiles, AddressOf Me.detach_TemplateOfficeRequestFiles)
		Me._TemplateOfficeRequestFileHistories = New EntitySet(Of TemplateOfficeRequestFileHistory)(AddressOf Me.attach_TemplateOfficeRequestFileHistories, AddressOf Me.detach_TemplateOfficeRequestFileHistories)
		Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)
		Me._MemberCoreActivityRequestSanads = New EntitySet(Of MemberCoreActivityRequestSanad)(AddressOf Me.attach_MemberCoreActivityRequestSanads, AddressOf Me.detach_MemberCoreActivityRequestSanads)
		Me._MemberCoreActivityFreeDocs = New EntitySet(Of MemberCoreActivityFreeDoc)(AddressOf Me.attach_MemberCoreActivityFreeDocs, AddressOf Me.detach_MemberCoreActivityFreeDocs)
		Me._RefAvarageDailyWorks = New EntitySet(Of RefAvarageDailyWork)(AddressOf Me.attach_RefAvarageDailyWorks, AddressOf Me.detach_RefAvarageDailyWorks)
		Me._TaskTemplateByProjectReqTypes = New EntitySet(Of TaskTemplateByProjectReqType)(AddressOf Me.attach_TaskTemplateByProjectReqTypes, AddressOf Me.detach_TaskTemplateByProjectReqTypes)
		Me._MW_CapacityCourses = New EntitySet(Of MW_CapacityCourse)(AddressOf Me.attach_MW_CapacityCourses, AddressOf Me.detach_MW_CapacityCourses)
		Me._Majors = New EntitySet(Of Major)(AddressOf Me.attach_Majors, AddressOf Me.detach_Majors)
		Me._BI_RefSliceTimeSettings = New EntitySet(Of BI_RefSliceTimeSetting)(AddressOf Me.attach_BI_RefSliceTimeSettings, AddressOf Me.detach_BI_RefSliceTimeSettings)
		Me._MemberCoreActivityRequestProjectNIDExceptions = New EntitySet(Of MemberCoreActivityRequestProjectNIDException)(AddressOf Me.attach_MemberCoreActivityRequestProjectNIDExceptions, AddressOf Me.detach_MemberCoreActivityRequestProjectNIDExceptions)
		Me._PlanDesignProjectNIDs = New EntitySet(Of PlanDesignProjectNID)(AddressOf Me.attach_PlanDesignProjectNIDs, AddressOf Me.detach_PlanDesignProjectNIDs)
		Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
		' Do not swap the handlers of the MultiServiceRules pair. This set's handlers write
		' MW_MemberCourse1 on the child, and the next set's handlers write MW_MemberCourse2.
		Me._MultiServiceRules = New EntitySet(Of MultiServiceRule)(AddressOf Me.attach_MultiServiceRules, AddressOf Me.detach_MultiServiceRules)
		Me._MultiServiceRules1 = New EntitySet(Of MultiServiceRule)(AddressOf Me.attach_MultiServiceRules1, AddressOf Me.detach_MultiServiceRules1)
		Me._BI_MemberCoreToPays = New EntitySet(Of BI_MemberCoreToPay)(AddressOf Me.attach_BI_MemberCoreToPays, AddressOf Me.detach_BI_MemberCoreToPays)
		' This is the same split as the MultiServiceRule pair. MemberCoreProjectGifts writes the
		' child's MW_MemberCourse1, and MemberCoreProjectGifts1 on the next line writes
		' MW_MemberCourse2.
		Me._MemberCoreProjectGifts = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts, AddressOf Me.detach_MemberCoreProjectGifts)
		Me._MemberCoreProjectGifts1 = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts1, AddressOf Me.detach_MemberCoreProjectGifts1)
		Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
		Me._ExceptionFreeCapacityRules = New EntitySet(Of ExceptionFreeCapacityRule)(AddressOf Me.attach_ExceptionFreeCapacityRules, AddressOf Me.detach_ExceptionFreeCapacityRules)
		Me._MemberCoreSpecializationHistories = New EntitySet(Of MemberCoreSpecializationHistory)(AddressOf Me.attach_MemberCoreSpecializationHistories, AddressOf Me.detach_MemberCoreSpecializationHistories)
		Me._MemberCoreSpecializations = New EntitySet(Of MemberCoreSpecialization)(AddressOf Me.attach_MemberCoreSpecializations, AddressOf Me.detach_MemberCoreSpecializations)
		Me._DefaultMemberCapacities = New EntitySet(Of DefaultMemberCapacity)(AddressOf Me.attach_DefaultMemberCapacities, AddressOf Me.detach_DefaultMemberCapacities)
		Me._PlanSignitureSettings = New EntitySet(Of PlanSignitureSetting)(AddressOf Me.attach_PlanSignitureSettings, AddressOf Me.detach_PlanSignitureSettings)
		Me._MemberCoreActivityAgentRules = New EntitySet(Of MemberCoreActivityAgentRule)(AddressOf Me.attach_MemberCoreActivityAgentRules, AddressOf Me.detach_MemberCoreActivityAgentRules)
		Me._ExceptionProjectNIDForControllers = New EntitySet(Of ExceptionProjectNIDForController)(AddressOf Me.attach_ExceptionProjectNIDForControllers, AddressOf Me.detach_ExceptionProjectNIDForControllers)
		Me._BI_MemberCapacities = New EntitySet(Of BI_MemberCapacity)(AddressOf Me.attach_BI_MemberCapacities, AddressOf Me.detach_BI_MemberCapacities)
		Me._BI_RuleMultiMemberForNIDs = New EntitySet(Of BI_RuleMultiMemberForNID)(AddressOf Me.attach_BI_RuleMultiMemberForNIDs, AddressOf Me.detach_BI_RuleMultiMemberForNIDs)
		Me._MemberCoreActivityFreeRules = New EntitySet(Of MemberCoreActivityFreeRule)(AddressOf Me.attach_MemberCoreActivityFreeRules, AddressOf Me.detach_MemberCoreActivityFreeRules)
		Me._BI_TaxTariffGroupProjects = New EntitySet(Of BI_TaxTariffGroupProject)(AddressOf Me.attach_BI_TaxTariffGroupProjects, AddressOf Me.detach_BI_TaxTariffGroupProjects)
		Me._BaseFormTemplateTaskCourses = New EntitySet(Of BaseFormTemplateTaskCourse)(AddressOf Me.attach_BaseFormTemplateTaskCourses, AddressOf Me.detach_BaseFormTemplateTaskCourses)
		Me._ESILimitionTaskCourses = New EntitySet(Of ESILimitionTaskCourse)(AddressOf Me.attach_ESILimitionTaskCourses, AddressOf Me.detach_ESILimitionTaskCourses)
		Me._OwnerRequestAgentMemberCoreCollections = New EntitySet(Of OwnerRequestAgentMemberCoreCollection)(AddressOf Me.attach_OwnerRequestAgentMemberCoreCollections, AddressOf Me.detach_OwnerRequestAgentMemberCoreCollections)
		Me._MemberCoreSpecializationSanadTotals = New EntitySet(Of MemberCoreSpecializationSanadTotal)(AddressOf Me.attach_MemberCoreSpecializationSanadTotals, AddressOf Me.detach_MemberCoreSpecializationSanadTotals)
		Me._OwnerRequestAgentMemberCoreServiceTemplates = New EntitySet(Of OwnerRequestAgentMemberCoreServiceTemplate)(AddressOf Me.attach_OwnerRequestAgentMemberCoreServiceTemplates, AddressOf Me.detach_OwnerRequestAgentMemberCoreServiceTemplates)
		Me._BI_OwnerRequestAgentServices = New EntitySet(Of BI_OwnerRequestAgentService)(AddressOf Me.attach_BI_OwnerRequestAgentServices, AddressOf Me.detach_BI_OwnerRequestAgentServices)
		Me._OwnerRequestAgentMemberCoreTemplates = New EntitySet(Of OwnerRequestAgentMemberCoreTemplate)(AddressOf Me.attach_OwnerRequestAgentMemberCoreTemplates, AddressOf Me.detach_OwnerRequestAgentMemberCoreTemplates)
		Me._MemberCoreSpecializationRequests = New EntitySet(Of MemberCoreSpecializationRequest)(AddressOf Me.attach_MemberCoreSpecializationRequests, AddressOf Me.detach_MemberCoreSpecializationRequests)
		Me._ProjectNIDTechBookPageingTemplates = New EntitySet(Of ProjectNIDTechBookPageingTemplate)(AddressOf Me.attach_ProjectNIDTechBookPageingTemplates, AddressOf Me.detach_ProjectNIDTechBookPageingTemplates)
		Me._Announcements = New EntitySet(Of Announcement)(AddressOf Me.attach_Announcements, AddressOf Me.detach_Announcements)
		Me._TemplateRuleForceds = New EntitySet(Of TemplateRuleForced)(AddressOf Me.attach_TemplateRuleForceds, AddressOf Me.detach_TemplateRuleForceds)
		Me._OwnerProjectTemplates = New EntitySet(Of OwnerProjectTemplate)(AddressOf Me.attach_OwnerProjectTemplates, AddressOf Me.detach_OwnerProjectTemplates)
		Me._OwnerProjectDrafts = New EntitySet(Of OwnerProjectDraft)(AddressOf Me.attach_OwnerProjectDrafts, AddressOf Me.detach_OwnerProjectDrafts)
		Me._BaseBookTechTemplateGroups = New EntitySet(Of BaseBookTechTemplateGroup)(AddressOf Me.attach_BaseBookTechTemplateGroups, AddressOf Me.detach_BaseBookTechTemplateGroups)
		' RuleTemplateTasks is the only set whose handlers write a child member named
		' MW_MemberCourse, with no numeric suffix. Keep that pairing if the line is edited.
		Me._RuleTemplateTasks = New EntitySet(Of RuleTemplateTask)(AddressOf Me.attach_RuleTemplateTasks, AddressOf Me.detach_RuleTemplateTasks)
		Me._SettingPublicTaskIssues = New EntitySet(Of SettingPublicTaskIssue)(AddressOf Me.attach_SettingPublicTaskIssues, AddressOf Me.detach_SettingPublicTaskIssues)
		Me._BookTechForms = New EntitySet(Of BookTechForm)(AddressOf Me.attach_BookTechForms, AddressOf Me.detach_BookTechForms)
		Me._MemberCoreScoreSanads = New EntitySet(Of MemberCoreScoreSanad)(AddressOf Me.attach_MemberCoreScoreSanads, AddressOf Me.detach_MemberCoreScoreSanads)
		Me._MemberCoreSessionCourtMemberCoreCollections = New EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)(AddressOf Me.attach_MemberCoreSessionCourtMemberCoreCollections, AddressOf Me.detach_MemberCoreSessionCourtMemberCoreCollections)
		Me._BI_TariffGroupProjects = New EntitySet(Of BI_TariffGroupProject)(AddressOf Me.attach_BI_TariffGroupProjects, AddressOf Me.detach_BI_TariffGroupProjects)
		Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		Me._PersonelAgentControllers = New EntitySet(Of PersonelAgentController)(AddressOf Me.attach_PersonelAgentControllers, AddressOf Me.detach_PersonelAgentControllers)
		Me._TaskTemplateByProjectLicTypes = New EntitySet(Of TaskTemplateByProjectLicType)(AddressOf Me.attach_TaskTemplateByProjectLicTypes, AddressOf Me.detach_TaskTemplateByProjectLicTypes)
		Me._ProjectNIDOprationFinals = New EntitySet(Of ProjectNIDOprationFinal)(AddressOf Me.attach_ProjectNIDOprationFinals, AddressOf Me.detach_ProjectNIDOprationFinals)
		' Once this line has run, every set exists. The association getters and setters below can
		' therefore use their fields without checking for Nothing.
		Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
		
	End Sub
	
	
	''' <summary>
	''' ID is the primary key and the identity the DataContext tracks this row by. Every association
	''' below also uses it as ThisKey. If ID changes on a row the context already tracks,
	''' SubmitChanges throws. So set ID before the row is inserted; to move a course to a new key,
	''' insert a new row and delete the old one. SmallInt maps to Short, so keys run from -32768 to
	''' 32767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
        Get
            ' Returns the field directly. Reading ID never raises an event or reaches the
            ' database.
            Return Me._ID
        End Get
         Set
				' Only a different value raises the events. Assigning the same number leaves the
				' row unmodified in the change tracker.
				If ((Me._ID = Value)  _
							= false) Then
							' The Changing event must fire before the field is written. The change
							' tracker keeps the original values when it first sees this event, so
							' raising it late would record the new value as the original.
							Me.SendPropertyChanging
					' The field is written between the two events. The Changing listener still
					' reads the old key and the Changed listener reads the new one. Example: with
					' ID 5, assigning 7 raises Changing while ID reads 5, then Changed("ID") while
					' it reads 7.
					Me._ID = value
					Me.SendPropertyChanged("ID")
				End If
				

		End Set
        
	End Property
	
	''' <summary>
	''' This column holds at most 250 characters. Nothing is stored as NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
        Get
            ' Returns the stored reference. On a new instance it is Nothing until a value is
            ' assigned.
            Return Me._Description
        End Get
         Set

				' The shared String.Equals accepts Nothing on either side and compares ordinally.
				' So a change of letter case counts as a change, and Nothing and an empty string
				' count as different values.
				If (String.Equals(Me._Description, value) = false) Then

				' Example: with Description "Main", assigning "main" passes the ordinal test
				' above. Changing then fires here while the field still holds "Main".
				Me.SendPropertyChanging
					' The setter does no length check, so it does not enforce the 250-character
					' limit of the column mapping. The reference is stored as given.
					Me._Description = value
					' The name "Description" is passed only after the field holds the new text, so
					' a listener that reads the property sees the updated value.
					Me.SendPropertyChanged("Description")
				End If
			
			
		End Set
        
	End Property
	
	''' <summary>
	''' The column allows NULL, and Nothing is stored as NULL, so a row may have no sort position.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrderIndex", DbType:="Int")>  _
	Public Property OrderIndex() As Global.System.Nullable(Of Integer)
        Get
            ' Returns the Nullable as stored. Check HasValue before reading Value, because Value
            ' throws when the position is empty.
            Return Me._OrderIndex
        End Get
         Set
				' Nullable Equals treats two empty values as equal and an empty value as different
				' from 0. Switching between Nothing and 0 therefore raises both events.
				If (Me._OrderIndex.Equals(Value) = false) Then
							' Example: with OrderIndex 3, assigning 3 skips this block. Assigning
							' 4 or Nothing reaches it and raises Changing while 3 is still stored.
							Me.SendPropertyChanging
					' Nothing is accepted and clears the position. There is no range check, so any
					' Integer, including a negative one, is stored.
					Me._OrderIndex = value
					' Changed carries "OrderIndex" once the field holds the new value.
					Me.SendPropertyChanged("OrderIndex")
				End If
				

		End Set
        
	End Property
	
	''' <summary>
	''' This column also holds at most 250 characters, and Nothing is stored as NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Exp", DbType:="NVarChar(250)")>  _
	Public Property Exp() As String
        Get
            ' Returns the stored reference. It is Nothing on a new instance until a value is
            ' assigned.
            Return Me._Exp
        End Get
         Set

				' This uses the same comparison as Description: it is ordinal and case-sensitive,
				' and Nothing and an empty string differ, so either switch raises both events.
				If (String.Equals(Me._Exp, value) = false) Then

				' Example: with Exp "a", assigning "A" raises Changing here while "a" is still
				' stored, because the comparison is ordinal.
				Me.SendPropertyChanging
					' This setter does no length check either. The 250-character figure belongs
					' only to the column mapping.
					Me._Exp = value
					' The name passed must stay "Exp" to match the property, so that listeners
					' binding by name see the new text.
					Me.SendPropertyChanged("Exp")
				End If
			
			
		End Set
        
	End Property
	

	
#Region "Associations"
	
	''' <summary>
	''' This is the pattern for every association: ThisKey ID is matched to the column named in
	''' OtherKey on the child. On a row loaded by a DataContext with deferred loading on, the
	''' children are fetched on first use of the set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BaseTemplatePrintParam", Storage:="_BaseTemplatePrintParams", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BaseTemplatePrintParams() As EntitySet(Of BaseTemplatePrintParam)
        Get
            ' Returns the same set object on every call. A caller may keep the reference and will
            ' still see children added later through this course.
            Return Me._BaseTemplatePrintParams
        End Get
         Set
				' Assign replaces the contents of the existing set in place. The set object stays
				' the same, so its attach and detach handlers stay wired.
				Me._BaseTemplatePrintParams.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' The association Name ties this end to the reference on MemberCoreActivityEditRequest. LINQ
	''' to SQL pairs the two ends of an association by this name, so renaming one side alone breaks
	''' the link.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityEditRequest", Storage:="_MemberCoreActivityEditRequests", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityEditRequests() As EntitySet(Of MemberCoreActivityEditRequest)
        Get
            Return Me._MemberCoreActivityEditRequests
        End Get
         Set
				' The collection passed becomes the whole content of this set. Old children are
				' removed through detach_MemberCoreActivityEditRequests and the new ones are added
				' through attach_MemberCoreActivityEditRequests.
				Me._MemberCoreActivityEditRequests.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' OtherKey names the column on MemberCoreCompany that is compared with this course's ID when
	''' the children are queried.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreCompany", Storage:="_MemberCoreCompanies", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreCompanies() As EntitySet(Of MemberCoreCompany)
        Get
            Return Me._MemberCoreCompanies
        End Get
         Set
				' Assign raises no event of its own. Each Changing event comes from a handler it
				' triggers, one per child removed or added.
				Me._MemberCoreCompanies.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' Storage names the field, so LINQ to SQL fills this set directly and never calls the setter
	''' below while loading.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreInMissionDetail", Storage:="_MemberCoreInMissionDetails", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreInMissionDetails() As EntitySet(Of MemberCoreInMissionDetail)
        Get
            Return Me._MemberCoreInMissionDetails
        End Get
         Set
				' Assign clears the set and then adds each item passed in. Example: a set holding
				' A and B, assigned a list of B and C, runs detach for A and B and then attach for
				' B and C.
				Me._MemberCoreInMissionDetails.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreTransaction", Storage:="_MemberCoreTransactions", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreTransactions() As EntitySet(Of MemberCoreTransaction)
        Get
            ' Never returns Nothing, because the constructor creates the field and the setter only
            ' refills it.
            Return Me._MemberCoreTransactions
        End Get
         Set
				' Assigning a set taken from another course adds those children here. The attach
				' handler then points each one at this course through MW_MemberCourse1.
				Me._MemberCoreTransactions.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' Children of type OtherMemberCoreActivity match on their MW_MemberCourse column, and their
	''' handlers write MW_MemberCourse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OtherMemberCoreActivity", Storage:="_OtherMemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property OtherMemberCoreActivities() As EntitySet(Of OtherMemberCoreActivity)
        Get
            Return Me._OtherMemberCoreActivities
        End Get
         Set
				' Like every association setter here, this raises no PropertyChanged event. A
				' listener bound to that event alone does not see the set being refilled.
				Me._OtherMemberCoreActivities.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_PersonelAgentBaseFormTemplateGroup", Storage:="_PersonelAgentBaseFormTemplateGroups", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property PersonelAgentBaseFormTemplateGroups() As EntitySet(Of PersonelAgentBaseFormTemplateGroup)
        Get
            Return Me._PersonelAgentBaseFormTemplateGroups
        End Get
         Set
				Me._PersonelAgentBaseFormTemplateGroups.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' The TaskTemplate link uses the common form: ThisKey ID, OtherKey MW_MemberCourse, and
	''' handlers that write MW_MemberCourse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
        Get
            Return Me._TaskTemplates
        End Get
         Set
				' Replaces the contents, not the set. Code that kept the old reference from the
				' getter sees the new contents too.
				Me._TaskTemplates.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' TaskTemplateHistory rows are linked by the same column name as TaskTemplate rows, but they
	''' are held in a set of their own.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
        Get
            Return Me._TaskTemplateHistories
        End Get
         Set
				Me._TaskTemplateHistories.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' TemplateOfficeRequestFile children match on MW_MemberCourse. Their history rows sit in the
	''' next set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TemplateOfficeRequestFile", Storage:="_TemplateOfficeRequestFiles", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property TemplateOfficeRequestFiles() As EntitySet(Of TemplateOfficeRequestFile)
        Get
            Return Me._TemplateOfficeRequestFiles
        End Get
         Set
				Me._TemplateOfficeRequestFiles.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TemplateOfficeRequestFileHistory", Storage:="_TemplateOfficeRequestFileHistories", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property TemplateOfficeRequestFileHistories() As EntitySet(Of TemplateOfficeRequestFileHistory)
        Get
            Return Me._TemplateOfficeRequestFileHistories
        End Get
         Set
				Me._TemplateOfficeRequestFileHistories.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' CompanyMemberForActivity rows use the common key pair, ID matched against MW_MemberCourse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property CompanyMemberForActivities() As EntitySet(Of CompanyMemberForActivity)
        Get
            Return Me._CompanyMemberForActivities
        End Get
         Set
				Me._CompanyMemberForActivities.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityRequestSanad", Storage:="_MemberCoreActivityRequestSanads", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityRequestSanads() As EntitySet(Of MemberCoreActivityRequestSanad)
        Get
            Return Me._MemberCoreActivityRequestSanads
        End Get
         Set
				Me._MemberCoreActivityRequestSanads.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityFreeDoc", Storage:="_MemberCoreActivityFreeDocs", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityFreeDocs() As EntitySet(Of MemberCoreActivityFreeDoc)
        Get
            Return Me._MemberCoreActivityFreeDocs
        End Get
         Set
				' Each child added here goes through attach_MemberCoreActivityFreeDocs, so this
				' course raises Changing once per added row.
				Me._MemberCoreActivityFreeDocs.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_RefAvarageDailyWork", Storage:="_RefAvarageDailyWorks", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property RefAvarageDailyWorks() As EntitySet(Of RefAvarageDailyWork)
        Get
            Return Me._RefAvarageDailyWorks
        End Get
         Set
				Me._RefAvarageDailyWorks.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TaskTemplateByProjectReqType", Storage:="_TaskTemplateByProjectReqTypes", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property TaskTemplateByProjectReqTypes() As EntitySet(Of TaskTemplateByProjectReqType)
        Get
            Return Me._TaskTemplateByProjectReqTypes
        End Get
         Set
				Me._TaskTemplateByProjectReqTypes.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' The MW_CapacityCourse link follows the common form, with MW_MemberCourse as the child
	''' column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MW_CapacityCourse", Storage:="_MW_CapacityCourses", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MW_CapacityCourses() As EntitySet(Of MW_CapacityCourse)
        Get
            Return Me._MW_CapacityCourses
        End Get
         Set
				Me._MW_CapacityCourses.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' Major rows refer to this course through their MW_MemberCourse column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_Major", Storage:="_Majors", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property Majors() As EntitySet(Of Major)
        Get
            Return Me._Majors
        End Get
         Set
				' Example: assigning a list of three Major rows to an empty set raises Changing on
				' this course three times, once from each attach call.
				Me._Majors.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_RefSliceTimeSetting", Storage:="_BI_RefSliceTimeSettings", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BI_RefSliceTimeSettings() As EntitySet(Of BI_RefSliceTimeSetting)
        Get
            Return Me._BI_RefSliceTimeSettings
        End Get
         Set
				Me._BI_RefSliceTimeSettings.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityRequestProjectNIDException", Storage:="_MemberCoreActivityRequestProjectNIDExceptions", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityRequestProjectNIDExceptions() As EntitySet(Of MemberCoreActivityRequestProjectNIDException)
        Get
            Return Me._MemberCoreActivityRequestProjectNIDExceptions
        End Get
         Set
				Me._MemberCoreActivityRequestProjectNIDExceptions.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' PlanDesignProjectNID children match on MW_MemberCourse. Their handlers write
	''' MW_MemberCourse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_PlanDesignProjectNID", Storage:="_PlanDesignProjectNIDs", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property PlanDesignProjectNIDs() As EntitySet(Of PlanDesignProjectNID)
        Get
            Return Me._PlanDesignProjectNIDs
        End Get
         Set
				Me._PlanDesignProjectNIDs.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
        Get
            Return Me._MemberCoreTariffSanads
        End Get
         Set
				' Refilling this set runs the MemberCoreTariffSanad handlers for every row removed
				' and every row added.
				Me._MemberCoreTariffSanads.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' Two sets hold MultiServiceRule rows for this course. This one matches rows on their
	''' MW_MemberCourseSource column, and MultiServiceRules1 matches on MW_MemberCourse. Choose the
	''' set by the column you mean, not by the name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MultiServiceRule", Storage:="_MultiServiceRules", ThisKey:="ID", OtherKey:="MW_MemberCourseSource")>  _
	Public Property MultiServiceRules() As EntitySet(Of MultiServiceRule)
        Get
            ' Returns the set tied to MW_MemberCourseSource. The set tied to MW_MemberCourse is
            ' returned by MultiServiceRules1.
            Return Me._MultiServiceRules
        End Get
         Set
				' Only this set's contents change. A rule added here is not placed in
				' MultiServiceRules1, even if it names this course in both columns.
				Me._MultiServiceRules.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' This is the second MultiServiceRule set, matched on MW_MemberCourse. Adding a rule to one of
	''' the two sets never adds it to the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MultiServiceRule1", Storage:="_MultiServiceRules1", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MultiServiceRules1() As EntitySet(Of MultiServiceRule)
        Get
            Return Me._MultiServiceRules1
        End Get
         Set
				' Refilling runs attach_MultiServiceRules1 and detach_MultiServiceRules1, which
				' write the child's MW_MemberCourse2 reference.
				Me._MultiServiceRules1.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_MemberCoreToPay", Storage:="_BI_MemberCoreToPays", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BI_MemberCoreToPays() As EntitySet(Of BI_MemberCoreToPay)
        Get
            Return Me._BI_MemberCoreToPays
        End Get
         Set
				Me._BI_MemberCoreToPays.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' MemberCoreProjectGift rows are also reached through two sets. This one matches on their
	''' MW_MemberCourse column, and MemberCoreProjectGifts1 matches on MW_MemberCourseSource.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreProjectGift", Storage:="_MemberCoreProjectGifts", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreProjectGifts() As EntitySet(Of MemberCoreProjectGift)
        Get
            Return Me._MemberCoreProjectGifts
        End Get
         Set
				' Refilling this set runs the handlers that write the gift's MW_MemberCourse1
				' reference.
				Me._MemberCoreProjectGifts.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' This set matches gifts on MW_MemberCourseSource, and its handlers write the child's
	''' MW_MemberCourse2 reference rather than MW_MemberCourse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreProjectGift1", Storage:="_MemberCoreProjectGifts1", ThisKey:="ID", OtherKey:="MW_MemberCourseSource")>  _
	Public Property MemberCoreProjectGifts1() As EntitySet(Of MemberCoreProjectGift)
        Get
            Return Me._MemberCoreProjectGifts1
        End Get
         Set
				' Refilling this set runs the handlers that write the gift's MW_MemberCourse2
				' reference, not MW_MemberCourse1.
				Me._MemberCoreProjectGifts1.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' MemberCoreActivityLog rows use the common key pair and the MW_MemberCourse1 back-reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
        Get
            Return Me._MemberCoreActivityLogs
        End Get
         Set
				Me._MemberCoreActivityLogs.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ExceptionFreeCapacityRule", Storage:="_ExceptionFreeCapacityRules", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property ExceptionFreeCapacityRules() As EntitySet(Of ExceptionFreeCapacityRule)
        Get
            Return Me._ExceptionFreeCapacityRules
        End Get
         Set
				Me._ExceptionFreeCapacityRules.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecializationHistory", Storage:="_MemberCoreSpecializationHistories", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreSpecializationHistories() As EntitySet(Of MemberCoreSpecializationHistory)
        Get
            Return Me._MemberCoreSpecializationHistories
        End Get
         Set
				Me._MemberCoreSpecializationHistories.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' MemberCoreSpecialization rows match on MW_MemberCourse. Their history rows are held
	''' separately in MemberCoreSpecializationHistories.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecialization", Storage:="_MemberCoreSpecializations", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreSpecializations() As EntitySet(Of MemberCoreSpecialization)
        Get
            Return Me._MemberCoreSpecializations
        End Get
         Set
				Me._MemberCoreSpecializations.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' DefaultMemberCapacity children follow the common form, with the key compared against
	''' MW_MemberCourse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_DefaultMemberCapacity", Storage:="_DefaultMemberCapacities", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property DefaultMemberCapacities() As EntitySet(Of DefaultMemberCapacity)
        Get
            Return Me._DefaultMemberCapacities
        End Get
         Set
				Me._DefaultMemberCapacities.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_PlanSignitureSetting", Storage:="_PlanSignitureSettings", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property PlanSignitureSettings() As EntitySet(Of PlanSignitureSetting)
        Get
            Return Me._PlanSignitureSettings
        End Get
         Set
				Me._PlanSignitureSettings.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityAgentRule", Storage:="_MemberCoreActivityAgentRules", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityAgentRules() As EntitySet(Of MemberCoreActivityAgentRule)
        Get
            Return Me._MemberCoreActivityAgentRules
        End Get
         Set
				Me._MemberCoreActivityAgentRules.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ExceptionProjectNIDForController", Storage:="_ExceptionProjectNIDForControllers", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property ExceptionProjectNIDForControllers() As EntitySet(Of ExceptionProjectNIDForController)
        Get
            Return Me._ExceptionProjectNIDForControllers
        End Get
         Set
				Me._ExceptionProjectNIDForControllers.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' BI_MemberCapacity rows have their own association name and set, separate from
	''' DefaultMemberCapacities, though both match on MW_MemberCourse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_MemberCapacity", Storage:="_BI_MemberCapacities", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BI_MemberCapacities() As EntitySet(Of BI_MemberCapacity)
        Get
            Return Me._BI_MemberCapacities
        End Get
         Set
				Me._BI_MemberCapacities.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_RuleMultiMemberForNID", Storage:="_BI_RuleMultiMemberForNIDs", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BI_RuleMultiMemberForNIDs() As EntitySet(Of BI_RuleMultiMemberForNID)
        Get
            Return Me._BI_RuleMultiMemberForNIDs
        End Get
         Set
				Me._BI_RuleMultiMemberForNIDs.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityFreeRule", Storage:="_MemberCoreActivityFreeRules", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityFreeRules() As EntitySet(Of MemberCoreActivityFreeRule)
        Get
            Return Me._MemberCoreActivityFreeRules
        End Get
         Set
				Me._MemberCoreActivityFreeRules.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_TaxTariffGroupProject", Storage:="_BI_TaxTariffGroupProjects", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BI_TaxTariffGroupProjects() As EntitySet(Of BI_TaxTariffGroupProject)
        Get
            Return Me._BI_TaxTariffGroupProjects
        End Get
         Set
				Me._BI_TaxTariffGroupProjects.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' BaseFormTemplateTaskCourse children match on MW_MemberCourse like the other task-course
	''' rows.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BaseFormTemplateTaskCourse", Storage:="_BaseFormTemplateTaskCourses", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BaseFormTemplateTaskCourses() As EntitySet(Of BaseFormTemplateTaskCourse)
        Get
            Return Me._BaseFormTemplateTaskCourses
        End Get
         Set
				Me._BaseFormTemplateTaskCourses.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ESILimitionTaskCourse", Storage:="_ESILimitionTaskCourses", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property ESILimitionTaskCourses() As EntitySet(Of ESILimitionTaskCourse)
        Get
            Return Me._ESILimitionTaskCourses
        End Get
         Set
				Me._ESILimitionTaskCourses.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' OwnerRequestAgentMemberCoreCollection rows use the common key pair, ID against
	''' MW_MemberCourse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OwnerRequestAgentMemberCoreCollection", Storage:="_OwnerRequestAgentMemberCoreCollections", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property OwnerRequestAgentMemberCoreCollections() As EntitySet(Of OwnerRequestAgentMemberCoreCollection)
        Get
            Return Me._OwnerRequestAgentMemberCoreCollections
        End Get
         Set
				Me._OwnerRequestAgentMemberCoreCollections.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecializationSanadTotal", Storage:="_MemberCoreSpecializationSanadTotals", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreSpecializationSanadTotals() As EntitySet(Of MemberCoreSpecializationSanadTotal)
        Get
            Return Me._MemberCoreSpecializationSanadTotals
        End Get
         Set
				Me._MemberCoreSpecializationSanadTotals.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OwnerRequestAgentMemberCoreServiceTemplate", Storage:="_OwnerRequestAgentMemberCoreServiceTemplates", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property OwnerRequestAgentMemberCoreServiceTemplates() As EntitySet(Of OwnerRequestAgentMemberCoreServiceTemplate)
        Get
            Return Me._OwnerRequestAgentMemberCoreServiceTemplates
        End Get
         Set
				Me._OwnerRequestAgentMemberCoreServiceTemplates.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_OwnerRequestAgentService", Storage:="_BI_OwnerRequestAgentServices", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BI_OwnerRequestAgentServices() As EntitySet(Of BI_OwnerRequestAgentService)
        Get
            Return Me._BI_OwnerRequestAgentServices
        End Get
         Set
				Me._BI_OwnerRequestAgentServices.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OwnerRequestAgentMemberCoreTemplate", Storage:="_OwnerRequestAgentMemberCoreTemplates", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property OwnerRequestAgentMemberCoreTemplates() As EntitySet(Of OwnerRequestAgentMemberCoreTemplate)
        Get
            Return Me._OwnerRequestAgentMemberCoreTemplates
        End Get
         Set
				Me._OwnerRequestAgentMemberCoreTemplates.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' MemberCoreSpecializationRequest children match on MW_MemberCourse and are written back
	''' through MW_MemberCourse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecializationRequest", Storage:="_MemberCoreSpecializationRequests", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreSpecializationRequests() As EntitySet(Of MemberCoreSpecializationRequest)
        Get
            Return Me._MemberCoreSpecializationRequests
        End Get
         Set
				Me._MemberCoreSpecializationRequests.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ProjectNIDTechBookPageingTemplate", Storage:="_ProjectNIDTechBookPageingTemplates", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property ProjectNIDTechBookPageingTemplates() As EntitySet(Of ProjectNIDTechBookPageingTemplate)
        Get
            Return Me._ProjectNIDTechBookPageingTemplates
        End Get
         Set
				Me._ProjectNIDTechBookPageingTemplates.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' Announcement rows refer to this course through MW_MemberCourse, like most sets in this
	''' class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_Announcement", Storage:="_Announcements", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property Announcements() As EntitySet(Of Announcement)
        Get
            Return Me._Announcements
        End Get
         Set
				Me._Announcements.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TemplateRuleForced", Storage:="_TemplateRuleForceds", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property TemplateRuleForceds() As EntitySet(Of TemplateRuleForced)
        Get
            Return Me._TemplateRuleForceds
        End Get
         Set
				Me._TemplateRuleForceds.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OwnerProjectTemplate", Storage:="_OwnerProjectTemplates", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property OwnerProjectTemplates() As EntitySet(Of OwnerProjectTemplate)
        Get
            Return Me._OwnerProjectTemplates
        End Get
         Set
				Me._OwnerProjectTemplates.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OwnerProjectDraft", Storage:="_OwnerProjectDrafts", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property OwnerProjectDrafts() As EntitySet(Of OwnerProjectDraft)
        Get
            Return Me._OwnerProjectDrafts
        End Get
         Set
				Me._OwnerProjectDrafts.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BaseBookTechTemplateGroup", Storage:="_BaseBookTechTemplateGroups", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BaseBookTechTemplateGroups() As EntitySet(Of BaseBookTechTemplateGroup)
        Get
            Return Me._BaseBookTechTemplateGroups
        End Get
         Set
				' Refilling runs the BaseBookTechTemplateGroup handler pair once for each child
				' removed or added.
				Me._BaseBookTechTemplateGroups.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' Unlike the other sets, this one matches children on their MW_MemberCourseParam column. Its
	''' handlers write the child's MW_MemberCourse member, with no numeric suffix.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_RuleTemplateTask", Storage:="_RuleTemplateTasks", ThisKey:="ID", OtherKey:="MW_MemberCourseParam")>  _
	Public Property RuleTemplateTasks() As EntitySet(Of RuleTemplateTask)
        Get
            ' Returns the RuleTemplateTask set. Its rows are matched on MW_MemberCourseParam when
            ' queried.
            Return Me._RuleTemplateTasks
        End Get
         Set
				' Refilling runs attach_RuleTemplateTasks and detach_RuleTemplateTasks, which
				' write the child's MW_MemberCourse member.
				Me._RuleTemplateTasks.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_SettingPublicTaskIssue", Storage:="_SettingPublicTaskIssues", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property SettingPublicTaskIssues() As EntitySet(Of SettingPublicTaskIssue)
        Get
            Return Me._SettingPublicTaskIssues
        End Get
         Set
				Me._SettingPublicTaskIssues.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' BookTechForm children follow the common form: ThisKey ID, OtherKey MW_MemberCourse.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BookTechForm", Storage:="_BookTechForms", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BookTechForms() As EntitySet(Of BookTechForm)
        Get
            Return Me._BookTechForms
        End Get
         Set
				Me._BookTechForms.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreScoreSanad", Storage:="_MemberCoreScoreSanads", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreScoreSanads() As EntitySet(Of MemberCoreScoreSanad)
        Get
            Return Me._MemberCoreScoreSanads
        End Get
         Set
				Me._MemberCoreScoreSanads.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' MemberCoreSessionCourtMemberCoreCollection rows use the common key pair and back-reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSessionCourtMemberCoreCollection", Storage:="_MemberCoreSessionCourtMemberCoreCollections", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreSessionCourtMemberCoreCollections() As EntitySet(Of MemberCoreSessionCourtMemberCoreCollection)
        Get
            Return Me._MemberCoreSessionCourtMemberCoreCollections
        End Get
         Set
				Me._MemberCoreSessionCourtMemberCoreCollections.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_TariffGroupProject", Storage:="_BI_TariffGroupProjects", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property BI_TariffGroupProjects() As EntitySet(Of BI_TariffGroupProject)
        Get
            Return Me._BI_TariffGroupProjects
        End Get
         Set
				Me._BI_TariffGroupProjects.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
        Get
            Return Me._MemberCoreSpecializationSanads
        End Get
         Set
				Me._MemberCoreSpecializationSanads.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' MemberCoreActivity children match on MW_MemberCourse. Edit requests, logs and other activity
	''' rows each have their own sets above.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
        Get
            Return Me._MemberCoreActivities
        End Get
         Set
				Me._MemberCoreActivities.Assign(value)

		End Set
        
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_PersonelAgentController", Storage:="_PersonelAgentControllers", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property PersonelAgentControllers() As EntitySet(Of PersonelAgentController)
        Get
            Return Me._PersonelAgentControllers
        End Get
         Set
				Me._PersonelAgentControllers.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' TaskTemplateByProjectLicType rows use the common form, alongside the
	''' TaskTemplateByProjectReqType set higher up.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TaskTemplateByProjectLicType", Storage:="_TaskTemplateByProjectLicTypes", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property TaskTemplateByProjectLicTypes() As EntitySet(Of TaskTemplateByProjectLicType)
        Get
            Return Me._TaskTemplateByProjectLicTypes
        End Get
         Set
				Me._TaskTemplateByProjectLicTypes.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' ProjectNIDOprationFinal children match on MW_MemberCourse and are written back through
	''' MW_MemberCourse1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ProjectNIDOprationFinal", Storage:="_ProjectNIDOprationFinals", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property ProjectNIDOprationFinals() As EntitySet(Of ProjectNIDOprationFinal)
        Get
            Return Me._ProjectNIDOprationFinals
        End Get
         Set
				Me._ProjectNIDOprationFinals.Assign(value)

		End Set
        
	End Property
	
	''' <summary>
	''' Last association. MemberCoreActivityRequest rows follow the common form like most sets
	''' before it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="MW_MemberCourse")>  _
	Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
        Get
            Return Me._MemberCoreActivityRequests
        End Get
         Set
				' Refilling runs the MemberCoreActivityRequest handlers, the last pair at the end
				' of the class.
				Me._MemberCoreActivityRequests.Assign(value)

		End Set
        
	End Property
	
#End Region


	
	#Region "ChangeTracking"
	
	''' <summary>
	''' The DataContext subscribes here. Each setter must raise this event before it changes a
	''' mapped column.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Only the four column setters raise this event. The attach and detach handlers and the
	''' association setters never do, so a listener sees column edits but not children being added
	''' or removed.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' One shared instance with an empty name serves every change, so raising the event allocates
	''' nothing. Listeners cannot learn from it which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Every attach and detach handler also calls this method. So adding or removing a child raises
	''' Changing on this course even though none of its own columns change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
        ' PropertyChangingEvent is the hidden field VB creates for the PropertyChanging event.
        ' When it is Nothing, no handler is listening and nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            ' The same args object serves every instance and every property. A handler that stores
            ' the args cannot tell one event from another.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
		
	End Sub
	
	''' <summary>
	''' This runs after the field is written and carries the property name. The names passed in must
	''' match the property names exactly, or listeners that bind by name miss the change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' In VB, Not applies after Is, so this test means that PropertyChangedEvent is not
		' Nothing. With no subscriber, nothing is raised and no args object is built.
		If (Not (PropertyChangedEvent) Is Nothing) Then
			' Unlike Changing, each call builds fresh args that carry the name, for example
			' "OrderIndex" when that property changes.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	#End Region
	
	
	 
    ''' <summary>
    ''' This is the pattern for every attach handler. It raises Changing on this course first, then
    ''' sets the child's reference to this course. The child's own property decides how its key
    ''' column follows. No Changed event is raised here.
    ''' </summary>
    Private Sub attach_BaseTemplatePrintParams(ByVal entity As BaseTemplatePrintParam)
        ' Changing fires on this course even though none of its columns change. Example: adding
        ' three print params to the set raises it three times, once per call.
        Me.SendPropertyChanging
        ' Assigns the course object itself, not its ID. MW_MemberCourse1 on BaseTemplatePrintParam
        ' is the member paired with this set.
        entity.MW_MemberCourse1 = Me
    End Sub

    ''' <summary>
    ''' This is the pattern for every detach handler. It clears the child's reference through the
    ''' child's own property, so what happens to the child's key column is decided there.
    ''' </summary>
    Private Sub detach_BaseTemplatePrintParams(ByVal entity As BaseTemplatePrintParam)
        ' The course raises Changing before the child loses its reference, the same order as in
        ' attach.
        Me.SendPropertyChanging
        ' Nothing is assigned, not a blank course, so afterwards the child has no course object
        ' through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityEditRequests(ByVal entity As MemberCoreActivityEditRequest)
        Me.SendPropertyChanging
        ' MemberCoreActivityEditRequest gets this course through MW_MemberCourse1. That is the
        ' reference paired with the MW_MemberCourse column in the association above.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityEditRequests(ByVal entity As MemberCoreActivityEditRequest)
        Me.SendPropertyChanging
        ' Runs when an edit request leaves this set, either through Remove or through the Clear
        ' step of Assign.
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
        Me.SendPropertyChanging
        ' The company row is pointed at this course only after Changing has fired here.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        Me.SendPropertyChanging
        ' Each mission detail added raises one Changing event on this course before its reference
        ' is set.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
        Me.SendPropertyChanging
        ' Points the transaction at this course through MW_MemberCourse1. This is the only link
        ' this handler sets.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
        Me.SendPropertyChanging
        ' Clears the transaction's course reference. Any key change on the child comes from its
        ' own property.
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
        Me.SendPropertyChanging
        ' OtherMemberCoreActivity rows get this course through MW_MemberCourse1, like the other
        ' activity rows.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_OtherMemberCoreActivities(ByVal entity As OtherMemberCoreActivity)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_PersonelAgentBaseFormTemplateGroups(ByVal entity As PersonelAgentBaseFormTemplateGroup)
        Me.SendPropertyChanging
        ' Sets the template group's MW_MemberCourse1 to this course. The course's own columns stay
        ' as they are.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_PersonelAgentBaseFormTemplateGroups(ByVal entity As PersonelAgentBaseFormTemplateGroup)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
        Me.SendPropertyChanging
        ' A TaskTemplate added here points back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
        Me.SendPropertyChanging
        ' Detaching a TaskTemplate does not touch TaskTemplateHistories. Each set has its own
        ' handlers.
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
        Me.SendPropertyChanging
        ' History rows are attached through their own MW_MemberCourse1 reference, separately from
        ' TaskTemplate rows.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
        Me.SendPropertyChanging
        ' The request file points at this course after Changing fires on the course.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_TemplateOfficeRequestFileHistories(ByVal entity As TemplateOfficeRequestFileHistory)
        Me.SendPropertyChanging
        ' File history rows use the same back-reference name as the file rows, MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_TemplateOfficeRequestFileHistories(ByVal entity As TemplateOfficeRequestFileHistory)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
        Me.SendPropertyChanging
        ' CompanyMemberForActivity rows point back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityRequestSanads(ByVal entity As MemberCoreActivityRequestSanad)
        Me.SendPropertyChanging
        ' Sets the request document's course reference to this instance.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequestSanads(ByVal entity As MemberCoreActivityRequestSanad)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
        Me.SendPropertyChanging
        ' Free document rows are linked back through MW_MemberCourse1 when added.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityFreeDocs(ByVal entity As MemberCoreActivityFreeDoc)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_RefAvarageDailyWorks(ByVal entity As RefAvarageDailyWork)
        Me.SendPropertyChanging
        ' RefAvarageDailyWork rows get this course as their MW_MemberCourse1 reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_RefAvarageDailyWorks(ByVal entity As RefAvarageDailyWork)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
        Me.SendPropertyChanging
        ' Links a request-type task template back to this course.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MW_CapacityCourses(ByVal entity As MW_CapacityCourse)
        Me.SendPropertyChanging
        ' Capacity course rows point back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MW_CapacityCourses(ByVal entity As MW_CapacityCourse)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_Majors(ByVal entity As Major)
        Me.SendPropertyChanging
        ' A Major added to this set gets this course as its MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_Majors(ByVal entity As Major)
        Me.SendPropertyChanging
        ' Clears the Major's reference. The course raises Changing first, as in every handler.
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BI_RefSliceTimeSettings(ByVal entity As BI_RefSliceTimeSetting)
        Me.SendPropertyChanging
        ' Slice-time settings are linked back through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BI_RefSliceTimeSettings(ByVal entity As BI_RefSliceTimeSetting)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
        Me.SendPropertyChanging
        ' Exception rows added here point back at this course.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequestProjectNIDExceptions(ByVal entity As MemberCoreActivityRequestProjectNIDException)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
        Me.SendPropertyChanging
        ' The plan design row gets this course as its MW_MemberCourse1 reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging
        ' The tariff row is linked back to this course after Changing fires.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    ''' <summary>
    ''' This handler writes MW_MemberCourse1, the same member that most handlers in this class use.
    ''' Its sibling for MultiServiceRules1 writes MW_MemberCourse2.
    ''' </summary>
    Private Sub attach_MultiServiceRules(ByVal entity As MultiServiceRule)
        Me.SendPropertyChanging
        ' Points the rule's MW_MemberCourse1 at this course. The rule's MW_MemberCourse2 is left
        ' as it is.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MultiServiceRules(ByVal entity As MultiServiceRule)
        Me.SendPropertyChanging
        ' Clears only MW_MemberCourse1. A rule held in MultiServiceRules1 keeps its
        ' MW_MemberCourse2 reference.
        entity.MW_MemberCourse1 = Nothing
    End Sub

    ''' <summary>
    ''' This handler writes the child's MW_MemberCourse2 reference, not MW_MemberCourse1. A
    ''' MultiServiceRule refers to a course through two references, so each of the two sets must
    ''' keep its own handler pair.
    ''' </summary>
    Private Sub attach_MultiServiceRules1(ByVal entity As MultiServiceRule)
        Me.SendPropertyChanging
        ' Example: a rule added to both sets of the same course ends with MW_MemberCourse1 and
        ' MW_MemberCourse2 both pointing at this course, after two Changing events.
        entity.MW_MemberCourse2 = Me
    End Sub

    Private Sub detach_MultiServiceRules1(ByVal entity As MultiServiceRule)
        Me.SendPropertyChanging
        ' Clears only the second reference. The rule's MW_MemberCourse1 is not touched here.
        entity.MW_MemberCourse2 = Nothing
    End Sub

    Private Sub attach_BI_MemberCoreToPays(ByVal entity As BI_MemberCoreToPay)
        Me.SendPropertyChanging
        ' Payment rows point back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BI_MemberCoreToPays(ByVal entity As BI_MemberCoreToPay)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
        Me.SendPropertyChanging
        ' Sets the gift's first course reference. The second is set only through
        ' MemberCoreProjectGifts1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
        Me.SendPropertyChanging
        ' Clears MW_MemberCourse1 only. The gift's MW_MemberCourse2 stays as it was.
        entity.MW_MemberCourse1 = Nothing
    End Sub

    ''' <summary>
    ''' This handler writes MW_MemberCourse2, unlike the MemberCoreProjectGifts pair. That lets one
    ''' gift hold two references filled from two different courses.
    ''' </summary>
    Private Sub attach_MemberCoreProjectGifts1(ByVal entity As MemberCoreProjectGift)
        Me.SendPropertyChanging
        ' Example: a gift added to course A's MemberCoreProjectGifts and to course B's
        ' MemberCoreProjectGifts1 ends with MW_MemberCourse1 set to A and MW_MemberCourse2 set to
        ' B.
        entity.MW_MemberCourse2 = Me
    End Sub

    Private Sub detach_MemberCoreProjectGifts1(ByVal entity As MemberCoreProjectGift)
        Me.SendPropertyChanging
        ' Clears the gift's second reference and leaves MW_MemberCourse1 in place.
        entity.MW_MemberCourse2 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
        Me.SendPropertyChanging
        ' Log rows are linked back to this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_ExceptionFreeCapacityRules(ByVal entity As ExceptionFreeCapacityRule)
        Me.SendPropertyChanging
        ' The capacity rule row gets this course as its back-reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_ExceptionFreeCapacityRules(ByVal entity As ExceptionFreeCapacityRule)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
        Me.SendPropertyChanging
        ' Specialization history rows are linked back separately from the specialization rows.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
        Me.SendPropertyChanging
        ' Points the specialization at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
        Me.SendPropertyChanging
        ' Default capacity rows point back at this course when added.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_PlanSignitureSettings(ByVal entity As PlanSignitureSetting)
        Me.SendPropertyChanging
        ' Signature settings get this course as their MW_MemberCourse1 reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_PlanSignitureSettings(ByVal entity As PlanSignitureSetting)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityAgentRules(ByVal entity As MemberCoreActivityAgentRule)
        Me.SendPropertyChanging
        ' Agent rule rows are linked back after the course raises Changing.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityAgentRules(ByVal entity As MemberCoreActivityAgentRule)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
        Me.SendPropertyChanging
        ' Controller exception rows point back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
        Me.SendPropertyChanging
        ' Capacity rows in BI_MemberCapacities get this course as their back-reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
        Me.SendPropertyChanging
        ' Links a BI_RuleMultiMemberForNID row back to this course.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
        Me.SendPropertyChanging
        ' Free rule rows point back at this course when added to the set.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BI_TaxTariffGroupProjects(ByVal entity As BI_TaxTariffGroupProject)
        Me.SendPropertyChanging
        ' Tax tariff group rows get this course as their MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BI_TaxTariffGroupProjects(ByVal entity As BI_TaxTariffGroupProject)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BaseFormTemplateTaskCourses(ByVal entity As BaseFormTemplateTaskCourse)
        Me.SendPropertyChanging
        ' Task-course rows from BaseFormTemplateTaskCourses point back at this course.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BaseFormTemplateTaskCourses(ByVal entity As BaseFormTemplateTaskCourse)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
        Me.SendPropertyChanging
        ' ESILimitionTaskCourse rows are linked back through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_OwnerRequestAgentMemberCoreCollections(ByVal entity As OwnerRequestAgentMemberCoreCollection)
        Me.SendPropertyChanging
        ' Collection rows point at this course once Changing has fired.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_OwnerRequestAgentMemberCoreCollections(ByVal entity As OwnerRequestAgentMemberCoreCollection)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
        Me.SendPropertyChanging
        ' Total rows are linked back through MW_MemberCourse1, separately from the specialization
        ' document rows.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_OwnerRequestAgentMemberCoreServiceTemplates(ByVal entity As OwnerRequestAgentMemberCoreServiceTemplate)
        Me.SendPropertyChanging
        ' Service template rows point back at this course when added.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_OwnerRequestAgentMemberCoreServiceTemplates(ByVal entity As OwnerRequestAgentMemberCoreServiceTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BI_OwnerRequestAgentServices(ByVal entity As BI_OwnerRequestAgentService)
        Me.SendPropertyChanging
        ' BI_OwnerRequestAgentService rows get this course as their back-reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BI_OwnerRequestAgentServices(ByVal entity As BI_OwnerRequestAgentService)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_OwnerRequestAgentMemberCoreTemplates(ByVal entity As OwnerRequestAgentMemberCoreTemplate)
        Me.SendPropertyChanging
        ' Member-core template rows point back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_OwnerRequestAgentMemberCoreTemplates(ByVal entity As OwnerRequestAgentMemberCoreTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
        Me.SendPropertyChanging
        ' Specialization requests are linked back when added to this set.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_ProjectNIDTechBookPageingTemplates(ByVal entity As ProjectNIDTechBookPageingTemplate)
        Me.SendPropertyChanging
        ' Paging template rows point back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_ProjectNIDTechBookPageingTemplates(ByVal entity As ProjectNIDTechBookPageingTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_Announcements(ByVal entity As Announcement)
        Me.SendPropertyChanging
        ' An Announcement added here gets this course as its MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_Announcements(ByVal entity As Announcement)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_TemplateRuleForceds(ByVal entity As TemplateRuleForced)
        Me.SendPropertyChanging
        ' Forced rule template rows point back at this course.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_TemplateRuleForceds(ByVal entity As TemplateRuleForced)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
        Me.SendPropertyChanging
        ' Owner project templates are linked back through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_OwnerProjectTemplates(ByVal entity As OwnerProjectTemplate)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_OwnerProjectDrafts(ByVal entity As OwnerProjectDraft)
        Me.SendPropertyChanging
        ' Owner project drafts are linked back separately from the templates.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_OwnerProjectDrafts(ByVal entity As OwnerProjectDraft)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        Me.SendPropertyChanging
        ' Book tech template groups point back at this course when added.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    ''' <summary>
    ''' RuleTemplateTask names its back-reference MW_MemberCourse, not MW_MemberCourse1, so this
    ''' pair differs from its neighbours.
    ''' </summary>
    Private Sub attach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)
        Me.SendPropertyChanging
        ' Writes MW_MemberCourse on the task. That member is paired with the MW_MemberCourseParam
        ' column named in this set's association.
        entity.MW_MemberCourse = Me
    End Sub

    Private Sub detach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)
        Me.SendPropertyChanging
        ' Clears the task's MW_MemberCourse member. Any key change on the child follows from its
        ' own property.
        entity.MW_MemberCourse = Nothing
    End Sub

    Private Sub attach_SettingPublicTaskIssues(ByVal entity As SettingPublicTaskIssue)
        Me.SendPropertyChanging
        ' Public task issue settings point back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_SettingPublicTaskIssues(ByVal entity As SettingPublicTaskIssue)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BookTechForms(ByVal entity As BookTechForm)
        Me.SendPropertyChanging
        ' A BookTechForm added here gets this course as its back-reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BookTechForms(ByVal entity As BookTechForm)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
        Me.SendPropertyChanging
        ' Score rows are linked back through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreScoreSanads(ByVal entity As MemberCoreScoreSanad)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSessionCourtMemberCoreCollections(ByVal entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging
        ' Session collection rows point at this course after Changing fires.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreSessionCourtMemberCoreCollections(ByVal entity As MemberCoreSessionCourtMemberCoreCollection)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
        Me.SendPropertyChanging
        ' Tariff group rows in BI_TariffGroupProjects get this course as their back-reference.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging
        ' Specialization document rows are linked back separately from the total rows.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
        Me.SendPropertyChanging
        ' A MemberCoreActivity added here points back at this course through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_PersonelAgentControllers(ByVal entity As PersonelAgentController)
        Me.SendPropertyChanging
        ' Controller rows get this course as their MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_PersonelAgentControllers(ByVal entity As PersonelAgentController)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_TaskTemplateByProjectLicTypes(ByVal entity As TaskTemplateByProjectLicType)
        Me.SendPropertyChanging
        ' License-type task templates point back at this course when added.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_TaskTemplateByProjectLicTypes(ByVal entity As TaskTemplateByProjectLicType)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_ProjectNIDOprationFinals(ByVal entity As ProjectNIDOprationFinal)
        Me.SendPropertyChanging
        ' Final operation rows are linked back through MW_MemberCourse1.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_ProjectNIDOprationFinals(ByVal entity As ProjectNIDOprationFinal)
        Me.SendPropertyChanging
        entity.MW_MemberCourse1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging
        ' Activity requests point back at this course. This is the last attach handler and has the
        ' same form as most of the others.
        entity.MW_MemberCourse1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging
        ' Clears the request's course reference after the course raises Changing, the same order
        ' every detach handler follows.
        entity.MW_MemberCourse1 = Nothing
    End Sub
End Class
