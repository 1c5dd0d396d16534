' Maps the dbo.MW_Validation table to a LINQ to SQL entity that has a SmallInt key, an optional
' description, and many one-to-many child collections. Each child points back here through its own
' MW_Validation column. The scalar setters raise PropertyChanging before they write and
' PropertyChanged after, so a DataContext that tracks this object sees each real change. The
' constructor builds every child collection as an EntitySet wired to an attach/detach handler
' pair. When a child is added to or removed from a set, its handler sets or clears the child's
' MW_Validation1 back-reference, which keeps both sides of the relationship in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' LINQ to SQL reads this attribute to know which table the rows are loaded from and written to.
''' Only members that carry Column or Association attributes below take part in that mapping.
''' </summary>
<Table(Name:="dbo.MW_Validation")> _
Public Class MW_Validation
    Implements INotifyPropertyChanging,INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance is reused for every PropertyChanging raise on every MW_Validation
    ''' object, which avoids one allocation per change. Its property name is empty, so listeners
    ''' learn that something is about to change but not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for the primary key. Short matches the SmallInt column, so the allowed values
    ''' run from -32768 to 32767.
    ''' </summary>
    Private _ID As Short

    ''' <summary>
    ''' Backing field for a nullable NVarChar(50) column. The class itself checks neither null nor
    ''' length, so a value longer than 50 characters is only rejected once it reaches the database.
    ''' </summary>
    Private _Description As String

    ''' <summary>
    ''' Each EntitySet field holds the child rows whose MW_Validation column equals this object's
    ''' ID. The constructor creates each field exactly once. The public setters call Assign instead
    ''' of replacing the field, so the same set instance, with its attach/detach handlers, lasts for
    ''' the life of the object.
    ''' </summary>
    Private _BI_MemberStatuses As EntitySet(Of BI_MemberStatuse)

    Private _MemberCoreInsurances As EntitySet(Of MemberCoreInsurance)

    Private _MemberCoreValidations As EntitySet(Of MemberCoreValidation)

    Private _DisjunctionMemberCoreCapcities As EntitySet(Of DisjunctionMemberCoreCapcity)

    Private _SchduleSendInformations As EntitySet(Of SchduleSendInformation)

    Private _PersonelAgentESRegions As EntitySet(Of PersonelAgentESRegion)

    Private _PersonelAgentBaseFormTemplateReports As EntitySet(Of PersonelAgentBaseFormTemplateReport)

    Private _CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)

    Private _ExceptionProjectNIDs As EntitySet(Of ExceptionProjectNID)

    Private _TaskUnitSchedules As EntitySet(Of TaskUnitSchedule)

    Private _BI_TaskUnits As EntitySet(Of BI_TaskUnit)

    Private _TaskUnitMembers As EntitySet(Of TaskUnitMember)

    Private _MemberCoreNoneFingers As EntitySet(Of MemberCoreNoneFinger)

    Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)

    Private _ESICourseDates As EntitySet(Of ESICourseDate)

    Private _PersonelAgents As EntitySet(Of PersonelAgent)

    Private _GasRequestCores As EntitySet(Of GasRequestCore)

    Private _ControllerContracts As EntitySet(Of ControllerContract)

    Private _MemberCoreActivityAgents As EntitySet(Of MemberCoreActivityAgent)

    Private _BI_RuleMultiMemberForNIDs As EntitySet(Of BI_RuleMultiMemberForNID)

    Private _BI_ShoppingTypes As EntitySet(Of BI_ShoppingType)

    Private _MemberCoreRuleforActivityAgents As EntitySet(Of MemberCoreRuleforActivityAgent)

    Private _TemplateRuleForceds As EntitySet(Of TemplateRuleForced)

    Private _BaseBookTechTemplateGroups As EntitySet(Of BaseBookTechTemplateGroup)

    Private _CandidateSettingCityDurations As EntitySet(Of CandidateSettingCityDuration)

    Private _ESISanadSettings As EntitySet(Of ESISanadSetting)

    Private _ProjectNIDs As EntitySet(Of ProjectNID)

    Private _MemberCores As EntitySet(Of MemberCore)

    Private _CityCollectionForTasks As EntitySet(Of CityCollectionForTask)

    Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)


    ''' <summary>
    ''' Creates all the child sets, each paired with its own attach and detach handler, and touches
    ''' no database. A new MW_Validation starts with every set empty, and ID and Description keep
    ''' their defaults of 0 and Nothing until they are assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
       
        ' The first delegate runs when an entity is added to the set, and the second when one is
        ' removed. Passing a mismatched pair here would make the child's back-reference disagree
        ' with which collection actually holds it.
        Me._BI_MemberStatuses = New EntitySet(Of BI_MemberStatuse)(AddressOf Me.attach_BI_MemberStatuses, AddressOf Me.detach_BI_MemberStatuses)

        Me._MemberCoreInsurances = New EntitySet(Of MemberCoreInsurance)(AddressOf Me.attach_MemberCoreInsurances, AddressOf Me.detach_MemberCoreInsurances)

        Me._MemberCoreValidations = New EntitySet(Of MemberCoreValidation)(AddressOf Me.attach_MemberCoreValidations, AddressOf Me.detach_MemberCoreValidations)

        Me._DisjunctionMemberCoreCapcities = New EntitySet(Of DisjunctionMemberCoreCapcity)(AddressOf Me.attach_DisjunctionMemberCoreCapcities, AddressOf Me.detach_DisjunctionMemberCoreCapcities)

        Me._SchduleSendInformations = New EntitySet(Of SchduleSendInformation)(AddressOf Me.attach_SchduleSendInformations, AddressOf Me.detach_SchduleSendInformations)

        Me._PersonelAgentESRegions = New EntitySet(Of PersonelAgentESRegion)(AddressOf Me.attach_PersonelAgentESRegions, AddressOf Me.detach_PersonelAgentESRegions)

        Me._PersonelAgentBaseFormTemplateReports = New EntitySet(Of PersonelAgentBaseFormTemplateReport)(AddressOf Me.attach_PersonelAgentBaseFormTemplateReports, AddressOf Me.detach_PersonelAgentBaseFormTemplateReports)

        Me._CompanyMemberForActivities = New EntitySet(Of CompanyMemberForActivity)(AddressOf Me.attach_CompanyMemberForActivities, AddressOf Me.detach_CompanyMemberForActivities)

        Me._ExceptionProjectNIDs = New EntitySet(Of ExceptionProjectNID)(AddressOf Me.attach_ExceptionProjectNIDs, AddressOf Me.detach_ExceptionProjectNIDs)

        Me._TaskUnitSchedules = New EntitySet(Of TaskUnitSchedule)(AddressOf Me.attach_TaskUnitSchedules, AddressOf Me.detach_TaskUnitSchedules)

        Me._BI_TaskUnits = New EntitySet(Of BI_TaskUnit)(AddressOf Me.attach_BI_TaskUnits, AddressOf Me.detach_BI_TaskUnits)

        Me._TaskUnitMembers = New EntitySet(Of TaskUnitMember)(AddressOf Me.attach_TaskUnitMembers, AddressOf Me.detach_TaskUnitMembers)

        Me._MemberCoreNoneFingers = New EntitySet(Of MemberCoreNoneFinger)(AddressOf Me.attach_MemberCoreNoneFingers, AddressOf Me.detach_MemberCoreNoneFingers)

        Me._ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf Me.attach_ProjectNIDHistories, AddressOf Me.detach_ProjectNIDHistories)

        Me._ESICourseDates = New EntitySet(Of ESICourseDate)(AddressOf Me.attach_ESICourseDates, AddressOf Me.detach_ESICourseDates)

        ' A PersonelAgent added to PersonelAgents goes through attach_PersonelAgents, which points
        ' that agent's MW_Validation1 at this object. Each set follows the same pattern with its
        ' own handler pair.
        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)

        Me._GasRequestCores = New EntitySet(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores, AddressOf Me.detach_GasRequestCores)

        Me._ControllerContracts = New EntitySet(Of ControllerContract)(AddressOf Me.attach_ControllerContracts, AddressOf Me.detach_ControllerContracts)

        Me._MemberCoreActivityAgents = New EntitySet(Of MemberCoreActivityAgent)(AddressOf Me.attach_MemberCoreActivityAgents, AddressOf Me.detach_MemberCoreActivityAgents)

        Me._BI_RuleMultiMemberForNIDs = New EntitySet(Of BI_RuleMultiMemberForNID)(AddressOf Me.attach_BI_RuleMultiMemberForNIDs, AddressOf Me.detach_BI_RuleMultiMemberForNIDs)

        Me._BI_ShoppingTypes = New EntitySet(Of BI_ShoppingType)(AddressOf Me.attach_BI_ShoppingTypes, AddressOf Me.detach_BI_ShoppingTypes)

        Me._MemberCoreRuleforActivityAgents = New EntitySet(Of MemberCoreRuleforActivityAgent)(AddressOf Me.attach_MemberCoreRuleforActivityAgents, AddressOf Me.detach_MemberCoreRuleforActivityAgents)

        Me._TemplateRuleForceds = New EntitySet(Of TemplateRuleForced)(AddressOf Me.attach_TemplateRuleForceds, AddressOf Me.detach_TemplateRuleForceds)

        Me._BaseBookTechTemplateGroups = New EntitySet(Of BaseBookTechTemplateGroup)(AddressOf Me.attach_BaseBookTechTemplateGroups, AddressOf Me.detach_BaseBookTechTemplateGroups)

        Me._CandidateSettingCityDurations = New EntitySet(Of CandidateSettingCityDuration)(AddressOf Me.attach_CandidateSettingCityDurations, AddressOf Me.detach_CandidateSettingCityDurations)

        Me._ESISanadSettings = New EntitySet(Of ESISanadSetting)(AddressOf Me.attach_ESISanadSettings, AddressOf Me.detach_ESISanadSettings)

        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)

        Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)

        Me._CityCollectionForTasks = New EntitySet(Of CityCollectionForTask)(AddressOf Me.attach_CityCollectionForTasks, AddressOf Me.detach_CityCollectionForTasks)

        ' This is the last set built. A new child relationship needs a field, a construction line
        ' here, an Association property, and a matching attach/detach pair; if any of these is
        ' left out, the back-reference is not maintained.
        Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)

    End Sub

    ''' <summary>
    ''' This is the key that every Association below joins on through ThisKey. The setter only
    ''' changes this row's own value: children already in the sets keep whatever MW_Validation value
    ''' they had.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Setting the same value raises no events. If ID is already 5, assigning 5 again fires
            ' nothing, so a change tracker sees no modification.
            If Not(Me._ID = value) Then
                ' PropertyChanging must fire before the field is overwritten, so a listener such
                ' as a change tracker can still read the old value.
                Me.SendPropertyChanging
                Me._ID = value
                ' The name passed here must match the property name, so that bound listeners
                ' refresh the right member.
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is nullable and has no NOT NULL, so Nothing is a valid value that is stored as
    ''' NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(50)")>  _
    Public Property Description As String
        Get
            Return Me._Description
        End Get
        Set
            ' Shared String.Equals treats two Nothing values as equal and compares
            ' case-sensitively. Going from Nothing to an empty string therefore counts as a
            ' change, and so does going from "abc" to "ABC"; both raise the events.
            If Not String.Equals(Me._Description, value) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey names this object's ID, and OtherKey names the child's MW_Validation member. A child
    ''' belongs to this set when those two values match.
    ''' </summary>
    <Association(Name:="MW_Validation_BI_MemberStatuse", Storage:="_BI_MemberStatuses", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property BI_MemberStatuses As EntitySet(Of BI_MemberStatuse)
        Get
            ' Returns the live set rather than a copy. Callers who Add or Remove on it go through
            ' attach_BI_MemberStatuses or detach_BI_MemberStatuses.
            Return Me._BI_MemberStatuses
        End Get
        Set
            ' Assign replaces the contents of the existing set and keeps the instance. Items that
            ' drop out go through the detach handler and new ones through the attach handler, so
            ' back-references stay consistent. Replacing the field itself would lose those
            ' handlers.
            Me._BI_MemberStatuses.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pattern as BI_MemberStatuses: the getter returns the live set, and the
    ''' setter replaces its contents through Assign.
    ''' </summary>
    <Association(Name:="MW_Validation_MemberCoreInsurance", Storage:="_MemberCoreInsurances", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property MemberCoreInsurances As EntitySet(Of MemberCoreInsurance)
        Get
            Return Me._MemberCoreInsurances
        End Get
        Set
            Me._MemberCoreInsurances.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_MemberCoreValidation", Storage:="_MemberCoreValidations", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property MemberCoreValidations As EntitySet(Of MemberCoreValidation)
        Get
            Return Me._MemberCoreValidations
        End Get
        Set
            Me._MemberCoreValidations.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_DisjunctionMemberCoreCapcity", Storage:="_DisjunctionMemberCoreCapcities", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property DisjunctionMemberCoreCapcities As EntitySet(Of DisjunctionMemberCoreCapcity)
        Get
            Return Me._DisjunctionMemberCoreCapcities
        End Get
        Set
            Me._DisjunctionMemberCoreCapcities.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_SchduleSendInformation", Storage:="_SchduleSendInformations", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property SchduleSendInformations As EntitySet(Of SchduleSendInformation)
        Get
            Return Me._SchduleSendInformations
        End Get
        Set
            Me._SchduleSendInformations.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_PersonelAgentESRegion", Storage:="_PersonelAgentESRegions", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property PersonelAgentESRegions As EntitySet(Of PersonelAgentESRegion)
        Get
            Return Me._PersonelAgentESRegions
        End Get
        Set
            Me._PersonelAgentESRegions.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_PersonelAgentBaseFormTemplateReport", Storage:="_PersonelAgentBaseFormTemplateReports", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property PersonelAgentBaseFormTemplateReports As EntitySet(Of PersonelAgentBaseFormTemplateReport)
        Get
            Return Me._PersonelAgentBaseFormTemplateReports
        End Get
        Set
            Me._PersonelAgentBaseFormTemplateReports.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_CompanyMemberForActivity", Storage:="_CompanyMemberForActivities", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property CompanyMemberForActivities As EntitySet(Of CompanyMemberForActivity)
        Get
            Return Me._CompanyMemberForActivities
        End Get
        Set
            Me._CompanyMemberForActivities.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_ExceptionProjectNID", Storage:="_ExceptionProjectNIDs", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property ExceptionProjectNIDs As EntitySet(Of ExceptionProjectNID)
        Get
            Return Me._ExceptionProjectNIDs
        End Get
        Set
            Me._ExceptionProjectNIDs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The child's MW_Validation column is the join target, as it is for every association in this
    ''' class.
    ''' </summary>
    <Association(Name:="MW_Validation_TaskUnitSchedule", Storage:="_TaskUnitSchedules", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property TaskUnitSchedules As EntitySet(Of TaskUnitSchedule)
        Get
            Return Me._TaskUnitSchedules
        End Get
        Set
            Me._TaskUnitSchedules.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_BI_TaskUnit", Storage:="_BI_TaskUnits", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property BI_TaskUnits As EntitySet(Of BI_TaskUnit)
        Get
            Return Me._BI_TaskUnits
        End Get
        Set
            Me._BI_TaskUnits.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_TaskUnitMember", Storage:="_TaskUnitMembers", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property TaskUnitMembers As EntitySet(Of TaskUnitMember)
        Get
            Return Me._TaskUnitMembers
        End Get
        Set
            Me._TaskUnitMembers.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_MemberCoreNoneFinger", Storage:="_MemberCoreNoneFingers", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property MemberCoreNoneFingers As EntitySet(Of MemberCoreNoneFinger)
        Get
            Return Me._MemberCoreNoneFingers
        End Get
        Set
            Me._MemberCoreNoneFingers.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_ProjectNIDHistory", Storage:="_ProjectNIDHistories", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)
        Get
            Return Me._ProjectNIDHistories
        End Get
        Set
            Me._ProjectNIDHistories.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_ESICourseDate", Storage:="_ESICourseDates", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property ESICourseDates As EntitySet(Of ESICourseDate)
        Get
            Return Me._ESICourseDates
        End Get
        Set
            Me._ESICourseDates.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property PersonelAgents As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set
            Me._PersonelAgents.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Reading GasRequestCores on an object obtained from a DataContext lets LINQ to SQL fill the
    ''' set from the rows whose MW_Validation matches ID. A newly constructed object just returns
    ''' its empty set.
    ''' </summary>
    <Association(Name:="MW_Validation_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property GasRequestCores As EntitySet(Of GasRequestCore)
        Get
            Return Me._GasRequestCores
        End Get
        Set
            Me._GasRequestCores.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_ControllerContract", Storage:="_ControllerContracts", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property ControllerContracts As EntitySet(Of ControllerContract)
        Get
            Return Me._ControllerContracts
        End Get
        Set
            Me._ControllerContracts.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_MemberCoreActivityAgent", Storage:="_MemberCoreActivityAgents", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property MemberCoreActivityAgents As EntitySet(Of MemberCoreActivityAgent)
        Get
            Return Me._MemberCoreActivityAgents
        End Get
        Set
            Me._MemberCoreActivityAgents.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_BI_RuleMultiMemberForNID", Storage:="_BI_RuleMultiMemberForNIDs", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property BI_RuleMultiMemberForNIDs As EntitySet(Of BI_RuleMultiMemberForNID)
        Get
            Return Me._BI_RuleMultiMemberForNIDs
        End Get
        Set
            Me._BI_RuleMultiMemberForNIDs.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_BI_ShoppingType", Storage:="_BI_ShoppingTypes", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property BI_ShoppingTypes As EntitySet(Of BI_ShoppingType)
        Get
            Return Me._BI_ShoppingTypes
        End Get
        Set
            Me._BI_ShoppingTypes.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_MemberCoreRuleforActivityAgent", Storage:="_MemberCoreRuleforActivityAgents", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property MemberCoreRuleforActivityAgents As EntitySet(Of MemberCoreRuleforActivityAgent)
        Get
            Return Me._MemberCoreRuleforActivityAgents
        End Get
        Set
            Me._MemberCoreRuleforActivityAgents.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_TemplateRuleForced", Storage:="_TemplateRuleForceds", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property TemplateRuleForceds As EntitySet(Of TemplateRuleForced)
        Get
            Return Me._TemplateRuleForceds
        End Get
        Set
            Me._TemplateRuleForceds.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_BaseBookTechTemplateGroup", Storage:="_BaseBookTechTemplateGroups", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property BaseBookTechTemplateGroups As EntitySet(Of BaseBookTechTemplateGroup)
        Get
            Return Me._BaseBookTechTemplateGroups
        End Get
        Set
            Me._BaseBookTechTemplateGroups.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_CandidateSettingCityDuration", Storage:="_CandidateSettingCityDurations", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property CandidateSettingCityDurations As EntitySet(Of CandidateSettingCityDuration)
        Get
            Return Me._CandidateSettingCityDurations
        End Get
        Set
            Me._CandidateSettingCityDurations.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_ESISanadSetting", Storage:="_ESISanadSettings", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property ESISanadSettings As EntitySet(Of ESISanadSetting)
        Get
            Return Me._ESISanadSettings
        End Get
        Set
            Me._ESISanadSettings.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property ProjectNIDs As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' OtherKey names the child member MW_Validation, while the handlers set the child member
    ''' MW_Validation1. These are two different members on MemberCore.
    ''' </summary>
    <Association(Name:="MW_Validation_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property MemberCores As EntitySet(Of MemberCore)
        Get
            Return Me._MemberCores
        End Get
        Set
            Me._MemberCores.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_Validation_CityCollectionForTask", Storage:="_CityCollectionForTasks", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property CityCollectionForTasks As EntitySet(Of CityCollectionForTask)
        Get
            Return Me._CityCollectionForTasks
        End Get
        Set
            Me._CityCollectionForTasks.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Setting BaseFormTemplates to a collection copies that collection's items into the existing
    ''' set through Assign. Later changes to the source collection do not flow into this one.
    ''' </summary>
    <Association(Name:="MW_Validation_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="MW_Validation")>  _
    Public Property BaseFormTemplates As EntitySet(Of BaseFormTemplate)
        Get
            Return Me._BaseFormTemplates
        End Get
        Set
            Me._BaseFormTemplates.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Raised with the shared empty-named arguments before any scalar field changes and whenever a
    ''' child is attached or detached.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a scalar field changes, carrying that property's name. The attach/detach
    ''' handlers raise only PropertyChanging, never this event.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived entity can add its own work before a change. The check skips the
    ''' raise when no handler is subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Every PropertyChanging raised by this class uses the same empty-named arguments.
            ' Listeners cannot tell an ID change from a Description change or a child attach.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this one allocates fresh arguments on each call, because the
    ''' property name varies.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the BI_MemberStatuses set when an entity is added. It first signals that this
    ''' object is changing, then sets the child's back-reference to this object, so that the child's
    ''' MW_Validation1 and the set agree.
    ''' </summary>
    Private Sub attach_BI_MemberStatuses(ByVal entity As BI_MemberStatuse)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    ''' <summary>
    ''' Called when an entity leaves the BI_MemberStatuses set, including removals made by Assign.
    ''' It clears the child's back-reference so the child no longer points at this object.
    ''' </summary>
    Private Sub detach_BI_MemberStatuses(ByVal entity As BI_MemberStatuse)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for MemberCoreInsurances: when a child is added, its MW_Validation1 becomes
    ''' this object.
    ''' </summary>
    Private Sub attach_MemberCoreInsurances(ByVal entity As MemberCoreInsurance)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_MemberCoreInsurances(ByVal entity As MemberCoreInsurance)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_MemberCoreValidations(ByVal entity As MemberCoreValidation)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_MemberCoreValidations(ByVal entity As MemberCoreValidation)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_SchduleSendInformations(ByVal entity As SchduleSendInformation)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_SchduleSendInformations(ByVal entity As SchduleSendInformation)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_PersonelAgentESRegions(ByVal entity As PersonelAgentESRegion)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_PersonelAgentESRegions(ByVal entity As PersonelAgentESRegion)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_PersonelAgentBaseFormTemplateReports(ByVal entity As PersonelAgentBaseFormTemplateReport)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_PersonelAgentBaseFormTemplateReports(ByVal entity As PersonelAgentBaseFormTemplateReport)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' Adding a CompanyMemberForActivity to CompanyMemberForActivities ends here, with
    ''' PropertyChanging raised on this object before the child's back-reference is set.
    ''' </summary>
    Private Sub attach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_CompanyMemberForActivities(ByVal entity As CompanyMemberForActivity)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_ExceptionProjectNIDs(ByVal entity As ExceptionProjectNID)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_ExceptionProjectNIDs(ByVal entity As ExceptionProjectNID)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_TaskUnitSchedules(ByVal entity As TaskUnitSchedule)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_TaskUnitSchedules(ByVal entity As TaskUnitSchedule)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_BI_TaskUnits(ByVal entity As BI_TaskUnit)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_BI_TaskUnits(ByVal entity As BI_TaskUnit)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_TaskUnitMembers(ByVal entity As TaskUnitMember)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_TaskUnitMembers(ByVal entity As TaskUnitMember)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_MemberCoreNoneFingers(ByVal entity As MemberCoreNoneFinger)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_MemberCoreNoneFingers(ByVal entity As MemberCoreNoneFinger)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' Each ProjectNIDHistory added here points back to this object. Removing it runs
    ''' detach_ProjectNIDHistories, which clears that pointer.
    ''' </summary>
    Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_ESICourseDates(ByVal entity As ESICourseDate)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_ESICourseDates(ByVal entity As ESICourseDate)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_GasRequestCores(ByVal entity As GasRequestCore)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_GasRequestCores(ByVal entity As GasRequestCore)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for ControllerContracts: each contract added to the set gets MW_Validation1 set
    ''' to this object.
    ''' </summary>
    Private Sub attach_ControllerContracts(ByVal entity As ControllerContract)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_ControllerContracts(ByVal entity As ControllerContract)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_MemberCoreActivityAgents(ByVal entity As MemberCoreActivityAgent)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_MemberCoreActivityAgents(ByVal entity As MemberCoreActivityAgent)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_BI_RuleMultiMemberForNIDs(ByVal entity As BI_RuleMultiMemberForNID)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_BI_ShoppingTypes(ByVal entity As BI_ShoppingType)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_BI_ShoppingTypes(ByVal entity As BI_ShoppingType)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_MemberCoreRuleforActivityAgents(ByVal entity As MemberCoreRuleforActivityAgent)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    ''' <summary>
    ''' Removing from MemberCoreRuleforActivityAgents sets the child's MW_Validation1 to Nothing.
    ''' This handler does nothing further to the child.
    ''' </summary>
    Private Sub detach_MemberCoreRuleforActivityAgents(ByVal entity As MemberCoreRuleforActivityAgent)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_TemplateRuleForceds(ByVal entity As TemplateRuleForced)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_TemplateRuleForceds(ByVal entity As TemplateRuleForced)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_BaseBookTechTemplateGroups(ByVal entity As BaseBookTechTemplateGroup)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_CandidateSettingCityDurations(ByVal entity As CandidateSettingCityDuration)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_CandidateSettingCityDurations(ByVal entity As CandidateSettingCityDuration)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_ESISanadSettings(ByVal entity As ESISanadSetting)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_ESISanadSettings(ByVal entity As ESISanadSetting)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' For ProjectNIDs, the attach handler signals the change on this object and then points the
    ''' child back here.
    ''' </summary>
    Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' The steps are the same as in every other attach handler, because each child type exposes its
    ''' reference under the same name, MW_Validation1.
    ''' </summary>
    Private Sub attach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    Private Sub attach_CityCollectionForTasks(ByVal entity As CityCollectionForTask)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    Private Sub detach_CityCollectionForTasks(ByVal entity As CityCollectionForTask)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' The last attach handler. Adding a BaseFormTemplate sets that template's MW_Validation1 to
    ''' this object.
    ''' </summary>
    Private Sub attach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Me
    End Sub

    ''' <summary>
    ''' The last detach handler. Removing a BaseFormTemplate raises PropertyChanging on this object
    ''' and then sets the template's MW_Validation1 to Nothing.
    ''' </summary>
    Private Sub detach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
        Me.SendPropertyChanging
        entity.MW_Validation1 = Nothing
    End Sub

End Class
