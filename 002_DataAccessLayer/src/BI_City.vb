' Maps rows of the dbo.BI_City table to objects for LINQ to SQL: scalar columns, two references to
' parent rows (province and office base), and one collection per child relation that stores this
' city's ID. Every real change to a column or reference raises PropertyChanging before the write
' and PropertyChanged after it, and the DataContext relies on the first to snapshot original
' values. The constructor wires each collection to a pair of attach/detach handlers that set or
' clear the child's back-reference to this city, so adding or removing a child keeps both ends in
' step. The parent-reference setters move the city between the parents' BI_Cities collections and
' copy the parent's ID into the raw key field. The raw key setters refuse changes once the
' matching reference is loaded or assigned.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports SelnoFenEnum

''' <summary>
''' The Table attribute ties the class to dbo.BI_City, and each Column or Association attribute
''' below names the backing field through Storage, so LINQ to SQL can read and write the fields
''' directly when it materializes rows.
''' </summary>
<Table(Name:="dbo.BI_City")>  _
Public Class BI_City
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
    ''' <summary>
    ''' One shared instance serves every PropertyChanging event this class raises, so no allocation
    ''' is made per change. Its property name is String.Empty, so a listener cannot tell from the
    ''' args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    ''' <summary>
    ''' Primary key filled by the database on insert; it stays at the Integer default of 0 until
    ''' SubmitChanges inserts the row and reads the new value back.
    ''' </summary>
    Private _ID As Integer
	
    ''' <summary>
    ''' Raw foreign key column for the province. It must agree with _BI_Province1; the BI_Province1
    ''' setter keeps them aligned, and the BI_Province setter refuses edits once that reference is
    ''' in use.
    ''' </summary>
    Private _BI_Province As System.Nullable(Of Integer)
	
    Private _Description As String
	
    Private _EntityCode As String
	
    Private _Modifier As System.Nullable(Of Integer)
	
    ''' <summary>
    ''' Dates are held as strings in an NChar(10) column, so no date parsing or validation takes
    ''' place here. The column is fixed width in SQL Server, so a shorter value is read back padded
    ''' with trailing spaces.
    ''' </summary>
    Private _ModifiedDate As String
	
    Private _Creator As System.Nullable(Of Integer)
	
    Private _CreatedDate As String
	
    ''' <summary>
    ''' Raw foreign key to OfficeBase, declared Decimal(30,0) so it holds whole numbers only. It
    ''' pairs with _OfficeBase1 under the same rule as the province key.
    ''' </summary>
    Private _OfficeBase As System.Nullable(Of Decimal)
	
    ''' <summary>
    ''' Each EntitySet below holds the child rows whose key column equals this city's ID. The
    ''' Association attribute on the matching property names that column. Several child tables
    ''' appear twice or three times because they carry more than one city column, with one set per
    ''' column.
    ''' </summary>
    Private _AccountNumberCities As EntitySet(Of AccountNumberCity)
	
    Private _BI_Regions As EntitySet(Of BI_Region)
	
    Private _MemberCoreElections As EntitySet(Of MemberCoreElection)
	
    Private _MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
	
    Private _MemberCoreTransfers As EntitySet(Of MemberCoreTransfer)
	
    ''' <summary>
    ''' Second set over MemberCoreTransfer, matched on BI_CityEnd, while _MemberCoreTransfers
    ''' matches on BI_CityFrom. A transfer whose two columns hold the same city ID appears in both
    ''' sets.
    ''' </summary>
    Private _MemberCoreTransfers1 As EntitySet(Of MemberCoreTransfer)
	
    Private _MemberCoreWorkLogs As EntitySet(Of MemberCoreWorkLog)
	
    Private _BI_TariffGroupProjectOthers As EntitySet(Of BI_TariffGroupProjectOther)
	
    Private _OwnerRegisterInfos As EntitySet(Of OwnerRegisterInfo)
	
    Private _RefAvarageDailyWorks As EntitySet(Of RefAvarageDailyWork)
	
    Private _BI_RefSliceTimeSettings As EntitySet(Of BI_RefSliceTimeSetting)
	
    Private _BI_EsRegions As EntitySet(Of BI_EsRegion)
	
    Private _PersonelAgentCities As EntitySet(Of PersonelAgentCity)
	
    Private _PersonelAgents As EntitySet(Of PersonelAgent)
	
    Private _ElectricRequests As EntitySet(Of ElectricRequest)
	
    Private _GasModuleTypeRules As EntitySet(Of GasModuleTypeRule)
	
    Private _GasTariffs As EntitySet(Of GasTariff)
	
    Private _GasMemberCoreStarts As EntitySet(Of GasMemberCoreStart)
	
    Private _BI_GasRegions As EntitySet(Of BI_GasRegion)
	
    Private _BI_RegisterOrganTypes As EntitySet(Of BI_RegisterOrganType)
	
    Private _DefaultMemberCapacities As EntitySet(Of DefaultMemberCapacity)
	
    Private _BI_MemberCapacities As EntitySet(Of BI_MemberCapacity)
	
    Private _ESILimitionTaskCourses As EntitySet(Of ESILimitionTaskCourse)
	
    Private _GasRequestTwoPounds As EntitySet(Of GasRequestTwoPound)
	
    Private _ESIGasLimitionPackageCoffs As EntitySet(Of ESIGasLimitionPackageCoff)
	
    Private _TemplateRuleForcedCities As EntitySet(Of TemplateRuleForcedCity)
	
    Private _CandidateSettingCityDurations As EntitySet(Of CandidateSettingCityDuration)
	
    Private _SettingFormBaseLimitations As EntitySet(Of SettingFormBaseLimitation)
	
    Private _ControllerSettings As EntitySet(Of ControllerSetting)
	
    ''' <summary>
    ''' Three sets over MemberProfile, matched on the BI_City, BI_CityBirth and BI_CityGraduate
    ''' columns in that order.
    ''' </summary>
    Private _MemberProfiles As EntitySet(Of MemberProfile)
	
    Private _MemberProfiles1 As EntitySet(Of MemberProfile)
	
    Private _MemberProfiles2 As EntitySet(Of MemberProfile)
	
    Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
	
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
	
    Private _GasPackages As EntitySet(Of GasPackage)
	
    Private _CityInformationNeighbors As EntitySet(Of CityInformationNeighbor)
	
    Private _CityInformationNeighbors1 As EntitySet(Of CityInformationNeighbor)
	
    Private _CityCollectionForTasks As EntitySet(Of CityCollectionForTask)
	
    Private _CityCollectionForTasks1 As EntitySet(Of CityCollectionForTask)
	
    ''' <summary>
    ''' Single-valued reference to the parent province, loaded from or matched against _BI_Province.
    ''' HasLoadedOrAssignedValue stays False until it is loaded or set, and the BI_Province setter
    ''' checks that flag.
    ''' </summary>
    Private _BI_Province1 As EntityRef(Of BI_Province)
	
    Private _OfficeBase1 As EntityRef(Of OfficeBase)

    ''' <summary>
    ''' Every collection must exist before the object is used, because the Association setters call
    ''' Assign on the field and never replace it. Each set is given its own attach and detach
    ''' handlers. The EntitySet calls the first when an entity is added and the second when one is
    ''' removed.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._AccountNumberCities = New EntitySet(Of AccountNumberCity)(AddressOf Me.attach_AccountNumberCities, AddressOf Me.detach_AccountNumberCities)
        Me._BI_Regions = New EntitySet(Of BI_Region)(AddressOf Me.attach_BI_Regions, AddressOf Me.detach_BI_Regions)
        Me._MemberCoreElections = New EntitySet(Of MemberCoreElection)(AddressOf Me.attach_MemberCoreElections, AddressOf Me.detach_MemberCoreElections)
        Me._MemberCoreProfileEducationLogs = New EntitySet(Of MemberCoreProfileEducationLog)(AddressOf Me.attach_MemberCoreProfileEducationLogs, AddressOf Me.detach_MemberCoreProfileEducationLogs)
        Me._MemberCoreTransfers = New EntitySet(Of MemberCoreTransfer)(AddressOf Me.attach_MemberCoreTransfers, AddressOf Me.detach_MemberCoreTransfers)
        Me._MemberCoreTransfers1 = New EntitySet(Of MemberCoreTransfer)(AddressOf Me.attach_MemberCoreTransfers1, AddressOf Me.detach_MemberCoreTransfers1)
        Me._MemberCoreWorkLogs = New EntitySet(Of MemberCoreWorkLog)(AddressOf Me.attach_MemberCoreWorkLogs, AddressOf Me.detach_MemberCoreWorkLogs)
        Me._BI_TariffGroupProjectOthers = New EntitySet(Of BI_TariffGroupProjectOther)(AddressOf Me.attach_BI_TariffGroupProjectOthers, AddressOf Me.detach_BI_TariffGroupProjectOthers)
        Me._OwnerRegisterInfos = New EntitySet(Of OwnerRegisterInfo)(AddressOf Me.attach_OwnerRegisterInfos, AddressOf Me.detach_OwnerRegisterInfos)
        Me._RefAvarageDailyWorks = New EntitySet(Of RefAvarageDailyWork)(AddressOf Me.attach_RefAvarageDailyWorks, AddressOf Me.detach_RefAvarageDailyWorks)
        Me._BI_RefSliceTimeSettings = New EntitySet(Of BI_RefSliceTimeSetting)(AddressOf Me.attach_BI_RefSliceTimeSettings, AddressOf Me.detach_BI_RefSliceTimeSettings)
        Me._BI_EsRegions = New EntitySet(Of BI_EsRegion)(AddressOf Me.attach_BI_EsRegions, AddressOf Me.detach_BI_EsRegions)
        Me._PersonelAgentCities = New EntitySet(Of PersonelAgentCity)(AddressOf Me.attach_PersonelAgentCities, AddressOf Me.detach_PersonelAgentCities)
        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)
        Me._ElectricRequests = New EntitySet(Of ElectricRequest)(AddressOf Me.attach_ElectricRequests, AddressOf Me.detach_ElectricRequests)
        Me._GasModuleTypeRules = New EntitySet(Of GasModuleTypeRule)(AddressOf Me.attach_GasModuleTypeRules, AddressOf Me.detach_GasModuleTypeRules)
        Me._GasTariffs = New EntitySet(Of GasTariff)(AddressOf Me.attach_GasTariffs, AddressOf Me.detach_GasTariffs)
        Me._GasMemberCoreStarts = New EntitySet(Of GasMemberCoreStart)(AddressOf Me.attach_GasMemberCoreStarts, AddressOf Me.detach_GasMemberCoreStarts)
        Me._BI_GasRegions = New EntitySet(Of BI_GasRegion)(AddressOf Me.attach_BI_GasRegions, AddressOf Me.detach_BI_GasRegions)
        Me._BI_RegisterOrganTypes = New EntitySet(Of BI_RegisterOrganType)(AddressOf Me.attach_BI_RegisterOrganTypes, AddressOf Me.detach_BI_RegisterOrganTypes)
        Me._DefaultMemberCapacities = New EntitySet(Of DefaultMemberCapacity)(AddressOf Me.attach_DefaultMemberCapacities, AddressOf Me.detach_DefaultMemberCapacities)
        Me._BI_MemberCapacities = New EntitySet(Of BI_MemberCapacity)(AddressOf Me.attach_BI_MemberCapacities, AddressOf Me.detach_BI_MemberCapacities)
        Me._ESILimitionTaskCourses = New EntitySet(Of ESILimitionTaskCourse)(AddressOf Me.attach_ESILimitionTaskCourses, AddressOf Me.detach_ESILimitionTaskCourses)
        Me._GasRequestTwoPounds = New EntitySet(Of GasRequestTwoPound)(AddressOf Me.attach_GasRequestTwoPounds, AddressOf Me.detach_GasRequestTwoPounds)
        Me._ESIGasLimitionPackageCoffs = New EntitySet(Of ESIGasLimitionPackageCoff)(AddressOf Me.attach_ESIGasLimitionPackageCoffs, AddressOf Me.detach_ESIGasLimitionPackageCoffs)
        Me._TemplateRuleForcedCities = New EntitySet(Of TemplateRuleForcedCity)(AddressOf Me.attach_TemplateRuleForcedCities, AddressOf Me.detach_TemplateRuleForcedCities)
        Me._CandidateSettingCityDurations = New EntitySet(Of CandidateSettingCityDuration)(AddressOf Me.attach_CandidateSettingCityDurations, AddressOf Me.detach_CandidateSettingCityDurations)
        Me._SettingFormBaseLimitations = New EntitySet(Of SettingFormBaseLimitation)(AddressOf Me.attach_SettingFormBaseLimitations, AddressOf Me.detach_SettingFormBaseLimitations)
        Me._ControllerSettings = New EntitySet(Of ControllerSetting)(AddressOf Me.attach_ControllerSettings, AddressOf Me.detach_ControllerSettings)
        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
        Me._MemberProfiles1 = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles1, AddressOf Me.detach_MemberProfiles1)
        Me._MemberProfiles2 = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles2, AddressOf Me.detach_MemberProfiles2)
        Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
        Me._GasPackages = New EntitySet(Of GasPackage)(AddressOf Me.attach_GasPackages, AddressOf Me.detach_GasPackages)
        Me._CityInformationNeighbors = New EntitySet(Of CityInformationNeighbor)(AddressOf Me.attach_CityInformationNeighbors, AddressOf Me.detach_CityInformationNeighbors)
        Me._CityInformationNeighbors1 = New EntitySet(Of CityInformationNeighbor)(AddressOf Me.attach_CityInformationNeighbors1, AddressOf Me.detach_CityInformationNeighbors1)
        Me._CityCollectionForTasks = New EntitySet(Of CityCollectionForTask)(AddressOf Me.attach_CityCollectionForTasks, AddressOf Me.detach_CityCollectionForTasks)
        Me._CityCollectionForTasks1 = New EntitySet(Of CityCollectionForTask)(AddressOf Me.attach_CityCollectionForTasks1, AddressOf Me.detach_CityCollectionForTasks1)
        ' Both references start empty and unloaded, which leaves the raw key setters free to write
        ' until a reference is assigned or loaded.
        Me._BI_Province1 = New EntityRef(Of BI_Province)
        Me._OfficeBase1 = New EntityRef(Of OfficeBase)
    End Sub

    ''' <summary>
    ''' AutoSync.OnInsert tells LINQ to SQL to copy the identity value generated by the database
    ''' into _ID right after the insert. Code should not assign this property on new rows.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' The change check makes assigning the current value a no-op: no events are raised and
            ' the change tracker sees nothing.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_Province", DbType:="Int")>  _
    Public Property BI_Province As System.Nullable(Of Integer)
        Get
            Return Me._BI_Province
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against any number as
            ' unequal. Going from Nothing to 5 therefore counts as a change, and going from
            ' Nothing to Nothing does not.
            If (Me._BI_Province.Equals(value) = false) Then
                ' Once the province object is loaded or assigned, editing only the number would
                ' leave it pointing at a different row than the key. For example, with
                ' BI_Province1 loaded for province 3, setting BI_Province to 4 throws. Set
                ' BI_Province1 to the province object instead.
                If Me._BI_Province1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' PropertyChanging must fire before the field is written, so a tracker that
                ' snapshots on this event still records the old value.
                Me.SendPropertyChanging
                Me._BI_Province = value
                Me.SendPropertyChanged("BI_Province")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Nothing and "" differ, as do "a" and "A", so each of those assignments raises both
            ' events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
    Public Property EntityCode As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain nullable Integer column. No reference property is tied to it, so unlike BI_Province it
    ''' can be changed at any time.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier As System.Nullable(Of Integer)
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

    ''' <summary>
    ''' Assigning "1400/01/01" where the loaded value held the same text padded to ten characters
    ''' counts as a change, because String.Equals sees the padding.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate As String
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

    <Column(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator As System.Nullable(Of Integer)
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

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate As String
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
    ''' Same guarded pattern as BI_Province, but for a Decimal key. A loaded or assigned OfficeBase1
    ''' makes any different value throw ForeignKeyReferenceAlreadyHasValueException.
    ''' </summary>
    <Column(Storage:="_OfficeBase", DbType:="Decimal(30,0)")>  _
    Public Property OfficeBase As System.Nullable(Of Decimal)
        Get
            Return Me._OfficeBase
        End Get
        Set
            If (Me._OfficeBase.Equals(value) = false) Then
                If Me._OfficeBase1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._OfficeBase = value
                Me.SendPropertyChanged("OfficeBase")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey ID and OtherKey BI_City mean that a child belongs to this set when its BI_City
    ''' column equals this city's ID. The setter replaces the contents of the existing set instead
    ''' of swapping in a new one, so the handlers wired in the constructor stay attached.
    ''' </summary>
    <Association(Name:="BI_City_AccountNumberCity", Storage:="_AccountNumberCities", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property AccountNumberCities As EntitySet(Of AccountNumberCity)
        Get
            Return Me._AccountNumberCities
        End Get
        Set
            Me._AccountNumberCities.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_BI_Region", Storage:="_BI_Regions", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property BI_Regions As EntitySet(Of BI_Region)
        Get
            Return Me._BI_Regions
        End Get
        Set
            Me._BI_Regions.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_MemberCoreElection", Storage:="_MemberCoreElections", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property MemberCoreElections As EntitySet(Of MemberCoreElection)
        Get
            Return Me._MemberCoreElections
        End Get
        Set
            Me._MemberCoreElections.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' This set matches children on BI_Citysecond, not BI_City. Its attach handler sets the child's
    ''' BI_City property, not BI_City1, so the back-reference names differ from the usual pattern
    ''' here.
    ''' </summary>
    <Association(Name:="BI_City_MemberCoreProfileEducationLog", Storage:="_MemberCoreProfileEducationLogs", ThisKey:="ID", OtherKey:="BI_Citysecond")>  _
    Public Property MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
        Get
            Return Me._MemberCoreProfileEducationLogs
        End Get
        Set
            Me._MemberCoreProfileEducationLogs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Transfers are split by column: this set holds rows whose BI_CityFrom is this city. Its
    ''' handlers set the child's BI_City property.
    ''' </summary>
    <Association(Name:="BI_City_MemberCoreTransfer", Storage:="_MemberCoreTransfers", ThisKey:="ID", OtherKey:="BI_CityFrom")>  _
    Public Property MemberCoreTransfers As EntitySet(Of MemberCoreTransfer)
        Get
            Return Me._MemberCoreTransfers
        End Get
        Set
            Me._MemberCoreTransfers.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Holds transfers whose BI_CityEnd is this city. Its handlers use the child's BI_City1
    ''' property, so the two transfer sets never share a back-reference.
    ''' </summary>
    <Association(Name:="BI_City_MemberCoreTransfer1", Storage:="_MemberCoreTransfers1", ThisKey:="ID", OtherKey:="BI_CityEnd")>  _
    Public Property MemberCoreTransfers1 As EntitySet(Of MemberCoreTransfer)
        Get
            Return Me._MemberCoreTransfers1
        End Get
        Set
            Me._MemberCoreTransfers1.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_MemberCoreWorkLog", Storage:="_MemberCoreWorkLogs", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property MemberCoreWorkLogs As EntitySet(Of MemberCoreWorkLog)
        Get
            Return Me._MemberCoreWorkLogs
        End Get
        Set
            Me._MemberCoreWorkLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_BI_TariffGroupProjectOther", Storage:="_BI_TariffGroupProjectOthers", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property BI_TariffGroupProjectOthers As EntitySet(Of BI_TariffGroupProjectOther)
        Get
            Return Me._BI_TariffGroupProjectOthers
        End Get
        Set
            Me._BI_TariffGroupProjectOthers.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_OwnerRegisterInfo", Storage:="_OwnerRegisterInfos", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property OwnerRegisterInfos As EntitySet(Of OwnerRegisterInfo)
        Get
            Return Me._OwnerRegisterInfos
        End Get
        Set
            Me._OwnerRegisterInfos.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_RefAvarageDailyWork", Storage:="_RefAvarageDailyWorks", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property RefAvarageDailyWorks As EntitySet(Of RefAvarageDailyWork)
        Get
            Return Me._RefAvarageDailyWorks
        End Get
        Set
            Me._RefAvarageDailyWorks.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_BI_RefSliceTimeSetting", Storage:="_BI_RefSliceTimeSettings", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property BI_RefSliceTimeSettings As EntitySet(Of BI_RefSliceTimeSetting)
        Get
            Return Me._BI_RefSliceTimeSettings
        End Get
        Set
            Me._BI_RefSliceTimeSettings.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_BI_EsRegion", Storage:="_BI_EsRegions", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property BI_EsRegions As EntitySet(Of BI_EsRegion)
        Get
            Return Me._BI_EsRegions
        End Get
        Set
            Me._BI_EsRegions.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_PersonelAgentCity", Storage:="_PersonelAgentCities", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property PersonelAgentCities As EntitySet(Of PersonelAgentCity)
        Get
            Return Me._PersonelAgentCities
        End Get
        Set
            Me._PersonelAgentCities.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property PersonelAgents As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set
            Me._PersonelAgents.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_ElectricRequest", Storage:="_ElectricRequests", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property ElectricRequests As EntitySet(Of ElectricRequest)
        Get
            Return Me._ElectricRequests
        End Get
        Set
            Me._ElectricRequests.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_GasModuleTypeRule", Storage:="_GasModuleTypeRules", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property GasModuleTypeRules As EntitySet(Of GasModuleTypeRule)
        Get
            Return Me._GasModuleTypeRules
        End Get
        Set
            Me._GasModuleTypeRules.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_GasTariff", Storage:="_GasTariffs", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property GasTariffs As EntitySet(Of GasTariff)
        Get
            Return Me._GasTariffs
        End Get
        Set
            Me._GasTariffs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Matches on the child's MemberBI_City column, and its handlers use the child's BI_City
    ''' property, not BI_City1.
    ''' </summary>
    <Association(Name:="BI_City_GasMemberCoreStart", Storage:="_GasMemberCoreStarts", ThisKey:="ID", OtherKey:="MemberBI_City")>  _
    Public Property GasMemberCoreStarts As EntitySet(Of GasMemberCoreStart)
        Get
            Return Me._GasMemberCoreStarts
        End Get
        Set
            Me._GasMemberCoreStarts.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_BI_GasRegion", Storage:="_BI_GasRegions", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property BI_GasRegions As EntitySet(Of BI_GasRegion)
        Get
            Return Me._BI_GasRegions
        End Get
        Set
            Me._BI_GasRegions.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_BI_RegisterOrganType", Storage:="_BI_RegisterOrganTypes", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property BI_RegisterOrganTypes As EntitySet(Of BI_RegisterOrganType)
        Get
            Return Me._BI_RegisterOrganTypes
        End Get
        Set
            Me._BI_RegisterOrganTypes.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_DefaultMemberCapacity", Storage:="_DefaultMemberCapacities", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property DefaultMemberCapacities As EntitySet(Of DefaultMemberCapacity)
        Get
            Return Me._DefaultMemberCapacities
        End Get
        Set
            Me._DefaultMemberCapacities.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_BI_MemberCapacity", Storage:="_BI_MemberCapacities", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property BI_MemberCapacities As EntitySet(Of BI_MemberCapacity)
        Get
            Return Me._BI_MemberCapacities
        End Get
        Set
            Me._BI_MemberCapacities.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_ESILimitionTaskCourse", Storage:="_ESILimitionTaskCourses", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property ESILimitionTaskCourses As EntitySet(Of ESILimitionTaskCourse)
        Get
            Return Me._ESILimitionTaskCourses
        End Get
        Set
            Me._ESILimitionTaskCourses.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_GasRequestTwoPound", Storage:="_GasRequestTwoPounds", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property GasRequestTwoPounds As EntitySet(Of GasRequestTwoPound)
        Get
            Return Me._GasRequestTwoPounds
        End Get
        Set
            Me._GasRequestTwoPounds.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_ESIGasLimitionPackageCoff", Storage:="_ESIGasLimitionPackageCoffs", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property ESIGasLimitionPackageCoffs As EntitySet(Of ESIGasLimitionPackageCoff)
        Get
            Return Me._ESIGasLimitionPackageCoffs
        End Get
        Set
            Me._ESIGasLimitionPackageCoffs.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_TemplateRuleForcedCity", Storage:="_TemplateRuleForcedCities", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property TemplateRuleForcedCities As EntitySet(Of TemplateRuleForcedCity)
        Get
            Return Me._TemplateRuleForcedCities
        End Get
        Set
            Me._TemplateRuleForcedCities.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_CandidateSettingCityDuration", Storage:="_CandidateSettingCityDurations", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property CandidateSettingCityDurations As EntitySet(Of CandidateSettingCityDuration)
        Get
            Return Me._CandidateSettingCityDurations
        End Get
        Set
            Me._CandidateSettingCityDurations.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_SettingFormBaseLimitation", Storage:="_SettingFormBaseLimitations", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property SettingFormBaseLimitations As EntitySet(Of SettingFormBaseLimitation)
        Get
            Return Me._SettingFormBaseLimitations
        End Get
        Set
            Me._SettingFormBaseLimitations.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_ControllerSetting", Storage:="_ControllerSettings", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property ControllerSettings As EntitySet(Of ControllerSetting)
        Get
            Return Me._ControllerSettings
        End Get
        Set
            Me._ControllerSettings.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The first of three MemberProfile sets. Matching is on BI_City, and the handlers use
    ''' BI_City1.
    ''' </summary>
    <Association(Name:="BI_City_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property MemberProfiles As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set
            Me._MemberProfiles.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Matches on BI_CityBirth. The handlers use the child's BI_City2, so adding a profile here
    ''' sets that reference and leaves the other two untouched.
    ''' </summary>
    <Association(Name:="BI_City_MemberProfile1", Storage:="_MemberProfiles1", ThisKey:="ID", OtherKey:="BI_CityBirth")>  _
    Public Property MemberProfiles1 As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles1
        End Get
        Set
            Me._MemberProfiles1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Matches on BI_CityGraduate. The handlers use the child's BI_City3.
    ''' </summary>
    <Association(Name:="BI_City_MemberProfile2", Storage:="_MemberProfiles2", ThisKey:="ID", OtherKey:="BI_CityGraduate")>  _
    Public Property MemberProfiles2 As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles2
        End Get
        Set
            Me._MemberProfiles2.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
        Get
            Return Me._MemberCoreEducationLogs
        End Get
        Set
            Me._MemberCoreEducationLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property MemberCoreInfos As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_GasPackage", Storage:="_GasPackages", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property GasPackages As EntitySet(Of GasPackage)
        Get
            Return Me._GasPackages
        End Get
        Set
            Me._GasPackages.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' CityInformationNeighbor rows can name this city in BI_City or in BI_CityTwo. This set covers
    ''' the first column, and CityInformationNeighbors1 covers the second.
    ''' </summary>
    <Association(Name:="BI_City_CityInformationNeighbor", Storage:="_CityInformationNeighbors", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property CityInformationNeighbors As EntitySet(Of CityInformationNeighbor)
        Get
            Return Me._CityInformationNeighbors
        End Get
        Set
            Me._CityInformationNeighbors.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The handlers use the child's BI_City2. A neighbor row that names this city in both columns
    ''' appears in both sets.
    ''' </summary>
    <Association(Name:="BI_City_CityInformationNeighbor1", Storage:="_CityInformationNeighbors1", ThisKey:="ID", OtherKey:="BI_CityTwo")>  _
    Public Property CityInformationNeighbors1 As EntitySet(Of CityInformationNeighbor)
        Get
            Return Me._CityInformationNeighbors1
        End Get
        Set
            Me._CityInformationNeighbors1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The pair of CityCollectionForTask sets follows the same split: BI_City through BI_City1
    ''' here, and BI_CityNear through BI_City2 in CityCollectionForTasks1.
    ''' </summary>
    <Association(Name:="BI_City_CityCollectionForTask", Storage:="_CityCollectionForTasks", ThisKey:="ID", OtherKey:="BI_City")>  _
    Public Property CityCollectionForTasks As EntitySet(Of CityCollectionForTask)
        Get
            Return Me._CityCollectionForTasks
        End Get
        Set
            Me._CityCollectionForTasks.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_CityCollectionForTask1", Storage:="_CityCollectionForTasks1", ThisKey:="ID", OtherKey:="BI_CityNear")>  _
    Public Property CityCollectionForTasks1 As EntitySet(Of CityCollectionForTask)
        Get
            Return Me._CityCollectionForTasks1
        End Get
        Set
            Me._CityCollectionForTasks1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks the city as the dependent side. ThisKey BI_Province on this class is
    ''' matched against ID on BI_Province, and the setter keeps the reference, the raw key and the
    ''' province's BI_Cities collection consistent.
    ''' </summary>
    <Association(Name:="BI_Province_BI_City", Storage:="_BI_Province1", ThisKey:="BI_Province", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_Province1 As BI_Province
        Get
            Return Me._BI_Province1.Entity
        End Get
        Set
            Dim previousValue As BI_Province = Me._BI_Province1.Entity
            ' The second test makes a first assignment run even when the value equals the empty
            ' Entity, for example setting Nothing on an unloaded reference. That assignment marks
            ' the reference as assigned and writes Nothing into the key.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._BI_Province1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before the city is removed from the old province's
                ' collection. If that removal calls back into this setter, the call finds Nothing
                ' on both sides and an assigned reference, and it does nothing.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province1.Entity = Nothing
                    previousValue.BI_Cities.Remove(Me)
                End If
                Me._BI_Province1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding to the new province's collection keeps the parent's view consistent
                    ' without a reload.
                    value.BI_Cities.Add(Me)
                    ' The key is written to the field, bypassing the BI_Province property, because
                    ' the reference is now assigned and that setter would throw. A province with
                    ' ID 7 leaves _BI_Province at 7.
                    Me._BI_Province = value.ID
                Else
                    ' Clearing the reference also clears the key, so the row is saved with a NULL
                    ' province.
                    Me._BI_Province = Nothing
                End If
                ' The event names the reference property. No separate change event is raised for
                ' BI_Province even though its field changed.
                Me.SendPropertyChanged("BI_Province1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same three-way update as BI_Province1, for the office base. A new OfficeBase moves the city
    ''' between the two BI_Cities collections and copies the OfficeBase's ID into _OfficeBase, and
    ''' Nothing clears that key.
    ''' </summary>
    <Association(Name:="OfficeBase_BI_City", Storage:="_OfficeBase1", ThisKey:="OfficeBase", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OfficeBase1 As OfficeBase
        Get
            Return Me._OfficeBase1.Entity
        End Get
        Set
            Dim previousValue As OfficeBase = Me._OfficeBase1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OfficeBase1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._OfficeBase1.Entity = Nothing
                    ' As with the province, the reference is cleared before the removal, so a
                    ' callback from the old office base's collection cannot run this logic a
                    ' second time.
                    previousValue.BI_Cities.Remove(Me)
                End If
                Me._OfficeBase1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_Cities.Add(Me)
                    Me._OfficeBase = value.ID
                Else
                    Me._OfficeBase = Nothing
                End If
                Me.SendPropertyChanged("OfficeBase1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext listens to this event to take a copy of original values the first time an
    ''' entity is about to change.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate VB declares for the PropertyChanging event.
    ''' The check raises the event only when at least one handler is subscribed, always with the
    ''' shared empty-name args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, BI_City.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this builds fresh args each call so listeners receive the exact
    ''' property name, such as "Description" or "OfficeBase1".
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by _AccountNumberCities when an entity is added. The city raises PropertyChanging so
    ''' it is tracked as changing, then the child's BI_City1 reference is pointed at this city, so
    ''' both ends agree.
    ''' </summary>
    Private Sub attach_AccountNumberCities(ByVal entity As AccountNumberCity)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    ''' <summary>
    ''' Called when an entity leaves the set. Clearing the child's reference detaches it from this
    ''' city on the child side.
    ''' </summary>
    Private Sub detach_AccountNumberCities(ByVal entity As AccountNumberCity)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_BI_Regions(ByVal entity As BI_Region)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_BI_Regions(ByVal entity As BI_Region)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_MemberCoreElections(ByVal entity As MemberCoreElection)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_MemberCoreElections(ByVal entity As MemberCoreElection)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' Uses the child's BI_City property because this set's association is on BI_Citysecond.
    ''' Pointing it at BI_City1 would tie the child through the wrong column.
    ''' </summary>
    Private Sub attach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
        Me.SendPropertyChanging
        entity.BI_City = Me
    End Sub

    Private Sub detach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
        Me.SendPropertyChanging
        entity.BI_City = Nothing
    End Sub

    ''' <summary>
    ''' The From set sets BI_City, while the attach handler for MemberCoreTransfers1 sets BI_City1.
    ''' Mixing them up would move a transfer's origin into its destination or the other way around.
    ''' </summary>
    Private Sub attach_MemberCoreTransfers(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_City = Me
    End Sub

    Private Sub detach_MemberCoreTransfers(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_City = Nothing
    End Sub

    ''' <summary>
    ''' Adding a transfer here makes this city its destination through BI_City1, leaving its origin
    ''' unchanged.
    ''' </summary>
    Private Sub attach_MemberCoreTransfers1(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_MemberCoreTransfers1(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' From here the handlers follow the common shape: raise PropertyChanging on the city, then set
    ''' or clear the child's BI_City1.
    ''' </summary>
    Private Sub attach_MemberCoreWorkLogs(ByVal entity As MemberCoreWorkLog)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_MemberCoreWorkLogs(ByVal entity As MemberCoreWorkLog)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_BI_TariffGroupProjectOthers(ByVal entity As BI_TariffGroupProjectOther)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_BI_TariffGroupProjectOthers(ByVal entity As BI_TariffGroupProjectOther)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_OwnerRegisterInfos(ByVal entity As OwnerRegisterInfo)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_OwnerRegisterInfos(ByVal entity As OwnerRegisterInfo)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_RefAvarageDailyWorks(ByVal entity As RefAvarageDailyWork)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_RefAvarageDailyWorks(ByVal entity As RefAvarageDailyWork)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_BI_RefSliceTimeSettings(ByVal entity As BI_RefSliceTimeSetting)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_BI_RefSliceTimeSettings(ByVal entity As BI_RefSliceTimeSetting)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_BI_EsRegions(ByVal entity As BI_EsRegion)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_BI_EsRegions(ByVal entity As BI_EsRegion)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_PersonelAgentCities(ByVal entity As PersonelAgentCity)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_PersonelAgentCities(ByVal entity As PersonelAgentCity)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_ElectricRequests(ByVal entity As ElectricRequest)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_ElectricRequests(ByVal entity As ElectricRequest)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_GasModuleTypeRules(ByVal entity As GasModuleTypeRule)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_GasModuleTypeRules(ByVal entity As GasModuleTypeRule)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_GasTariffs(ByVal entity As GasTariff)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_GasTariffs(ByVal entity As GasTariff)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' An exception to the BI_City1 pattern: GasMemberCoreStart's reference for MemberBI_City is
    ''' BI_City.
    ''' </summary>
    Private Sub attach_GasMemberCoreStarts(ByVal entity As GasMemberCoreStart)
        Me.SendPropertyChanging
        entity.BI_City = Me
    End Sub

    Private Sub detach_GasMemberCoreStarts(ByVal entity As GasMemberCoreStart)
        Me.SendPropertyChanging
        entity.BI_City = Nothing
    End Sub

    Private Sub attach_BI_GasRegions(ByVal entity As BI_GasRegion)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_BI_GasRegions(ByVal entity As BI_GasRegion)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_BI_RegisterOrganTypes(ByVal entity As BI_RegisterOrganType)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_BI_RegisterOrganTypes(ByVal entity As BI_RegisterOrganType)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_ESILimitionTaskCourses(ByVal entity As ESILimitionTaskCourse)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_ESIGasLimitionPackageCoffs(ByVal entity As ESIGasLimitionPackageCoff)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_ESIGasLimitionPackageCoffs(ByVal entity As ESIGasLimitionPackageCoff)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_TemplateRuleForcedCities(ByVal entity As TemplateRuleForcedCity)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_TemplateRuleForcedCities(ByVal entity As TemplateRuleForcedCity)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_CandidateSettingCityDurations(ByVal entity As CandidateSettingCityDuration)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_CandidateSettingCityDurations(ByVal entity As CandidateSettingCityDuration)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_ControllerSettings(ByVal entity As ControllerSetting)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_ControllerSettings(ByVal entity As ControllerSetting)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' First of the three MemberProfile handler pairs. Each pair writes a different reference
    ''' (BI_City1, BI_City2, BI_City3), so adding one profile to two sets points two separate
    ''' columns at this city.
    ''' </summary>
    Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' Adding a profile to MemberProfiles1 sets its BI_City2, matching BI_CityBirth, and leaves
    ''' BI_City1 and BI_City3 as they were.
    ''' </summary>
    Private Sub attach_MemberProfiles1(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_City2 = Me
    End Sub

    Private Sub detach_MemberProfiles1(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_City2 = Nothing
    End Sub

    ''' <summary>
    ''' Adding to MemberProfiles2 sets BI_City3, matching BI_CityGraduate.
    ''' </summary>
    Private Sub attach_MemberProfiles2(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_City3 = Me
    End Sub

    Private Sub detach_MemberProfiles2(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_City3 = Nothing
    End Sub

    Private Sub attach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    Private Sub attach_GasPackages(ByVal entity As GasPackage)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_GasPackages(ByVal entity As GasPackage)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' Neighbor rows reached through BI_City get their BI_City1 reference set. The matching
    ''' handlers for the BI_CityTwo set below use BI_City2.
    ''' </summary>
    Private Sub attach_CityInformationNeighbors(ByVal entity As CityInformationNeighbor)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_CityInformationNeighbors(ByVal entity As CityInformationNeighbor)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' Adding a neighbor here sets its BI_City2, so this city becomes the row's second city without
    ''' changing its first.
    ''' </summary>
    Private Sub attach_CityInformationNeighbors1(ByVal entity As CityInformationNeighbor)
        Me.SendPropertyChanging
        entity.BI_City2 = Me
    End Sub

    Private Sub detach_CityInformationNeighbors1(ByVal entity As CityInformationNeighbor)
        Me.SendPropertyChanging
        entity.BI_City2 = Nothing
    End Sub

    ''' <summary>
    ''' Task-collection rows added here have this city set as their BI_City1 (BI_City column).
    ''' </summary>
    Private Sub attach_CityCollectionForTasks(ByVal entity As CityCollectionForTask)
        Me.SendPropertyChanging
        entity.BI_City1 = Me
    End Sub

    Private Sub detach_CityCollectionForTasks(ByVal entity As CityCollectionForTask)
        Me.SendPropertyChanging
        entity.BI_City1 = Nothing
    End Sub

    ''' <summary>
    ''' Adding a row to CityCollectionForTasks1 sets its BI_City2, matching BI_CityNear.
    ''' </summary>
    Private Sub attach_CityCollectionForTasks1(ByVal entity As CityCollectionForTask)
        Me.SendPropertyChanging
        entity.BI_City2 = Me
    End Sub

    ''' <summary>
    ''' Removing a row from CityCollectionForTasks1 clears only its BI_City2. Any BI_City1 link to
    ''' this or another city stays as it was.
    ''' </summary>
    Private Sub detach_CityCollectionForTasks1(ByVal entity As CityCollectionForTask)
        Me.SendPropertyChanging
        entity.BI_City2 = Nothing
    End Sub
End Class
