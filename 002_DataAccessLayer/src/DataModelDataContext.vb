Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Reflection

''' <summary>
''' Maps this context to the database named ESIDB. LINQ to SQL uses that name only when the
''' connection string gives no database of its own, so the catalog in the connection string decides
''' where queries go. Every table below is reached through Me.GetTable. The class holds a connection
''' and a change tracker, and the framework does not make it thread-safe, so give each unit of work
''' its own instance.
''' </summary>
<Database(Name:="ESIDB")> _
Public Class DataModelDataContext
    Inherits DataContext

    ''' <summary>
    ''' Runs as the last step of every constructor. It overwrites the connection string, so the
    ''' string a caller passes in, or the default setting, is never the one that queries use. The
    ''' only source that takes effect is DataAccessLayer.Common.ConnectionString. Any new
    ''' constructor must also end with this call, or it will connect using whatever string it was
    ''' given.
    ''' </summary>
    Private Sub OnCreated()
        ' This runs after MyBase.New has already stored a connection, so the assignment replaces
        ' that connection's string in place. An open connection does not accept a new connection
        ' string, so this depends on the connection still being closed at this point.
        Me.Connection.ConnectionString = DataAccessLayer.Common.ConnectionString
    End Sub

    ''' <summary>
    ''' One shared instance serves every context that does not pass its own mapping source. LINQ to
    ''' SQL caches the attribute-built model per mapping source, so the mapping attributes are read
    ''' once per process and not once per context. Creating a new AttributeMappingSource per context
    ''' would rebuild that model every time.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Parameterless constructor. The settings string is handed to the base class only so
    ''' construction can proceed; OnCreated replaces it straight away.
    ''' </summary>
    Public Sub New()
        ' The string here must still be a valid connection string, because the base constructor
        ' builds the connection from it before OnCreated runs.
        MyBase.New(My.MySettings.Default.ESIDBConnectionString1, mappingSource)
        ' OnCreated reads DataAccessLayer.Common.ConnectionString each time a context is built. A
        ' change to that value therefore affects contexts created afterwards, and leaves every
        ' context that already exists pointing at the database it was given.
        OnCreated()
    End Sub

    ''' <summary>
    ''' Accepts a connection string, but OnCreated replaces it. The value passed only needs to be
    ''' valid for the base constructor.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        ' Uses the shared mapping source, so this instance reuses the cached model.
        MyBase.New(connection, mappingSource)
        ' If the connection rejects the value from DataAccessLayer.Common.ConnectionString as
        ' malformed, the assignment inside OnCreated throws. The exception then comes out of this
        ' constructor, and no context is returned to the caller.
        OnCreated()
    End Sub

    ''' <summary>
    ''' Takes an existing connection. OnCreated then assigns a new ConnectionString to the
    ''' connection this context uses. That assignment only works while the connection is closed.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        ' The shared mapping source applies here as well.
        MyBase.New(connection, mappingSource)
        ' The connection handed in is the object whose string OnCreated replaces. Any other code
        ' that holds the same connection object also sees the new string after this constructor
        ' returns.
        OnCreated()
    End Sub

    ''' <summary>
    ''' Here the mappingSource parameter shadows the shared field of the same name, so the caller's
    ''' mapping source is used and the cached model is not. The connection string passed in is still
    ''' replaced by OnCreated.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        ' mappingSource here refers to the parameter, not the shared field.
        MyBase.New(connection, mappingSource)
        ' A caller-built mapping source, such as an XmlMappingSource, changes which tables and
        ' columns the properties below resolve to. The connection still comes from
        ' DataAccessLayer.Common.
        OnCreated()
    End Sub

    ''' <summary>
    ''' Uses both the caller's connection and the caller's mapping source. The connection string on
    ''' that connection is still overwritten by OnCreated.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        ' mappingSource here refers to the parameter, not the shared field.
        MyBase.New(connection, mappingSource)
        ' Both arguments come from the caller, yet OnCreated still runs last. Without this call,
        ' this overload alone would keep the caller's connection string.
        OnCreated()
    End Sub

    ''' <summary>
    ''' Every property below follows the same pattern. It returns the context's Table(Of T) for one
    ''' entity type and does not touch the database by itself. SQL runs only when a query over the
    ''' table is enumerated, and inserts, updates and deletes reach the database only on
    ''' SubmitChanges. The entity type must carry mapping attributes that AttributeMappingSource can
    ''' read, or GetTable throws on first use.
    ''' </summary>
    Public ReadOnly Property AccountNumberCities() As Table(Of AccountNumberCity)
        Get
            ' GetTable returns the same Table instance each time for a given type within one
            ' context, so calling the property repeatedly is cheap and shares one change tracker.
            Return Me.GetTable(Of AccountNumberCity)()
        End Get
    End Property

    Public ReadOnly Property MW_DisjunctionTypes() As Table(Of MW_DisjunctionType)
        Get
            ' An MW_DisjunctionType added with InsertOnSubmit is only queued. A query run on this
            ' table before SubmitChanges does not return it, because queries read the database and
            ' not pending inserts.
            Return Me.GetTable(Of MW_DisjunctionType)()
        End Get
    End Property

    Public ReadOnly Property AddressBookAgents() As Table(Of AddressBookAgent)
        Get
            ' Querying the same AddressBookAgent key twice in one context yields the same object.
            ' A later query therefore does not overwrite edits already made to that object in
            ' memory.
            Return Me.GetTable(Of AddressBookAgent)()
        End Get
    End Property

    Public ReadOnly Property AdvancedSearchGroups() As Table(Of AdvancedSearchGroup)
        Get
            ' A Where clause on AdvancedSearchGroups that calls a .NET method with no SQL
            ' translation still compiles. It throws NotSupportedException when the query is first
            ' enumerated.
            Return Me.GetTable(Of AdvancedSearchGroup)()
        End Get
    End Property

    Public ReadOnly Property AdvancedSearchGroupItems() As Table(Of AdvancedSearchGroupItem)
        Get
            ' A query that combines this table with a table from a different DataModelDataContext
            ' instance throws when it runs, so both sides must come from the same context.
            Return Me.GetTable(Of AdvancedSearchGroupItem)()
        End Get
    End Property

    Public ReadOnly Property BaseFormHTMLs() As Table(Of BaseFormHTML)
        Get
            ' If the BaseFormHTML mapping declares no primary key, reads work but inserts, updates
            ' and deletes fail, because the change tracker needs a key to identify each row.
            Return Me.GetTable(Of BaseFormHTML)()
        End Get
    End Property

    Public ReadOnly Property BaseFormParamTemplates() As Table(Of BaseFormParamTemplate)
        Get
            ' Association properties on a loaded BaseFormParamTemplate fetch related rows with
            ' extra queries on first access. Reading them after the context is disposed throws
            ' ObjectDisposedException.
            Return Me.GetTable(Of BaseFormParamTemplate)()
        End Get
    End Property

    Public ReadOnly Property BaseTemplatePrintParams() As Table(Of BaseTemplatePrintParam)
        Get
            ' One SubmitChanges sends the changes queued on this table and on every other table
            ' together. If one statement fails, the database transaction rolls back and the
            ' changes stay pending in memory.
            Return Me.GetTable(Of BaseTemplatePrintParam)()
        End Get
    End Property

    Public ReadOnly Property BI_ArchiveFileTypes() As Table(Of BI_ArchiveFileType)
        Get
            ' When a BI_ArchiveFileType row changes in the database after it was loaded,
            ' SubmitChanges raises ChangeConflictException for the columns whose mapping checks
            ' for updates.
            Return Me.GetTable(Of BI_ArchiveFileType)()
        End Get
    End Property

    Public ReadOnly Property BI_BaseFormTemplateGroups() As Table(Of BI_BaseFormTemplateGroup)
        Get
            ' Attaching a detached BI_BaseFormTemplateGroup whose key this context already tracks
            ' throws DuplicateKeyException.
            Return Me.GetTable(Of BI_BaseFormTemplateGroup)()
        End Get
    End Property

    Public ReadOnly Property BI_Cities() As Table(Of BI_City)
        Get
            ' Each call to Count on a query over BI_Cities is a separate round trip. Calling it
            ' twice on the same query runs the COUNT statement twice.
            Return Me.GetTable(Of BI_City)()
        End Get
    End Property

    Public ReadOnly Property BI_CondemnationKhahans() As Table(Of BI_CondemnationKhahan)
        Get
            ' Enumerating the same query over BI_CondemnationKhahans twice runs its SQL twice.
            ' Call ToList once when the rows are needed more than once.
            Return Me.GetTable(Of BI_CondemnationKhahan)()
        End Get
    End Property

    Public ReadOnly Property BI_CondemnationKhandes() As Table(Of BI_CondemnationKhande)
        Get
            ' First on a query over this table throws InvalidOperationException when no
            ' BI_CondemnationKhande row matches. FirstOrDefault returns Nothing in that case.
            Return Me.GetTable(Of BI_CondemnationKhande)()
        End Get
    End Property

    Public ReadOnly Property BI_CondemnationKhandeDetails() As Table(Of BI_CondemnationKhandeDetail)
        Get
            ' Single on a query here throws when no BI_CondemnationKhandeDetail row matches or
            ' when more than one does. Use it only where the filter pins down exactly one row.
            Return Me.GetTable(Of BI_CondemnationKhandeDetail)()
        End Get
    End Property

    Public ReadOnly Property BI_CondemnationKhandeDetailSeconds() As Table(Of BI_CondemnationKhandeDetailSecond)
        Get
            ' Contains on a local list becomes a SQL IN clause with one parameter per item. SQL
            ' Server accepts at most 2,100 parameters, so a list of 2,100 keys makes the query
            ' fail.
            Return Me.GetTable(Of BI_CondemnationKhandeDetailSecond)()
        End Get
    End Property

    Public ReadOnly Property BI_CondemnationTypes() As Table(Of BI_CondemnationType)
        Get
            ' Skip and Take over BI_CondemnationTypes need an OrderBy to give stable pages. With
            ' an OrderBy, Skip(20).Take(10) returns rows 21 through 30 of that order.
            Return Me.GetTable(Of BI_CondemnationType)()
        End Get
    End Property

    Public ReadOnly Property BI_CondemnationVotes() As Table(Of BI_CondemnationVote)
        Get
            ' Setting ObjectTrackingEnabled to False before the context's first query makes
            ' BI_CondemnationVote reads lighter. It also makes SubmitChanges throw for this
            ' context.
            Return Me.GetTable(Of BI_CondemnationVote)()
        End Get
    End Property

    Public ReadOnly Property BI_Countries() As Table(Of BI_Country)
        Get
            ' Refresh with RefreshMode.OverwriteCurrentValues re-reads a loaded BI_Country from
            ' the database and discards the in-memory edits made to it.
            Return Me.GetTable(Of BI_Country)()
        End Get
    End Property

    Public ReadOnly Property BI_DashboardInfos() As Table(Of BI_DashboardInfo)
        Get
            ' LoadOptions must be assigned before the first query on any table of this context,
            ' because assigning it later throws. Eager loading for BI_DashboardInfo therefore has
            ' to be set up front.
            Return Me.GetTable(Of BI_DashboardInfo)()
        End Get
    End Property

    Public ReadOnly Property BI_SelnoFenGroupReports() As Table(Of BI_SelnoFenGroupReport)
        Get
            ' DeleteAllOnSubmit on BI_SelnoFenGroupReport rows sends one DELETE per entity.
            ' Removing 500 rows issues 500 statements within the one SubmitChanges.
            Return Me.GetTable(Of BI_SelnoFenGroupReport)()
        End Get
    End Property

    Public ReadOnly Property BI_SelnoFenWizardTypes() As Table(Of BI_SelnoFenWizardType)
        Get
            ' If the key of BI_SelnoFenWizardType is mapped as database-generated, SubmitChanges
            ' writes the new key back onto each inserted object.
            Return Me.GetTable(Of BI_SelnoFenWizardType)()
        End Get
    End Property

    Public ReadOnly Property BI_EducationDegrees() As Table(Of BI_EducationDegree)
        Get
            ' Edits to the properties of a loaded BI_EducationDegree need no call on this table.
            ' The change tracker detects them, and SubmitChanges turns them into an UPDATE.
            Return Me.GetTable(Of BI_EducationDegree)()
        End Get
    End Property

    Public ReadOnly Property BI_ElectionCourses() As Table(Of BI_ElectionCourse)
        Get
            ' Assigning a TextWriter to the context's Log property prints the SQL generated for
            ' queries over BI_ElectionCourses, which shows what a LINQ expression becomes.
            Return Me.GetTable(Of BI_ElectionCourse)()
        End Get
    End Property

    Public ReadOnly Property BI_ElectionDefects() As Table(Of BI_ElectionDefect)
        Get
            ' GetChangeSet on the context lists the BI_ElectionDefect objects queued for insert,
            ' update or delete before SubmitChanges sends them.
            Return Me.GetTable(Of BI_ElectionDefect)()
        End Get
    End Property

    Public ReadOnly Property BI_EncouragementTypes() As Table(Of BI_EncouragementType)
        Get
            ' Attach can throw NotSupportedException for a BI_EncouragementType that was loaded by
            ' another DataModelDataContext, because an entity belongs to the context that loaded
            ' it.
            Return Me.GetTable(Of BI_EncouragementType)()
        End Get
    End Property

    Public ReadOnly Property BI_GroupProjectTypes() As Table(Of BI_GroupProjectType)
        Get
            ' String comparisons in a Where over BI_GroupProjectTypes run in SQL, so case
            ' sensitivity follows the column's collation and not .NET string rules.
            Return Me.GetTable(Of BI_GroupProjectType)()
        End Get
    End Property

    Public ReadOnly Property BI_IssuingBasics() As Table(Of BI_IssuingBasic)
        Get
            ' Local variables captured in a query over BI_IssuingBasics become SQL parameters
            ' whose values are read when the query is enumerated. Changing a variable before
            ' enumeration therefore changes the result.
            Return Me.GetTable(Of BI_IssuingBasic)()
        End Get
    End Property

    ''' <summary>
    ''' BI_IssuingBasis returns a different entity type from BI_IssuingBasics above. The two
    ''' properties are not aliases, and queries against one do not see the other's rows.
    ''' </summary>
    Public ReadOnly Property BI_IssuingBasis() As Table(Of BI_IssuingBasi)
        Get
            ' The context's CommandTimeout, 30 seconds unless changed, also limits each query over
            ' BI_IssuingBasi. A longer query is cancelled with a timeout exception.
            Return Me.GetTable(Of BI_IssuingBasi)()
        End Get
    End Property

    Public ReadOnly Property BI_JobKinds() As Table(Of BI_JobKind)
        Get
            ' After the context is disposed, enumerating a query over BI_JobKinds throws
            ' ObjectDisposedException, so enumeration has to finish within the context's lifetime.
            Return Me.GetTable(Of BI_JobKind)()
        End Get
    End Property

    Public ReadOnly Property BI_JobPostTypes() As Table(Of BI_JobPostType)
        Get
            ' Any on a query over BI_JobPostTypes becomes an EXISTS test in SQL. It stops at the
            ' first match, which is cheaper than Count() > 0 on a large table.
            Return Me.GetTable(Of BI_JobPostType)()
        End Get
    End Property

    Public ReadOnly Property BI_LicenseTypes() As Table(Of BI_LicenseType)
        Get
            ' Sum over a non-nullable BI_LicenseType column throws InvalidOperationException when
            ' no row matches, because SQL returns NULL. Cast the selector to a nullable type to
            ' get Nothing instead.
            Return Me.GetTable(Of BI_LicenseType)()
        End Get
    End Property

    Public ReadOnly Property BI_MassageGroups() As Table(Of BI_MassageGroup)
        Get
            ' Max and Min over BI_MassageGroup columns fail the same way on zero rows. A filter
            ' that matches nothing throws unless the selected value is nullable.
            Return Me.GetTable(Of BI_MassageGroup)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberCompanyTypes() As Table(Of BI_MemberCompanyType)
        Get
            ' Grouping BI_MemberCompanyType rows and then reading each group's items can run one
            ' extra query per group. With 50 groups that is 51 round trips.
            Return Me.GetTable(Of BI_MemberCompanyType)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberCoreTranslationandCompilations() As Table(Of BI_MemberCoreTranslationandCompilation)
        Get
            ' String.Contains in a query over this table becomes LIKE with the text between
            ' wildcards. LINQ to SQL escapes wildcard characters that appear in the argument.
            Return Me.GetTable(Of BI_MemberCoreTranslationandCompilation)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberScoreSanadTypes() As Table(Of BI_MemberScoreSanadType)
        Get
            ' Distinct over BI_MemberScoreSanadType projections becomes SELECT DISTINCT, so
            ' duplicates are judged by database equality and collation.
            Return Me.GetTable(Of BI_MemberScoreSanadType)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberStatuses() As Table(Of BI_MemberStatuse)
        Get
            ' The entity class is BI_MemberStatuse, while the property is BI_MemberStatuses.
            ' Search by the class name to find its mapping attributes.
            Return Me.GetTable(Of BI_MemberStatuse)()
        End Get
    End Property

    Public ReadOnly Property BI_MissionTypes() As Table(Of BI_MissionType)
        Get
            ' A Select that builds an anonymous type loads only the named BI_MissionType columns.
            ' Such results are neither tracked nor updatable.
            Return Me.GetTable(Of BI_MissionType)()
        End Get
    End Property

    Public ReadOnly Property BI_EvvilinCalanderGroups() As Table(Of BI_EvvilinCalanderGroup)
        Get
            ' Objects returned for BI_EvvilinCalanderGroups keep the values they had when first
            ' loaded in this context. They stay that way even if another process changes the row,
            ' until Refresh is called.
            Return Me.GetTable(Of BI_EvvilinCalanderGroup)()
        End Get
    End Property

    Public ReadOnly Property BI_EvvilinFormTypes() As Table(Of BI_EvvilinFormType)
        Get
            ' A join between BI_EvvilinFormTypes and another table of this same context is
            ' translated into a single SQL JOIN, not two separate reads.
            Return Me.GetTable(Of BI_EvvilinFormType)()
        End Get
    End Property

    Public ReadOnly Property BI_NIDExtraInformationTypes() As Table(Of BI_NIDExtraInformationType)
        Get
            ' AsEnumerable on a query over BI_NIDExtraInformationTypes ends translation at that
            ' point. Operators after it run in memory on every row fetched so far.
            Return Me.GetTable(Of BI_NIDExtraInformationType)()
        End Get
    End Property

    Public ReadOnly Property BI_OfficeBaseTypes() As Table(Of BI_OfficeBaseType)
        Get
            ' OrderBy followed by ThenBy over BI_OfficeBaseTypes becomes a single ORDER BY that
            ' lists both keys in that order.
            Return Me.GetTable(Of BI_OfficeBaseType)()
        End Get
    End Property

    Public ReadOnly Property BI_ProjectNIDReportTypes() As Table(Of BI_ProjectNIDReportType)
        Get
            ' Take(5) on a query over BI_ProjectNIDReportTypes becomes SELECT TOP (5), so only
            ' five rows cross the network.
            Return Me.GetTable(Of BI_ProjectNIDReportType)()
        End Get
    End Property

    Public ReadOnly Property BI_Provinces() As Table(Of BI_Province)
        Get
            ' DeleteOnSubmit for a BI_Province that this context neither loaded nor attached
            ' throws InvalidOperationException, because the entity is not tracked.
            Return Me.GetTable(Of BI_Province)()
        End Get
    End Property

    Public ReadOnly Property BI_Regions() As Table(Of BI_Region)
        Get
            ' Deleting a BI_Region that other rows reference through a foreign key makes
            ' SubmitChanges fail with a database error, unless the database cascades the delete.
            Return Me.GetTable(Of BI_Region)()
        End Get
    End Property

    Public ReadOnly Property BI_Religons() As Table(Of BI_Religon)
        Get
            ' ExecuteQuery on the context can also build BI_Religon objects from hand-written SQL.
            ' When keys are mapped, those objects are tracked like the ones read through this
            ' table.
            Return Me.GetTable(Of BI_Religon)()
        End Get
    End Property

    Public ReadOnly Property BI_ReligonSubs() As Table(Of BI_ReligonSub)
        Get
            ' A BI_ReligonSub added with InsertOnSubmit and then removed with DeleteOnSubmit
            ' before SubmitChanges is dropped from the change set, and no SQL is sent for it.
            Return Me.GetTable(Of BI_ReligonSub)()
        End Get
    End Property

    Public ReadOnly Property BI_StructureTypes() As Table(Of BI_StructureType)
        Get
            ' A query over BI_StructureTypes held in a variable runs nothing until it is
            ' enumerated. It then sees the data as it is at enumeration time, not when the query
            ' was built.
            Return Me.GetTable(Of BI_StructureType)()
        End Get
    End Property

    Public ReadOnly Property BI_TransferTypes() As Table(Of BI_TransferType)
        Get
            ' Writes that belong to one unit of work, such as BI_TransferTypes and their related
            ' rows, should share one context so that a single SubmitChanges covers all of them.
            Return Me.GetTable(Of BI_TransferType)()
        End Get
    End Property

    Public ReadOnly Property BI_UniversityTypes() As Table(Of BI_UniversityType)
        Get
            ' When the context's connection is closed, a query over BI_UniversityTypes opens it,
            ' reads, and closes it again inside the call that enumerates it.
            Return Me.GetTable(Of BI_UniversityType)()
        End Get
    End Property

    Public ReadOnly Property BI_ValidationComments() As Table(Of BI_ValidationComment)
        Get
            ' If code opens Me.Connection itself, the connection stays open across queries on
            ' BI_ValidationComments and the other tables until that code closes it. OnCreated's
            ' string change has to happen before that.
            Return Me.GetTable(Of BI_ValidationComment)()
        End Get
    End Property

    Public ReadOnly Property CacheMemberCores() As Table(Of CacheMemberCore)
        Get
            ' Reading many CacheMemberCore rows only for display is cheaper with
            ' ObjectTrackingEnabled off, because tracking keeps every loaded row cached in the
            ' context.
            Return Me.GetTable(Of CacheMemberCore)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenCalanderEvents() As Table(Of SelnoFenCalanderEvent)
        Get
            ' A long-lived context that reads many SelnoFenCalanderEvent rows keeps every loaded
            ' entity cached until it is disposed, so memory grows with the number of rows read.
            Return Me.GetTable(Of SelnoFenCalanderEvent)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenConditionReports() As Table(Of SelnoFenConditionReport)
        Get
            ' A second query on SelnoFenConditionReports that returns keys already loaded still
            ' reads the database. The rows it returns are then matched to the cached objects.
            Return Me.GetTable(Of SelnoFenConditionReport)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenFormulaDetails() As Table(Of SelnoFenFormulaDetail)
        Get
            ' The change tracker does not allow the key of a loaded SelnoFenFormulaDetail to
            ' change, and SubmitChanges throws. Delete the row and insert a new one instead.
            Return Me.GetTable(Of SelnoFenFormulaDetail)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenReports() As Table(Of SelnoFenReport)
        Get
            ' A SelnoFenReport sent out of the process comes back as a new object. It must be
            ' attached with its original values, or with a version column, before SubmitChanges
            ' can update it.
            Return Me.GetTable(Of SelnoFenReport)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenSelectReports() As Table(Of SelnoFenSelectReport)
        Get
            ' Nested queries that select a collection for each SelnoFenSelectReport row may run
            ' one extra query per outer row. Project scalar values where possible.
            Return Me.GetTable(Of SelnoFenSelectReport)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenSubSystems() As Table(Of SelnoFenSubSystem)
        Get
            ' SelnoFenSubSystems can be filtered on a related table through association properties
            ' inside the query. These become joins rather than extra round trips.
            Return Me.GetTable(Of SelnoFenSubSystem)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenUISaveStates() As Table(Of SelnoFenUISaveState)
        Get
            ' CompiledQuery.Compile binds a query over SelnoFenUISaveStates once, which saves
            ' re-translating the expression on every call.
            Return Me.GetTable(Of SelnoFenUISaveState)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenWizardSteps() As Table(Of SelnoFenWizardStep)
        Get
            ' Objects removed with DeleteOnSubmit stay pending until SubmitChanges succeeds. If
            ' SubmitChanges throws, the SelnoFenWizardStep deletions remain queued, and a retry
            ' sends them again.
            Return Me.GetTable(Of SelnoFenWizardStep)()
        End Get
    End Property

    Public ReadOnly Property SelnoFenWizardUIs() As Table(Of SelnoFenWizardUI)
        Get
            ' Rows read through SelnoFenWizardUIs in one context and edited in a second context
            ' need Attach in the second, because each context tracks only what it loaded or
            ' attached.
            Return Me.GetTable(Of SelnoFenWizardUI)()
        End Get
    End Property

    Public ReadOnly Property DictionaryESIs() As Table(Of DictionaryESI)
        Get
            ' A DictionaryESI query built with Where and Select stays an IQueryable. Operators
            ' added to it later still run on the server until something enumerates it.
            Return Me.GetTable(Of DictionaryESI)()
        End Get
    End Property

    Public ReadOnly Property ElectionSerialDetails() As Table(Of ElectionSerialDetail)
        Get
            ' Where clauses chained one after another on ElectionSerialDetails combine into a
            ' single SQL WHERE joined with AND.
            Return Me.GetTable(Of ElectionSerialDetail)()
        End Get
    End Property

    Public ReadOnly Property ElectionSerialRanges() As Table(Of ElectionSerialRange)
        Get
            ' LINQ to SQL allows local functions in the final Select of an ElectionSerialRange
            ' query. They run in memory on each row that is returned.
            Return Me.GetTable(Of ElectionSerialRange)()
        End Get
    End Property

    Public ReadOnly Property ErrorLogElections() As Table(Of ErrorLogElection)
        Get
            ' An ErrorLogElection inserted through this table gets its row only when SubmitChanges
            ' runs. If that call is skipped, the row is lost when the context is disposed.
            Return Me.GetTable(Of ErrorLogElection)()
        End Get
    End Property

    Public ReadOnly Property ESIErrorLogs() As Table(Of ESIErrorLog)
        Get
            ' Writing an ESIErrorLog in the same context as a failed unit of work sends the failed
            ' changes again at the next SubmitChanges, because they remain pending. A separate
            ' context keeps the log write apart.
            Return Me.GetTable(Of ESIErrorLog)()
        End Get
    End Property

    Public ReadOnly Property ESIReportTypes() As Table(Of ESIReportType)
        Get
            ' ToDictionary on ESIReportTypes throws ArgumentException when two rows share the
            ' chosen key, because the dictionary is built in memory.
            Return Me.GetTable(Of ESIReportType)()
        End Get
    End Property

    Public ReadOnly Property ESIReportTypeMembers() As Table(Of ESIReportTypeMember)
        Get
            ' A Select that returns an ESIReportTypeMember together with a related entity gets
            ' both from a single query, and both objects are tracked.
            Return Me.GetTable(Of ESIReportTypeMember)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityEditRequests() As Table(Of MemberCoreActivityEditRequest)
        Get
            ' Count on MemberCoreActivityEditRequests maps to COUNT, which cannot return more than
            ' 2,147,483,647. LongCount maps to COUNT_BIG for larger totals.
            Return Me.GetTable(Of MemberCoreActivityEditRequest)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityFreeExceptionTemplates() As Table(Of MemberCoreActivityFreeExceptionTemplate)
        Get
            ' Inserting a MemberCoreActivityFreeExceptionTemplate with Nothing in a member mapped
            ' to a NOT NULL column makes SubmitChanges fail with a database error, and the insert
            ' stays pending.
            Return Me.GetTable(Of MemberCoreActivityFreeExceptionTemplate)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityPrintRequests() As Table(Of MemberCoreActivityPrintRequest)
        Get
            ' MemberCoreActivityPrintRequests is read through the same connection as every other
            ' table here, so it reaches the database that OnCreated selected.
            Return Me.GetTable(Of MemberCoreActivityPrintRequest)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityRequestScanLogs() As Table(Of MemberCoreActivityRequestScanLog)
        Get
            ' Many short operations that append MemberCoreActivityRequestScanLog rows work better
            ' with a new context per operation, because each context caches every row it inserts
            ' until it is disposed.
            Return Me.GetTable(Of MemberCoreActivityRequestScanLog)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityResponses() As Table(Of MemberCoreActivityResponse)
        Get
            ' FirstOrDefault on MemberCoreActivityResponses already becomes SELECT TOP (1), so a
            ' Take(1) placed before it adds nothing.
            Return Me.GetTable(Of MemberCoreActivityResponse)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreCompanies() As Table(Of MemberCoreCompany)
        Get
            ' Sorting MemberCoreCompanies by a text column follows the database collation order,
            ' which can differ from String.Compare in .NET for the same values.
            Return Me.GetTable(Of MemberCoreCompany)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreConfirmNIDs() As Table(Of MemberCoreConfirmNID)
        Get
            ' Checking for a MemberCoreConfirmNID with Any before inserting is not atomic. Another
            ' process can insert between the check and SubmitChanges; only a unique constraint, if
            ' there is one, stops the duplicate.
            Return Me.GetTable(Of MemberCoreConfirmNID)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreElections() As Table(Of MemberCoreElection)
        Get
            ' The UPDATE sent for an edited MemberCoreElection lists only the changed columns in
            ' its SET clause.
            Return Me.GetTable(Of MemberCoreElection)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreEncouragements() As Table(Of MemberCoreEncouragement)
        Get
            ' Each UPDATE for a MemberCoreEncouragement has a WHERE with the key plus the original
            ' values of the columns mapped for update checks. A row changed elsewhere matches zero
            ' rows, which raises a conflict.
            Return Me.GetTable(Of MemberCoreEncouragement)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreFingers() As Table(Of MemberCoreFinger)
        Get
            ' Every MemberCoreFinger column mapped without delayed loading is read with each row
            ' returned. Projecting only the needed columns keeps lists small.
            Return Me.GetTable(Of MemberCoreFinger)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreFormHTMLs() As Table(Of MemberCoreFormHTML)
        Get
            ' ToList on MemberCoreFormHTMLs without a Where reads the whole table into memory, so
            ' filter on the server first.
            Return Me.GetTable(Of MemberCoreFormHTML)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreGroupTypeTasks() As Table(Of MemberCoreGroupTypeTask)
        Get
            ' Each page of MemberCoreGroupTypeTask rows read with Skip and Take is a separate
            ' query. Rows inserted between two page reads can shift the later pages.
            Return Me.GetTable(Of MemberCoreGroupTypeTask)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreInMissionDetails() As Table(Of MemberCoreInMissionDetail)
        Get
            ' When MemberCoreInMissionDetail rows are linked to a new parent through a mapped
            ' association, SubmitChanges inserts the parent first so that the foreign key exists.
            Return Me.GetTable(Of MemberCoreInMissionDetail)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreInMissionInfos() As Table(Of MemberCoreInMissionInfo)
        Get
            ' The first read of a loaded MemberCoreInMissionInfo's child collection triggers a
            ' second query. Setting DataLoadOptions.LoadWith before querying gets both at once.
            Return Me.GetTable(Of MemberCoreInMissionInfo)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreInsurances() As Table(Of MemberCoreInsurance)
        Get
            ' Inside a TransactionScope, SubmitChanges for MemberCoreInsurances enlists in the
            ' ambient transaction instead of starting its own, so nothing commits until the scope
            ' completes.
            Return Me.GetTable(Of MemberCoreInsurance)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreMassages() As Table(Of MemberCoreMassage)
        Get
            ' InsertOnSubmit of a MemberCoreMassage also queues new objects reachable from it
            ' through association properties, so those related rows are written in the same
            ' SubmitChanges.
            Return Me.GetTable(Of MemberCoreMassage)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreMassageComments() As Table(Of MemberCoreMassageComment)
        Get
            ' Adding a MemberCoreMassageComment to a tracked parent's child collection queues it
            ' for insert without a call to InsertOnSubmit, provided the association is mapped.
            Return Me.GetTable(Of MemberCoreMassageComment)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreMassageSettings() As Table(Of MemberCoreMassageSetting)
        Get
            ' Removing a MemberCoreMassageSetting from a parent's collection only clears the link.
            ' The row itself is deleted only through DeleteOnSubmit or an association set to
            ' delete orphans.
            Return Me.GetTable(Of MemberCoreMassageSetting)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreMissions() As Table(Of MemberCoreMission)
        Get
            ' ElementAt has no LINQ to SQL translation, so a MemberCoreMissions query ending in it
            ' throws NotSupportedException. Skip(n).Take(1) gives the same row instead.
            Return Me.GetTable(Of MemberCoreMission)()
        End Get
    End Property

    Public ReadOnly Property MemberCorePaymentLogs() As Table(Of MemberCorePaymentLog)
        Get
            ' Last and LastOrDefault are not supported on MemberCorePaymentLogs queries either.
            ' Reverse the OrderBy and use First.
            Return Me.GetTable(Of MemberCorePaymentLog)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreProfileEducationLogs() As Table(Of MemberCoreProfileEducationLog)
        Get
            ' TakeWhile and SkipWhile have no translation in MemberCoreProfileEducationLog queries
            ' and throw NotSupportedException at enumeration.
            Return Me.GetTable(Of MemberCoreProfileEducationLog)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreResearches() As Table(Of MemberCoreResearch)
        Get
            ' StartsWith in a query over MemberCoreResearches becomes LIKE 'text%', which can use
            ' an index on that column, while Contains cannot.
            Return Me.GetTable(Of MemberCoreResearch)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSanadExceptionTemplateOffices() As Table(Of MemberCoreSanadExceptionTemplateOffice)
        Get
            ' Concat of two queries over MemberCoreSanadExceptionTemplateOffices becomes UNION ALL
            ' and keeps duplicates. Union becomes UNION and removes them.
            Return Me.GetTable(Of MemberCoreSanadExceptionTemplateOffice)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreTaughts() As Table(Of MemberCoreTaught)
        Get
            ' An aggregate over MemberCoreTaught rows that stays in the query returns one number
            ' from SQL instead of sending every row to the client.
            Return Me.GetTable(Of MemberCoreTaught)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreTransactions() As Table(Of MemberCoreTransaction)
        Get
            ' When SubmitChanges on MemberCoreTransactions throws ChangeConflictException,
            ' ChangeConflicts.ResolveAll with a RefreshMode settles the conflicts before
            ' submitting again.
            Return Me.GetTable(Of MemberCoreTransaction)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreTransfers() As Table(Of MemberCoreTransfer)
        Get
            ' SubmitChanges(ConflictMode.ContinueOnConflict) attempts every MemberCoreTransfer
            ' update and reports all conflicts together. The default, FailOnFirstConflict, stops
            ' at the first one.
            Return Me.GetTable(Of MemberCoreTransfer)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreTranslationandCompilations() As Table(Of MemberCoreTranslationandCompilation)
        Get
            ' Translate on the context turns a DbDataReader into
            ' MemberCoreTranslationandCompilation objects, one per row, matching columns to
            ' members by name through the mapping.
            Return Me.GetTable(Of MemberCoreTranslationandCompilation)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreValidations() As Table(Of MemberCoreValidation)
        Get
            ' GetOriginalEntityState on this table returns a copy of a loaded MemberCoreValidation
            ' as it was read, for comparison before SubmitChanges.
            Return Me.GetTable(Of MemberCoreValidation)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreWorkLogs() As Table(Of MemberCoreWorkLog)
        Get
            ' GetModifiedMembers on this table lists each changed member of a loaded
            ' MemberCoreWorkLog, with its original and current value.
            Return Me.GetTable(Of MemberCoreWorkLog)()
        End Get
    End Property

    Public ReadOnly Property MemberProfileFiles() As Table(Of MemberProfileFile)
        Get
            ' The Context property of this table returns this same DataModelDataContext, so a
            ' helper that receives only the MemberProfileFile table can still call SubmitChanges.
            Return Me.GetTable(Of MemberProfileFile)()
        End Get
    End Property

    Public ReadOnly Property MemberProfileLetters() As Table(Of MemberProfileLetter)
        Get
            ' A MemberProfileLetter query passed to other code as IQueryable still runs on this
            ' context's connection, and it must be enumerated before Dispose.
            Return Me.GetTable(Of MemberProfileLetter)()
        End Get
    End Property

    Public ReadOnly Property MemberProfilePayments() As Table(Of MemberProfilePayment)
        Get
            ' Two contexts that load and change the same MemberProfilePayment row each believe
            ' they hold current data. The second SubmitChanges reports a conflict only for columns
            ' mapped for update checks.
            Return Me.GetTable(Of MemberProfilePayment)()
        End Get
    End Property

    Public ReadOnly Property MemberProfileTasks() As Table(Of MemberProfileTask)
        Get
            ' AttachAll attaches many detached MemberProfileTask objects at once. Each is treated
            ' as unmodified unless True is passed to mark them all as modified.
            Return Me.GetTable(Of MemberProfileTask)()
        End Get
    End Property

    Public ReadOnly Property MW_ActivityRequestStatuseTypes() As Table(Of MW_ActivityRequestStatuseType)
        Get
            ' Attach with asModified set to True for an MW_ActivityRequestStatuseType needs a
            ' version column or update checks set to Never in the mapping; otherwise it throws.
            Return Me.GetTable(Of MW_ActivityRequestStatuseType)()
        End Get
    End Property

    Public ReadOnly Property MW_Activitystatuses() As Table(Of MW_Activitystatuse)
        Get
            ' Attach(current, original) for an MW_Activitystatuse compares the two objects and
            ' writes only the members that differ.
            Return Me.GetTable(Of MW_Activitystatuse)()
        End Get
    End Property

    Public ReadOnly Property MW_AddressAccesses() As Table(Of MW_AddressAccess)
        Get
            ' Rows of MW_AddressAccesses cached by code across contexts can go stale, because only
            ' a new query reads the database's current values.
            Return Me.GetTable(Of MW_AddressAccess)()
        End Get
    End Property

    Public ReadOnly Property MW_AddressBookTypes() As Table(Of MW_AddressBookType)
        Get
            ' Trim, ToUpper and ToLower applied to a column in a query over MW_AddressBookTypes
            ' become SQL functions on that column. An index on the column then cannot serve that
            ' comparison.
            Return Me.GetTable(Of MW_AddressBookType)()
        End Get
    End Property

    Public ReadOnly Property MW_BaseFormTypes() As Table(Of MW_BaseFormType)
        Get
            ' A Group Join between MW_BaseFormTypes and another table, followed by DefaultIfEmpty,
            ' becomes a LEFT OUTER JOIN.
            Return Me.GetTable(Of MW_BaseFormType)()
        End Get
    End Property

    Public ReadOnly Property MW_BaseFormUploadTemplates() As Table(Of MW_BaseFormUploadTemplate)
        Get
            ' Without DefaultIfEmpty, joining MW_BaseFormUploadTemplates to another table is an
            ' inner join, so rows with no match on the other side drop out of the result.
            Return Me.GetTable(Of MW_BaseFormUploadTemplate)()
        End Get
    End Property

    Public ReadOnly Property MW_BaseGroupProjectTypes() As Table(Of MW_BaseGroupProjectType)
        Get
            ' A filter on MW_BaseGroupProjectTypes written with a nested Any becomes an EXISTS
            ' subquery, not a join, so it never repeats a row.
            Return Me.GetTable(Of MW_BaseGroupProjectType)()
        End Get
    End Property

    Public ReadOnly Property MW_Brios() As Table(Of MW_Brio)
        Get
            ' An MW_Brio read before the context is disposed keeps its loaded scalar values
            ' afterwards. Only associations that were not loaded fail once the context is gone.
            Return Me.GetTable(Of MW_Brio)()
        End Get
    End Property

    Public ReadOnly Property MW_CondemnationValidations() As Table(Of MW_CondemnationValidation)
        Get
            ' OfType over MW_CondemnationValidations filters by an inheritance discriminator only
            ' if the mapping declares one.
            Return Me.GetTable(Of MW_CondemnationValidation)()
        End Get
    End Property

    Public ReadOnly Property MW_Conflictinginterests() As Table(Of MW_Conflictinginterest)
        Get
            ' Conditions on MW_Conflictinginterests decided at run time can be added by chaining
            ' Where calls on the IQueryable, each adding an AND, without building SQL text.
            Return Me.GetTable(Of MW_Conflictinginterest)()
        End Get
    End Property

    Public ReadOnly Property MW_SelnoFenJQueryEffects() As Table(Of MW_SelnoFenJQueryEffect)
        Get
            ' Each query over this table returns MW_SelnoFenJQueryEffect rows as the database
            ' holds them at that moment. The table object itself holds no rows between queries.
            Return Me.GetTable(Of MW_SelnoFenJQueryEffect)()
        End Get
    End Property

    Public ReadOnly Property MW_SelnoFenWorkTypes() As Table(Of MW_SelnoFenWorkType)
        Get
            ' OrElse inside a Where over MW_SelnoFenWorkTypes becomes SQL OR, which the server
            ' evaluates.
            Return Me.GetTable(Of MW_SelnoFenWorkType)()
        End Get
    End Property

    Public ReadOnly Property MW_Duties() As Table(Of MW_Duty)
        Get
            ' SqlMethods.Like in a Where over MW_Duties is sent to the server as LIKE with the
            ' pattern unchanged, so % and _ act as wildcards.
            Return Me.GetTable(Of MW_Duty)()
        End Get
    End Property

    Public ReadOnly Property MW_EmployementTypes() As Table(Of MW_EmployementType)
        Get
            ' Two queries over MW_EmployementTypes in one context share one connection. A reader
            ' from the first must be finished before the second runs, unless Multiple Active
            ' Result Sets is enabled in the connection string.
            Return Me.GetTable(Of MW_EmployementType)()
        End Get
    End Property

    Public ReadOnly Property MW_ESILogTypes() As Table(Of MW_ESILogType)
        Get
            ' A second query over MW_ESILogTypes inside a For Each over another open query needs
            ' Multiple Active Result Sets, or a ToList on the outer query first.
            Return Me.GetTable(Of MW_ESILogType)()
        End Get
    End Property

    Public ReadOnly Property MW_ESIPlanTypes() As Table(Of MW_ESIPlanType)
        Get
            ' When the connection is closed, each MW_ESIPlanType query opens it only for its own
            ' duration. Many small queries therefore mean many short open-and-close cycles served
            ' by the pool.
            Return Me.GetTable(Of MW_ESIPlanType)()
        End Get
    End Property

    Public ReadOnly Property MW_ESITypes() As Table(Of MW_ESIType)
        Get
            ' Edits to an MW_ESIType made after a SubmitChanges start a new change set, and the
            ' next SubmitChanges sends only those later edits.
            Return Me.GetTable(Of MW_ESIType)()
        End Get
    End Property

    Public ReadOnly Property MW_ExceptionCities() As Table(Of MW_ExceptionCity)
        Get
            ' MW_ExceptionCity rows queued for delete are still returned by queries until
            ' SubmitChanges, because queries read the database and not the pending change set.
            Return Me.GetTable(Of MW_ExceptionCity)()
        End Get
    End Property

    Public ReadOnly Property MW_ExceptionMemberCoreSpecializations() As Table(Of MW_ExceptionMemberCoreSpecialization)
        Get
            ' SelectMany over an association in a query on MW_ExceptionMemberCoreSpecializations
            ' flattens parent and child rows into one SQL join.
            Return Me.GetTable(Of MW_ExceptionMemberCoreSpecialization)()
        End Get
    End Property

    Public ReadOnly Property MW_ExcuteSanads() As Table(Of MW_ExcuteSanad)
        Get
            ' Setting DeferredLoadingEnabled to False stops association properties on
            ' MW_ExcuteSanad from querying on access. They stay empty unless LoadWith filled them.
            Return Me.GetTable(Of MW_ExcuteSanad)()
        End Get
    End Property

    Public ReadOnly Property MW_FileGroupTypes() As Table(Of MW_FileGroupType)
        Get
            ' DataLoadOptions.AssociateWith, set before the first query, limits which child rows
            ' load with each MW_FileGroupType to those matching a filter.
            Return Me.GetTable(Of MW_FileGroupType)()
        End Get
    End Property

    Public ReadOnly Property MW_FilesTypes() As Table(Of MW_FilesType)
        Get
            ' LoadWith for MW_FilesType children loads them with their parent in one query, or a
            ' few joined queries, which removes the per-row round trips of lazy loading.
            Return Me.GetTable(Of MW_FilesType)()
        End Get
    End Property

    Public ReadOnly Property MW_FloorTypes() As Table(Of MW_FloorType)
        Get
            ' A query over MW_FloorTypes inside a loop that runs 100 times sends 100 queries. If
            ' the rows do not change during the loop, read them once with ToList before it.
            Return Me.GetTable(Of MW_FloorType)()
        End Get
    End Property

    Public ReadOnly Property MW_Genders() As Table(Of MW_Gender)
        Get
            ' GroupBy over MW_Genders that selects only the key and a Count keeps the work in one
            ' GROUP BY statement.
            Return Me.GetTable(Of MW_Gender)()
        End Get
    End Property

    Public ReadOnly Property MW_IsCheckTasks() As Table(Of MW_IsCheckTask)
        Get
            ' MW_IsCheckTask keys copied into a HashSet after ToList let repeated membership tests
            ' run in memory instead of one query each.
            Return Me.GetTable(Of MW_IsCheckTask)()
        End Get
    End Property

    Public ReadOnly Property MW_Maritals() As Table(Of MW_Marital)
        Get
            ' A failure to reach the server surfaces from the first enumeration of an MW_Marital
            ' query, so error handling belongs around that loop or ToList call.
            Return Me.GetTable(Of MW_Marital)()
        End Get
    End Property

    Public ReadOnly Property MW_MaritalTypes() As Table(Of MW_MaritalType)
        Get
            ' A Contains over a short local list gives the same IN test as a chain of Or terms
            ' over MW_MaritalTypes, in shorter SQL text.
            Return Me.GetTable(Of MW_MaritalType)()
        End Get
    End Property

    Public ReadOnly Property MW_MassageFlowTypes() As Table(Of MW_MassageFlowType)
        Get
            ' Without an OrderBy, MW_MassageFlowType rows come in whatever order the server
            ' returns, which can change between runs.
            Return Me.GetTable(Of MW_MassageFlowType)()
        End Get
    End Property

    Public ReadOnly Property MW_MassageTypes() As Table(Of MW_MassageType)
        Get
            ' Distinct followed by OrderBy over MW_MassageTypes keeps the ordering. OrderBy
            ' followed by Distinct can lose it in the translated SQL.
            Return Me.GetTable(Of MW_MassageType)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberActivityConfirms() As Table(Of MW_MemberActivityConfirm)
        Get
            ' An equality test against a value on a nullable MW_MemberActivityConfirm column never
            ' returns the NULL rows, following SQL three-valued logic.
            Return Me.GetTable(Of MW_MemberActivityConfirm)()
        End Get
    End Property

    ''' <summary>
    ''' Inserting an MW_MemberCompanyActive with an explicit key fails if the column is an identity
    ''' column in the database and the mapping does not mark it as generated.
    ''' </summary>
    Public ReadOnly Property MW_MemberCompanyActives() As Table(Of MW_MemberCompanyActive)
        Get
            Return Me.GetTable(Of MW_MemberCompanyActive)()
        End Get
    End Property

    ''' <summary>
    ''' A key member that the mapping marks as database-generated is left out of the INSERT for an
    ''' MW_MemberCompanyGroup. Any value code sets there is replaced after SubmitChanges.
    ''' </summary>
    Public ReadOnly Property MW_MemberCompanyGroups() As Table(Of MW_MemberCompanyGroup)
        Get
            Return Me.GetTable(Of MW_MemberCompanyGroup)()
        End Get
    End Property

    ''' <summary>
    ''' Long class names such as MW_MemberCoreActivityFreeExceptionTemplateType affect only code.
    ''' The database table name comes from the Table attribute on that class.
    ''' </summary>
    Public ReadOnly Property MW_MemberCoreActivityFreeExceptionTemplateTypes() As Table(Of MW_MemberCoreActivityFreeExceptionTemplateType)
        Get
            Return Me.GetTable(Of MW_MemberCoreActivityFreeExceptionTemplateType)()
        End Get
    End Property

    ''' <summary>
    ''' Renaming the property MW_MemberCoreActivityFreeTypes changes only the code that calls it.
    ''' Queries still go to the table named in the entity's Table attribute.
    ''' </summary>
    Public ReadOnly Property MW_MemberCoreActivityFreeTypes() As Table(Of MW_MemberCoreActivityFreeType)
        Get
            Return Me.GetTable(Of MW_MemberCoreActivityFreeType)()
        End Get
    End Property

    ''' <summary>
    ''' GetTable(Of MW_MemberCoreActivitySanadType) works anywhere on this context without this
    ''' property, because the table comes from the type's mapping.
    ''' </summary>
    Public ReadOnly Property MW_MemberCoreActivitySanadTypes() As Table(Of MW_MemberCoreActivitySanadType)
        Get
            Return Me.GetTable(Of MW_MemberCoreActivitySanadType)()
        End Get
    End Property

    ''' <summary>
    ''' Adding a table to this context needs only a mapped entity class and a property in this same
    ''' shape. GetTable finds the mapping through the shared mapping source.
    ''' </summary>
    Public ReadOnly Property MW_MemberCoreAssignTypes() As Table(Of MW_MemberCoreAssignType)
        Get
            Return Me.GetTable(Of MW_MemberCoreAssignType)()
        End Get
    End Property

    ''' <summary>
    ''' The mapping source checks the attributes on MW_MemberCoreConfirmType when the type is first
    ''' used. A mismatch between a mapped column and the database shows up only when SQL runs.
    ''' </summary>
    Public ReadOnly Property MW_MemberCoreConfirmTypes() As Table(Of MW_MemberCoreConfirmType)
        Get
            Return Me.GetTable(Of MW_MemberCoreConfirmType)()
        End Get
    End Property

    ''' <summary>
    ''' A column that MW_MemberCoreGroupType maps but the database lacks makes every query on this
    ''' table fail with an invalid column error from the server.
    ''' </summary>
    Public ReadOnly Property MW_MemberCoreGroupTypes() As Table(Of MW_MemberCoreGroupType)
        Get
            Return Me.GetTable(Of MW_MemberCoreGroupType)()
        End Get
    End Property

    ''' <summary>
    ''' A database column that MW_MemberCoreType does not map is ignored when rows are read. Inserts
    ''' leave that column to its database default.
    ''' </summary>
    Public ReadOnly Property MW_MemberCoreTypes() As Table(Of MW_MemberCoreType)
        Get
            Return Me.GetTable(Of MW_MemberCoreType)()
        End Get
    End Property

    ''' <summary>
    ''' A filter over MW_MemberCourse that applies an expression to a column, such as the column
    ''' plus a number, cannot use an index on that column.
    ''' </summary>
    Public ReadOnly Property MW_MemberCourses() As Table(Of MW_MemberCourse)
        Get
            Return Me.GetTable(Of MW_MemberCourse)()
        End Get
    End Property

    ''' <summary>
    ''' Reads from MW_MemberFormArchives follow the connection's isolation level, which is read
    ''' committed by default on SQL Server, so uncommitted rows from other sessions are not
    ''' returned.
    ''' </summary>
    Public ReadOnly Property MW_MemberFormArchives() As Table(Of MW_MemberFormArchive)
        Get
            Return Me.GetTable(Of MW_MemberFormArchive)()
        End Get
    End Property

    ''' <summary>
    ''' A TransactionScope with default options runs at Serializable isolation, so long reads over
    ''' MW_MemberFormStatuses inside one can block writers to this table.
    ''' </summary>
    Public ReadOnly Property MW_MemberFormStatuses() As Table(Of MW_MemberFormStatuse)
        Get
            Return Me.GetTable(Of MW_MemberFormStatuse)()
        End Get
    End Property

    ''' <summary>
    ''' An MW_MemberFreez loaded before another process deleted its row still looks valid here. An
    ''' update to it then changes zero rows, and SubmitChanges raises ChangeConflictException.
    ''' </summary>
    Public ReadOnly Property MW_MemberFreezs() As Table(Of MW_MemberFreez)
        Get
            Return Me.GetTable(Of MW_MemberFreez)()
        End Get
    End Property

    ''' <summary>
    ''' SubmitChanges with no pending MW_MemberInRequest or other changes sends nothing to the
    ''' database.
    ''' </summary>
    Public ReadOnly Property MW_MemberInRequests() As Table(Of MW_MemberInRequest)
        Get
            Return Me.GetTable(Of MW_MemberInRequest)()
        End Get
    End Property

    ''' <summary>
    ''' A NULL in a column mapped to a non-nullable member makes materialization of
    ''' MW_MemberSanadValues throw, and the whole query fails.
    ''' </summary>
    Public ReadOnly Property MW_MemberSanadValues() As Table(Of MW_MemberSanadValue)
        Get
            Return Me.GetTable(Of MW_MemberSanadValue)()
        End Get
    End Property

    ''' <summary>
    ''' SQL Server's SUM over an int column overflows when a total of MW_MemberScore values passes
    ''' 2,147,483,647. Casting each value with CLng inside the query makes SQL sum as bigint.
    ''' </summary>
    Public ReadOnly Property MW_MemberScores() As Table(Of MW_MemberScore)
        Get
            Return Me.GetTable(Of MW_MemberScore)()
        End Get
    End Property

    ''' <summary>
    ''' An If(condition, a, b) in a projection over MW_MissionStatuses becomes a SQL CASE
    ''' expression.
    ''' </summary>
    Public ReadOnly Property MW_MissionStatuses() As Table(Of MW_MissionStatuse)
        Get
            Return Me.GetTable(Of MW_MissionStatuse)()
        End Get
    End Property

    ''' <summary>
    ''' LINQ to SQL adds no locking hints to queries over MW_MobileAccesses. To read at another
    ''' isolation level, run the query inside a TransactionScope set to that level.
    ''' </summary>
    Public ReadOnly Property MW_MobileAccesses() As Table(Of MW_MobileAccess)
        Get
            Return Me.GetTable(Of MW_MobileAccess)()
        End Get
    End Property

    ''' <summary>
    ''' An MW_EvvilinCalanderType created with New is ignored by SubmitChanges unless it is passed
    ''' to InsertOnSubmit or linked to a tracked object.
    ''' </summary>
    Public ReadOnly Property MW_EvvilinCalanderTypes() As Table(Of MW_EvvilinCalanderType)
        Get
            Return Me.GetTable(Of MW_EvvilinCalanderType)()
        End Get
    End Property

    ''' <summary>
    ''' Changing a property on an MW_OfficeLevel read with tracking off changes only the object in
    ''' memory, and nothing sends that change to the database.
    ''' </summary>
    Public ReadOnly Property MW_OfficeLevels() As Table(Of MW_OfficeLevel)
        Get
            Return Me.GetTable(Of MW_OfficeLevel)()
        End Get
    End Property

    ''' <summary>
    ''' After SubmitChanges throws, edited MW_OfficeRequestResponseType objects keep their new
    ''' values in memory, which no longer match the database until they are refreshed or
    ''' resubmitted.
    ''' </summary>
    Public ReadOnly Property MW_OfficeRequestResponseTypes() As Table(Of MW_OfficeRequestResponseType)
        Get
            Return Me.GetTable(Of MW_OfficeRequestResponseType)()
        End Get
    End Property

    ''' <summary>
    ''' LINQ to SQL rejects explicit construction of an entity type in a query, so Select New
    ''' MW_OfficeRequestType with chosen members throws.
    ''' </summary>
    Public ReadOnly Property MW_OfficeRequestTypes() As Table(Of MW_OfficeRequestType)
        Get
            Return Me.GetTable(Of MW_OfficeRequestType)()
        End Get
    End Property

    ''' <summary>
    ''' When only a few MW_ParamType values are needed, project them. Full entities bring every
    ''' mapped column and add tracking cost.
    ''' </summary>
    Public ReadOnly Property MW_ParamTypes() As Table(Of MW_ParamType)
        Get
            Return Me.GetTable(Of MW_ParamType)()
        End Get
    End Property

    ''' <summary>
    ''' A subquery over another table of this context inside a Where on MW_PersonelAgentRoles stays
    ''' part of one statement; it is not run separately.
    ''' </summary>
    Public ReadOnly Property MW_PersonelAgentRoles() As Table(Of MW_PersonelAgentRole)
        Get
            Return Me.GetTable(Of MW_PersonelAgentRole)()
        End Get
    End Property

    Public ReadOnly Property MW_PersonelityTypes() As Table(Of MW_PersonelityType)
        Get
            Return Me.GetTable(Of MW_PersonelityType)()
        End Get
    End Property

    Public ReadOnly Property MW_PhoneAccesses() As Table(Of MW_PhoneAccess)
        Get
            Return Me.GetTable(Of MW_PhoneAccess)()
        End Get
    End Property

    Public ReadOnly Property MW_ProfileTypes() As Table(Of MW_ProfileType)
        Get
            Return Me.GetTable(Of MW_ProfileType)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectCalcGroupTypes() As Table(Of MW_ProjectCalcGroupType)
        Get
            Return Me.GetTable(Of MW_ProjectCalcGroupType)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectConfirms() As Table(Of MW_ProjectConfirm)
        Get
            Return Me.GetTable(Of MW_ProjectConfirm)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectLicCalcTypes() As Table(Of MW_ProjectLicCalcType)
        Get
            Return Me.GetTable(Of MW_ProjectLicCalcType)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectLicTaskTypes() As Table(Of MW_ProjectLicTaskType)
        Get
            Return Me.GetTable(Of MW_ProjectLicTaskType)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectNIDCalcByUsers() As Table(Of MW_ProjectNIDCalcByUser)
        Get
            Return Me.GetTable(Of MW_ProjectNIDCalcByUser)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectOwnerTypes() As Table(Of MW_ProjectOwnerType)
        Get
            Return Me.GetTable(Of MW_ProjectOwnerType)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectStatuses() As Table(Of MW_ProjectStatuse)
        Get
            Return Me.GetTable(Of MW_ProjectStatuse)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectTaskByMetrajs() As Table(Of MW_ProjectTaskByMetraj)
        Get
            Return Me.GetTable(Of MW_ProjectTaskByMetraj)()
        End Get
    End Property

    Public ReadOnly Property MW_ResourceTypes() As Table(Of MW_ResourceType)
        Get
            Return Me.GetTable(Of MW_ResourceType)()
        End Get
    End Property

    Public ReadOnly Property MW_SanadValueTypes() As Table(Of MW_SanadValueType)
        Get
            Return Me.GetTable(Of MW_SanadValueType)()
        End Get
    End Property

    Public ReadOnly Property MW_SecurAccesses() As Table(Of MW_SecurAccess)
        Get
            Return Me.GetTable(Of MW_SecurAccess)()
        End Get
    End Property

    Public ReadOnly Property MW_SecureTypes() As Table(Of MW_SecureType)
        Get
            Return Me.GetTable(Of MW_SecureType)()
        End Get
    End Property

    Public ReadOnly Property MW_SendDocStatuses() As Table(Of MW_SendDocStatuse)
        Get
            Return Me.GetTable(Of MW_SendDocStatuse)()
        End Get
    End Property

    Public ReadOnly Property MW_SettingUserTypes() As Table(Of MW_SettingUserType)
        Get
            Return Me.GetTable(Of MW_SettingUserType)()
        End Get
    End Property

    Public ReadOnly Property MW_SubSystemFiles() As Table(Of MW_SubSystemFile)
        Get
            Return Me.GetTable(Of MW_SubSystemFile)()
        End Get
    End Property

    Public ReadOnly Property MW_SysProjectNIDs() As Table(Of MW_SysProjectNID)
        Get
            Return Me.GetTable(Of MW_SysProjectNID)()
        End Get
    End Property

    Public ReadOnly Property MW_TaskTemplateNecessaries() As Table(Of MW_TaskTemplateNecessary)
        Get
            Return Me.GetTable(Of MW_TaskTemplateNecessary)()
        End Get
    End Property

    Public ReadOnly Property MW_TransactionSystems() As Table(Of MW_TransactionSystem)
        Get
            Return Me.GetTable(Of MW_TransactionSystem)()
        End Get
    End Property

    Public ReadOnly Property MW_TransactionTypes() As Table(Of MW_TransactionType)
        Get
            Return Me.GetTable(Of MW_TransactionType)()
        End Get
    End Property

    Public ReadOnly Property MW_ValidatePersonelComments() As Table(Of MW_ValidatePersonelComment)
        Get
            Return Me.GetTable(Of MW_ValidatePersonelComment)()
        End Get
    End Property

    Public ReadOnly Property MW_Validations() As Table(Of MW_Validation)
        Get
            Return Me.GetTable(Of MW_Validation)()
        End Get
    End Property

    Public ReadOnly Property EvvilinPrintForms() As Table(Of EvvilinPrintForm)
        Get
            Return Me.GetTable(Of EvvilinPrintForm)()
        End Get
    End Property

    Public ReadOnly Property OfficeBases() As Table(Of OfficeBase)
        Get
            Return Me.GetTable(Of OfficeBase)()
        End Get
    End Property

    Public ReadOnly Property OtherMemberCoreActivities() As Table(Of OtherMemberCoreActivity)
        Get
            Return Me.GetTable(Of OtherMemberCoreActivity)()
        End Get
    End Property

    Public ReadOnly Property OwnerStructureTypes() As Table(Of OwnerStructureType)
        Get
            Return Me.GetTable(Of OwnerStructureType)()
        End Get
    End Property

    Public ReadOnly Property OwnMemberFavourits() As Table(Of OwnMemberFavourit)
        Get
            Return Me.GetTable(Of OwnMemberFavourit)()
        End Get
    End Property

    Public ReadOnly Property PayOnlineMemberCoreActivities() As Table(Of PayOnlineMemberCoreActivity)
        Get
            Return Me.GetTable(Of PayOnlineMemberCoreActivity)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgentBaseFormTemplateGroups() As Table(Of PersonelAgentBaseFormTemplateGroup)
        Get
            Return Me.GetTable(Of PersonelAgentBaseFormTemplateGroup)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgentOfficeRequests() As Table(Of PersonelAgentOfficeRequest)
        Get
            Return Me.GetTable(Of PersonelAgentOfficeRequest)()
        End Get
    End Property

    Public ReadOnly Property PrintParamValues() As Table(Of PrintParamValue)
        Get
            Return Me.GetTable(Of PrintParamValue)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDCommentLogs() As Table(Of ProjectNIDCommentLog)
        Get
            Return Me.GetTable(Of ProjectNIDCommentLog)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDExtraInformations() As Table(Of ProjectNIDExtraInformation)
        Get
            Return Me.GetTable(Of ProjectNIDExtraInformation)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDReports() As Table(Of ProjectNIDReport)
        Get
            Return Me.GetTable(Of ProjectNIDReport)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDSettingUsers() As Table(Of ProjectNIDSettingUser)
        Get
            Return Me.GetTable(Of ProjectNIDSettingUser)()
        End Get
    End Property

    Public ReadOnly Property ProjectStructureTypes() As Table(Of ProjectStructureType)
        Get
            Return Me.GetTable(Of ProjectStructureType)()
        End Get
    End Property

    Public ReadOnly Property RegisterMobiles() As Table(Of RegisterMobile)
        Get
            Return Me.GetTable(Of RegisterMobile)()
        End Get
    End Property

    Public ReadOnly Property ResourceAccessAgents() As Table(Of ResourceAccessAgent)
        Get
            Return Me.GetTable(Of ResourceAccessAgent)()
        End Get
    End Property

    Public ReadOnly Property ResourceAgents() As Table(Of ResourceAgent)
        Get
            Return Me.GetTable(Of ResourceAgent)()
        End Get
    End Property

    Public ReadOnly Property RoleAgents() As Table(Of RoleAgent)
        Get
            Return Me.GetTable(Of RoleAgent)()
        End Get
    End Property

    Public ReadOnly Property Sama_CompanyMembers() As Table(Of Sama_CompanyMember)
        Get
            Return Me.GetTable(Of Sama_CompanyMember)()
        End Get
    End Property

    Public ReadOnly Property Sama_Excutes() As Table(Of Sama_Excute)
        Get
            Return Me.GetTable(Of Sama_Excute)()
        End Get
    End Property

    Public ReadOnly Property Sama_Fulls() As Table(Of Sama_Full)
        Get
            Return Me.GetTable(Of Sama_Full)()
        End Get
    End Property

    Public ReadOnly Property Sama_Full_Dones() As Table(Of Sama_Full_Done)
        Get
            Return Me.GetTable(Of Sama_Full_Done)()
        End Get
    End Property

    Public ReadOnly Property Sama_samatoos() As Table(Of Sama_samatoo)
        Get
            Return Me.GetTable(Of Sama_samatoo)()
        End Get
    End Property

    Public ReadOnly Property SamaCompanies() As Table(Of SamaCompany)
        Get
            Return Me.GetTable(Of SamaCompany)()
        End Get
    End Property

    Public ReadOnly Property SendMemberCoreInformationDocs() As Table(Of SendMemberCoreInformationDoc)
        Get
            Return Me.GetTable(Of SendMemberCoreInformationDoc)()
        End Get
    End Property

    Public ReadOnly Property SettingUsers() As Table(Of SettingUser)
        Get
            Return Me.GetTable(Of SettingUser)()
        End Get
    End Property

    Public ReadOnly Property SmsSends() As Table(Of SmsSend)
        Get
            Return Me.GetTable(Of SmsSend)()
        End Get
    End Property

    Public ReadOnly Property Table1nids() As Table(Of Table1nid)
        Get
            Return Me.GetTable(Of Table1nid)()
        End Get
    End Property

    Public ReadOnly Property TaskTemplates() As Table(Of TaskTemplate)
        Get
            Return Me.GetTable(Of TaskTemplate)()
        End Get
    End Property

    Public ReadOnly Property TaskTemplateExtras() As Table(Of TaskTemplateExtra)
        Get
            Return Me.GetTable(Of TaskTemplateExtra)()
        End Get
    End Property

    Public ReadOnly Property TaskTemplateHistories() As Table(Of TaskTemplateHistory)
        Get
            Return Me.GetTable(Of TaskTemplateHistory)()
        End Get
    End Property

    Public ReadOnly Property tmp_Sama_Fulls() As Table(Of tmp_Sama_Full)
        Get
            Return Me.GetTable(Of tmp_Sama_Full)()
        End Get
    End Property

    Public ReadOnly Property TransactionResultBankCodes() As Table(Of TransactionResultBankCode)
        Get
            Return Me.GetTable(Of TransactionResultBankCode)()
        End Get
    End Property

    Public ReadOnly Property UserAgents() As Table(Of UserAgent)
        Get
            Return Me.GetTable(Of UserAgent)()
        End Get
    End Property

    Public ReadOnly Property UserLogins() As Table(Of UserLogin)
        Get
            Return Me.GetTable(Of UserLogin)()
        End Get
    End Property

    Public ReadOnly Property BI_DisjunctionSanadTypes() As Table(Of BI_DisjunctionSanadType)
        Get
            Return Me.GetTable(Of BI_DisjunctionSanadType)()
        End Get
    End Property

    Public ReadOnly Property BI_DisjunctionTarrifs() As Table(Of BI_DisjunctionTarrif)
        Get
            Return Me.GetTable(Of BI_DisjunctionTarrif)()
        End Get
    End Property

    Public ReadOnly Property BI_DurationDisjunctions() As Table(Of BI_DurationDisjunction)
        Get
            Return Me.GetTable(Of BI_DurationDisjunction)()
        End Get
    End Property

    Public ReadOnly Property MW_DisjunctionStatuses() As Table(Of MW_DisjunctionStatuse)
        Get
            Return Me.GetTable(Of MW_DisjunctionStatuse)()
        End Get
    End Property

    ''' <summary>
    ''' This property is exposed as a Table like the others, so inserts or updates through it are
    ''' only valid if the mapped object in the database accepts them.
    ''' </summary>
    Public ReadOnly Property VwResourceAccesses() As Table(Of VwResourceAccess)
        Get
            Return Me.GetTable(Of VwResourceAccess)()
        End Get
    End Property

    Public ReadOnly Property ProjectIdentities() As Table(Of ProjectIdentity)
        Get
            Return Me.GetTable(Of ProjectIdentity)()
        End Get
    End Property

    Public ReadOnly Property MW_IdentityStatuses() As Table(Of MW_IdentityStatuse)
        Get
            Return Me.GetTable(Of MW_IdentityStatuse)()
        End Get
    End Property

    Public ReadOnly Property Exams() As Table(Of Exam)
        Get
            Return Me.GetTable(Of Exam)()
        End Get
    End Property

    Public ReadOnly Property ExamAnswerTemps() As Table(Of ExamAnswerTemp)
        Get
            Return Me.GetTable(Of ExamAnswerTemp)()
        End Get
    End Property

    Public ReadOnly Property Institutes() As Table(Of Institute)
        Get
            Return Me.GetTable(Of Institute)()
        End Get
    End Property

    Public ReadOnly Property LogErrors() As Table(Of LogError)
        Get
            Return Me.GetTable(Of LogError)()
        End Get
    End Property

    Public ReadOnly Property Medias() As Table(Of Media)
        Get
            Return Me.GetTable(Of Media)()
        End Get
    End Property

    Public ReadOnly Property MediaTypes() As Table(Of MediaType)
        Get
            Return Me.GetTable(Of MediaType)()
        End Get
    End Property

    Public ReadOnly Property Menus() As Table(Of Menu)
        Get
            Return Me.GetTable(Of Menu)()
        End Get
    End Property

    Public ReadOnly Property SurvayAnswers() As Table(Of SurvayAnswer)
        Get
            Return Me.GetTable(Of SurvayAnswer)()
        End Get
    End Property

    Public ReadOnly Property SurvayQuestions() As Table(Of SurvayQuestion)
        Get
            Return Me.GetTable(Of SurvayQuestion)()
        End Get
    End Property

    Public ReadOnly Property SurvayTypes() As Table(Of SurvayType)
        Get
            Return Me.GetTable(Of SurvayType)()
        End Get
    End Property

    Public ReadOnly Property TableTypes() As Table(Of TableType)
        Get
            Return Me.GetTable(Of TableType)()
        End Get
    End Property

    Public ReadOnly Property Teachers() As Table(Of Teacher)
        Get
            Return Me.GetTable(Of Teacher)()
        End Get
    End Property

    Public ReadOnly Property AnswerArchives() As Table(Of AnswerArchive)
        Get
            Return Me.GetTable(Of AnswerArchive)()
        End Get
    End Property

    Public ReadOnly Property Questions() As Table(Of Question)
        Get
            Return Me.GetTable(Of Question)()
        End Get
    End Property

    Public ReadOnly Property QuestionAnswers() As Table(Of QuestionAnswer)
        Get
            Return Me.GetTable(Of QuestionAnswer)()
        End Get
    End Property

    Public ReadOnly Property QuestionItems() As Table(Of QuestionItem)
        Get
            Return Me.GetTable(Of QuestionItem)()
        End Get
    End Property

    Public ReadOnly Property QuestionTypes() As Table(Of QuestionType)
        Get
            Return Me.GetTable(Of QuestionType)()
        End Get
    End Property

    Public ReadOnly Property Users() As Table(Of User)
        Get
            Return Me.GetTable(Of User)()
        End Get
    End Property

    Public ReadOnly Property MW_ConfirmTypes() As Table(Of MW_ConfirmType)
        Get
            Return Me.GetTable(Of MW_ConfirmType)()
        End Get
    End Property

    Public ReadOnly Property OfficeRequests() As Table(Of OfficeRequest)
        Get
            Return Me.GetTable(Of OfficeRequest)()
        End Get
    End Property

    Public ReadOnly Property DisjunctionSms() As Table(Of DisjunctionSm)
        Get
            Return Me.GetTable(Of DisjunctionSm)()
        End Get
    End Property

    Public ReadOnly Property DisjunctionCoreLogs() As Table(Of DisjunctionCoreLog)
        Get
            Return Me.GetTable(Of DisjunctionCoreLog)()
        End Get
    End Property

    Public ReadOnly Property DisjunctionMemberCoreCapcities() As Table(Of DisjunctionMemberCoreCapcity)
        Get
            Return Me.GetTable(Of DisjunctionMemberCoreCapcity)()
        End Get
    End Property

    Public ReadOnly Property BI_DisjunctionMemberDegrees() As Table(Of BI_DisjunctionMemberDegree)
        Get
            Return Me.GetTable(Of BI_DisjunctionMemberDegree)()
        End Get
    End Property

    Public ReadOnly Property MW_FreeTypes() As Table(Of MW_FreeType)
        Get
            Return Me.GetTable(Of MW_FreeType)()
        End Get
    End Property

    Public ReadOnly Property TemplateOfficeRequestFiles() As Table(Of TemplateOfficeRequestFile)
        Get
            Return Me.GetTable(Of TemplateOfficeRequestFile)()
        End Get
    End Property

    Public ReadOnly Property TemplateOfficeRequestFileHistories() As Table(Of TemplateOfficeRequestFileHistory)
        Get
            Return Me.GetTable(Of TemplateOfficeRequestFileHistory)()
        End Get
    End Property

    Public ReadOnly Property OfficeRequestFiles() As Table(Of OfficeRequestFile)
        Get
            Return Me.GetTable(Of OfficeRequestFile)()
        End Get
    End Property

    Public ReadOnly Property OfficeRequestMemberCores() As Table(Of OfficeRequestMemberCore)
        Get
            Return Me.GetTable(Of OfficeRequestMemberCore)()
        End Get
    End Property

    Public ReadOnly Property DisjunctionProjectNIDs() As Table(Of DisjunctionProjectNID)
        Get
            Return Me.GetTable(Of DisjunctionProjectNID)()
        End Get
    End Property

    Public ReadOnly Property SendInformationSchdules() As Table(Of SendInformationSchdule)
        Get
            Return Me.GetTable(Of SendInformationSchdule)()
        End Get
    End Property

    Public ReadOnly Property MW_ValidationForOffices() As Table(Of MW_ValidationForOffice)
        Get
            Return Me.GetTable(Of MW_ValidationForOffice)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreCondemnations() As Table(Of MemberCoreCondemnation)
        Get
            Return Me.GetTable(Of MemberCoreCondemnation)()
        End Get
    End Property

    Public ReadOnly Property MW_CondemnationStatuses() As Table(Of MW_CondemnationStatuse)
        Get
            Return Me.GetTable(Of MW_CondemnationStatuse)()
        End Get
    End Property

    Public ReadOnly Property MW_Insurances() As Table(Of MW_Insurance)
        Get
            Return Me.GetTable(Of MW_Insurance)()
        End Get
    End Property

    Public ReadOnly Property ESISettings() As Table(Of ESISetting)
        Get
            Return Me.GetTable(Of ESISetting)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreRegions() As Table(Of MemberCoreRegion)
        Get
            Return Me.GetTable(Of MemberCoreRegion)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreRegionHistories() As Table(Of MemberCoreRegionHistory)
        Get
            Return Me.GetTable(Of MemberCoreRegionHistory)()
        End Get
    End Property

    Public ReadOnly Property DisjunctionCores() As Table(Of DisjunctionCore)
        Get
            Return Me.GetTable(Of DisjunctionCore)()
        End Get
    End Property

    Public ReadOnly Property DisjunctionMemberCoreSanads() As Table(Of DisjunctionMemberCoreSanad)
        Get
            Return Me.GetTable(Of DisjunctionMemberCoreSanad)()
        End Get
    End Property

    Public ReadOnly Property SchduleSendInformations() As Table(Of SchduleSendInformation)
        Get
            Return Me.GetTable(Of SchduleSendInformation)()
        End Get
    End Property

    Public ReadOnly Property BI_PaidProjectNIDInMetrajTypes() As Table(Of BI_PaidProjectNIDInMetrajType)
        Get
            Return Me.GetTable(Of BI_PaidProjectNIDInMetrajType)()
        End Get
    End Property

    Public ReadOnly Property MW_AuthenticationModes() As Table(Of MW_AuthenticationMode)
        Get
            Return Me.GetTable(Of MW_AuthenticationMode)()
        End Get
    End Property

    Public ReadOnly Property MW_CoIndustries() As Table(Of MW_CoIndustry)
        Get
            Return Me.GetTable(Of MW_CoIndustry)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreFormParams() As Table(Of MemberCoreFormParam)
        Get
            Return Me.GetTable(Of MemberCoreFormParam)()
        End Get
    End Property

    Public ReadOnly Property OwnerProjectNIDs() As Table(Of OwnerProjectNID)
        Get
            Return Me.GetTable(Of OwnerProjectNID)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgentESRegions() As Table(Of PersonelAgentESRegion)
        Get
            Return Me.GetTable(Of PersonelAgentESRegion)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgentBaseFormTemplateReports() As Table(Of PersonelAgentBaseFormTemplateReport)
        Get
            Return Me.GetTable(Of PersonelAgentBaseFormTemplateReport)()
        End Get
    End Property

    Public ReadOnly Property BI_TariffGroupProjectOthers() As Table(Of BI_TariffGroupProjectOther)
        Get
            Return Me.GetTable(Of BI_TariffGroupProjectOther)()
        End Get
    End Property

    Public ReadOnly Property MW_CompanyMemberExitTypes() As Table(Of MW_CompanyMemberExitType)
        Get
            Return Me.GetTable(Of MW_CompanyMemberExitType)()
        End Get
    End Property

    Public ReadOnly Property CompanyMemberForActivities() As Table(Of CompanyMemberForActivity)
        Get
            Return Me.GetTable(Of CompanyMemberForActivity)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberCoreConfirmToPayTypes() As Table(Of MW_MemberCoreConfirmToPayType)
        Get
            Return Me.GetTable(Of MW_MemberCoreConfirmToPayType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreConfirmToPays() As Table(Of MemberCoreConfirmToPay)
        Get
            Return Me.GetTable(Of MemberCoreConfirmToPay)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityRequestSanads() As Table(Of MemberCoreActivityRequestSanad)
        Get
            Return Me.GetTable(Of MemberCoreActivityRequestSanad)()
        End Get
    End Property

    Public ReadOnly Property MW_FingerTypes() As Table(Of MW_FingerType)
        Get
            Return Me.GetTable(Of MW_FingerType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreCommentLogs() As Table(Of MemberCoreCommentLog)
        Get
            Return Me.GetTable(Of MemberCoreCommentLog)()
        End Get
    End Property

    Public ReadOnly Property ExceptionProjectNIDs() As Table(Of ExceptionProjectNID)
        Get
            Return Me.GetTable(Of ExceptionProjectNID)()
        End Get
    End Property

    Public ReadOnly Property MW_ExceptionTypes() As Table(Of MW_ExceptionType)
        Get
            Return Me.GetTable(Of MW_ExceptionType)()
        End Get
    End Property

    Public ReadOnly Property BI_CityCollages() As Table(Of BI_CityCollage)
        Get
            Return Me.GetTable(Of BI_CityCollage)()
        End Get
    End Property

    Public ReadOnly Property BI_CollageTypes() As Table(Of BI_CollageType)
        Get
            Return Me.GetTable(Of BI_CollageType)()
        End Get
    End Property

    Public ReadOnly Property BI_InsuranceTypes() As Table(Of BI_InsuranceType)
        Get
            Return Me.GetTable(Of BI_InsuranceType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreLicenseHistories() As Table(Of MemberCoreLicenseHistory)
        Get
            Return Me.GetTable(Of MemberCoreLicenseHistory)()
        End Get
    End Property

    Public ReadOnly Property SendMemberCoreInformations() As Table(Of SendMemberCoreInformation)
        Get
            Return Me.GetTable(Of SendMemberCoreInformation)()
        End Get
    End Property

    Public ReadOnly Property TaskUnitSchedules() As Table(Of TaskUnitSchedule)
        Get
            Return Me.GetTable(Of TaskUnitSchedule)()
        End Get
    End Property

    Public ReadOnly Property BI_TaskUnits() As Table(Of BI_TaskUnit)
        Get
            Return Me.GetTable(Of BI_TaskUnit)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityFreeDocs() As Table(Of MemberCoreActivityFreeDoc)
        Get
            Return Me.GetTable(Of MemberCoreActivityFreeDoc)()
        End Get
    End Property

    Public ReadOnly Property SettingScores() As Table(Of SettingScore)
        Get
            Return Me.GetTable(Of SettingScore)()
        End Get
    End Property

    Public ReadOnly Property MW_OwnerRegisterInfoStatuses() As Table(Of MW_OwnerRegisterInfoStatuse)
        Get
            Return Me.GetTable(Of MW_OwnerRegisterInfoStatuse)()
        End Get
    End Property

    Public ReadOnly Property OwnerSettings() As Table(Of OwnerSetting)
        Get
            Return Me.GetTable(Of OwnerSetting)()
        End Get
    End Property

    Public ReadOnly Property OwnerRegisterInfos() As Table(Of OwnerRegisterInfo)
        Get
            Return Me.GetTable(Of OwnerRegisterInfo)()
        End Get
    End Property

    Public ReadOnly Property MemberCorePayments() As Table(Of MemberCorePayment)
        Get
            Return Me.GetTable(Of MemberCorePayment)()
        End Get
    End Property

    Public ReadOnly Property BI_ProjectNIDSources() As Table(Of BI_ProjectNIDSource)
        Get
            Return Me.GetTable(Of BI_ProjectNIDSource)()
        End Get
    End Property

    Public ReadOnly Property TaskUnitMembers() As Table(Of TaskUnitMember)
        Get
            Return Me.GetTable(Of TaskUnitMember)()
        End Get
    End Property

    Public ReadOnly Property RefAvarageDailyWorks() As Table(Of RefAvarageDailyWork)
        Get
            Return Me.GetTable(Of RefAvarageDailyWork)()
        End Get
    End Property

    Public ReadOnly Property EvvilinCoreSystems() As Table(Of EvvilinCoreSystem)
        Get
            Return Me.GetTable(Of EvvilinCoreSystem)()
        End Get
    End Property

    Public ReadOnly Property GasRequestForms() As Table(Of GasRequestForm)
        Get
            Return Me.GetTable(Of GasRequestForm)()
        End Get
    End Property

    Public ReadOnly Property FormEvvilinCoreSystems() As Table(Of FormEvvilinCoreSystem)
        Get
            Return Me.GetTable(Of FormEvvilinCoreSystem)()
        End Get
    End Property

    Public ReadOnly Property FormEvvilinCoreSystemConditions() As Table(Of FormEvvilinCoreSystemCondition)
        Get
            Return Me.GetTable(Of FormEvvilinCoreSystemCondition)()
        End Get
    End Property

    Public ReadOnly Property SysBaseInformations() As Table(Of SysBaseInformation)
        Get
            Return Me.GetTable(Of SysBaseInformation)()
        End Get
    End Property

    Public ReadOnly Property TemplateFormEvvilinCoreSystemJSONs() As Table(Of TemplateFormEvvilinCoreSystemJSON)
        Get
            Return Me.GetTable(Of TemplateFormEvvilinCoreSystemJSON)()
        End Get
    End Property

    Public ReadOnly Property GasRequestCoreTariffs() As Table(Of GasRequestCoreTariff)
        Get
            Return Me.GetTable(Of GasRequestCoreTariff)()
        End Get
    End Property

    Public ReadOnly Property GasRequestFiles() As Table(Of GasRequestFile)
        Get
            Return Me.GetTable(Of GasRequestFile)()
        End Get
    End Property

    Public ReadOnly Property GasRequestParams() As Table(Of GasRequestParam)
        Get
            Return Me.GetTable(Of GasRequestParam)()
        End Get
    End Property

    Public ReadOnly Property MW_GasRequestSteps() As Table(Of MW_GasRequestStep)
        Get
            Return Me.GetTable(Of MW_GasRequestStep)()
        End Get
    End Property

    Public ReadOnly Property MW_GasReportTypes() As Table(Of MW_GasReportType)
        Get
            Return Me.GetTable(Of MW_GasReportType)()
        End Get
    End Property

    Public ReadOnly Property MW_GasCostIncludes() As Table(Of MW_GasCostInclude)
        Get
            Return Me.GetTable(Of MW_GasCostInclude)()
        End Get
    End Property

    Public ReadOnly Property BI_GasModuleTypes() As Table(Of BI_GasModuleType)
        Get
            Return Me.GetTable(Of BI_GasModuleType)()
        End Get
    End Property

    Public ReadOnly Property BI_GasRegionDetails() As Table(Of BI_GasRegionDetail)
        Get
            Return Me.GetTable(Of BI_GasRegionDetail)()
        End Get
    End Property

    Public ReadOnly Property GasPackageTemporaries() As Table(Of GasPackageTemporary)
        Get
            Return Me.GetTable(Of GasPackageTemporary)()
        End Get
    End Property

    Public ReadOnly Property BI_GasReports() As Table(Of BI_GasReport)
        Get
            Return Me.GetTable(Of BI_GasReport)()
        End Get
    End Property

    Public ReadOnly Property BI_GasResponseTypes() As Table(Of BI_GasResponseType)
        Get
            Return Me.GetTable(Of BI_GasResponseType)()
        End Get
    End Property

    Public ReadOnly Property TaskTemplateByProjectReqTypes() As Table(Of TaskTemplateByProjectReqType)
        Get
            Return Me.GetTable(Of TaskTemplateByProjectReqType)()
        End Get
    End Property

    Public ReadOnly Property MW_CapacityCourses() As Table(Of MW_CapacityCourse)
        Get
            Return Me.GetTable(Of MW_CapacityCourse)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreNoneFingers() As Table(Of MemberCoreNoneFinger)
        Get
            Return Me.GetTable(Of MemberCoreNoneFinger)()
        End Get
    End Property

    Public ReadOnly Property MW_RefParamSettings() As Table(Of MW_RefParamSetting)
        Get
            Return Me.GetTable(Of MW_RefParamSetting)()
        End Get
    End Property

    Public ReadOnly Property BI_GasPipeTypes() As Table(Of BI_GasPipeType)
        Get
            Return Me.GetTable(Of BI_GasPipeType)()
        End Get
    End Property

    Public ReadOnly Property MW_GasDistanseTypes() As Table(Of MW_GasDistanseType)
        Get
            Return Me.GetTable(Of MW_GasDistanseType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreEducationRegistrationFiles() As Table(Of MemberCoreEducationRegistrationFile)
        Get
            Return Me.GetTable(Of MemberCoreEducationRegistrationFile)()
        End Get
    End Property

    Public ReadOnly Property ClassRoomDays() As Table(Of ClassRoomDay)
        Get
            Return Me.GetTable(Of ClassRoomDay)()
        End Get
    End Property

    Public ReadOnly Property ClassRoomEngineers() As Table(Of ClassRoomEngineer)
        Get
            Return Me.GetTable(Of ClassRoomEngineer)()
        End Get
    End Property

    Public ReadOnly Property ClassRoomEngineersAgains() As Table(Of ClassRoomEngineersAgain)
        Get
            Return Me.GetTable(Of ClassRoomEngineersAgain)()
        End Get
    End Property

    Public ReadOnly Property ClassRoomGrades() As Table(Of ClassRoomGrade)
        Get
            Return Me.GetTable(Of ClassRoomGrade)()
        End Get
    End Property

    Public ReadOnly Property ClassRoomLessons() As Table(Of ClassRoomLesson)
        Get
            Return Me.GetTable(Of ClassRoomLesson)()
        End Get
    End Property

    Public ReadOnly Property ClassRoomMajors() As Table(Of ClassRoomMajor)
        Get
            Return Me.GetTable(Of ClassRoomMajor)()
        End Get
    End Property

    Public ReadOnly Property ClassRoomSpecialties() As Table(Of ClassRoomSpecialty)
        Get
            Return Me.GetTable(Of ClassRoomSpecialty)()
        End Get
    End Property

    Public ReadOnly Property Grades() As Table(Of Grade)
        Get
            Return Me.GetTable(Of Grade)()
        End Get
    End Property

    Public ReadOnly Property Majors() As Table(Of Major)
        Get
            Return Me.GetTable(Of Major)()
        End Get
    End Property

    Public ReadOnly Property Specialties() As Table(Of Specialty)
        Get
            Return Me.GetTable(Of Specialty)()
        End Get
    End Property

    Public ReadOnly Property Terms() As Table(Of Term)
        Get
            Return Me.GetTable(Of Term)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDHistories() As Table(Of ProjectNIDHistory)
        Get
            Return Me.GetTable(Of ProjectNIDHistory)()
        End Get
    End Property

    Public ReadOnly Property MW_DesignParamMs() As Table(Of MW_DesignParamM)
        Get
            Return Me.GetTable(Of MW_DesignParamM)()
        End Get
    End Property

    Public ReadOnly Property MW_CraneIncludes() As Table(Of MW_CraneInclude)
        Get
            Return Me.GetTable(Of MW_CraneInclude)()
        End Get
    End Property

    Public ReadOnly Property tmp_demis_2s() As Table(Of tmp_demis_2)
        Get
            Return Me.GetTable(Of tmp_demis_2)()
        End Get
    End Property

    Public ReadOnly Property MW_ExceptionSanads() As Table(Of MW_ExceptionSanad)
        Get
            Return Me.GetTable(Of MW_ExceptionSanad)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberCoreActivityRequestTypes() As Table(Of MW_MemberCoreActivityRequestType)
        Get
            Return Me.GetTable(Of MW_MemberCoreActivityRequestType)()
        End Get
    End Property

    Public ReadOnly Property BI_RefSliceTimeSettings() As Table(Of BI_RefSliceTimeSetting)
        Get
            Return Me.GetTable(Of BI_RefSliceTimeSetting)()
        End Get
    End Property

    Public ReadOnly Property BI_RefStartDates() As Table(Of BI_RefStartDate)
        Get
            Return Me.GetTable(Of BI_RefStartDate)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityRequestProjectNIDExceptions() As Table(Of MemberCoreActivityRequestProjectNIDException)
        Get
            Return Me.GetTable(Of MemberCoreActivityRequestProjectNIDException)()
        End Get
    End Property

    Public ReadOnly Property MW_RefrenceTypes() As Table(Of MW_RefrenceType)
        Get
            Return Me.GetTable(Of MW_RefrenceType)()
        End Get
    End Property

    Public ReadOnly Property BI_EsRegions() As Table(Of BI_EsRegion)
        Get
            Return Me.GetTable(Of BI_EsRegion)()
        End Get
    End Property

    Public ReadOnly Property MW_EsRegionTypes() As Table(Of MW_EsRegionType)
        Get
            Return Me.GetTable(Of MW_EsRegionType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreDeclareCandidateLogs() As Table(Of MemberCoreDeclareCandidateLog)
        Get
            Return Me.GetTable(Of MemberCoreDeclareCandidateLog)()
        End Get
    End Property

    Public ReadOnly Property ESICourseDates() As Table(Of ESICourseDate)
        Get
            Return Me.GetTable(Of ESICourseDate)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgentCities() As Table(Of PersonelAgentCity)
        Get
            Return Me.GetTable(Of PersonelAgentCity)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreRefParams() As Table(Of MemberCoreRefParam)
        Get
            Return Me.GetTable(Of MemberCoreRefParam)()
        End Get
    End Property

    Public ReadOnly Property PlanDesignProjectNIDs() As Table(Of PlanDesignProjectNID)
        Get
            Return Me.GetTable(Of PlanDesignProjectNID)()
        End Get
    End Property

    Public ReadOnly Property MW_ScoreTypes() As Table(Of MW_ScoreType)
        Get
            Return Me.GetTable(Of MW_ScoreType)()
        End Get
    End Property

    Public ReadOnly Property MW_DeletePlanTypes() As Table(Of MW_DeletePlanType)
        Get
            Return Me.GetTable(Of MW_DeletePlanType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreTariffSanads() As Table(Of MemberCoreTariffSanad)
        Get
            Return Me.GetTable(Of MemberCoreTariffSanad)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreProjectGiftRegions() As Table(Of MemberCoreProjectGiftRegion)
        Get
            Return Me.GetTable(Of MemberCoreProjectGiftRegion)()
        End Get
    End Property

    Public ReadOnly Property MW_FreeMethodes() As Table(Of MW_FreeMethode)
        Get
            Return Me.GetTable(Of MW_FreeMethode)()
        End Get
    End Property

    Public ReadOnly Property MultiServiceRules() As Table(Of MultiServiceRule)
        Get
            Return Me.GetTable(Of MultiServiceRule)()
        End Get
    End Property

    Public ReadOnly Property MW_LicTypes() As Table(Of MW_LicType)
        Get
            Return Me.GetTable(Of MW_LicType)()
        End Get
    End Property

    Public ReadOnly Property MW_LicTypeDs() As Table(Of MW_LicTypeD)
        Get
            Return Me.GetTable(Of MW_LicTypeD)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreOffDays() As Table(Of MemberCoreOffDay)
        Get
            Return Me.GetTable(Of MemberCoreOffDay)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberTasks() As Table(Of MW_MemberTask)
        Get
            Return Me.GetTable(Of MW_MemberTask)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberCoreToPays() As Table(Of BI_MemberCoreToPay)
        Get
            Return Me.GetTable(Of BI_MemberCoreToPay)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreProjectGifts() As Table(Of MemberCoreProjectGift)
        Get
            Return Me.GetTable(Of MemberCoreProjectGift)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectGiftTypes() As Table(Of MW_ProjectGiftType)
        Get
            Return Me.GetTable(Of MW_ProjectGiftType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityRequestTotalListToPays() As Table(Of MemberCoreActivityRequestTotalListToPay)
        Get
            Return Me.GetTable(Of MemberCoreActivityRequestTotalListToPay)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreProfileTariffs() As Table(Of MemberCoreProfileTariff)
        Get
            Return Me.GetTable(Of MemberCoreProfileTariff)()
        End Get
    End Property

    Public ReadOnly Property ClassRooms() As Table(Of ClassRoom)
        Get
            Return Me.GetTable(Of ClassRoom)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgents() As Table(Of PersonelAgent)
        Get
            Return Me.GetTable(Of PersonelAgent)()
        End Get
    End Property

    Public ReadOnly Property MW_PersonelAgentControllers() As Table(Of MW_PersonelAgentController)
        Get
            Return Me.GetTable(Of MW_PersonelAgentController)()
        End Get
    End Property

    Public ReadOnly Property Lessons() As Table(Of Lesson)
        Get
            Return Me.GetTable(Of Lesson)()
        End Get
    End Property

    Public ReadOnly Property ControllerMemberCoreActivityRequestConfirmToPays() As Table(Of ControllerMemberCoreActivityRequestConfirmToPay)
        Get
            Return Me.GetTable(Of ControllerMemberCoreActivityRequestConfirmToPay)()
        End Get
    End Property

    Public ReadOnly Property ControllerMemberCoreActivityRequestToPays() As Table(Of ControllerMemberCoreActivityRequestToPay)
        Get
            Return Me.GetTable(Of ControllerMemberCoreActivityRequestToPay)()
        End Get
    End Property

    Public ReadOnly Property ControllerMemberCoreActivityRequestTotalListToPays() As Table(Of ControllerMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me.GetTable(Of ControllerMemberCoreActivityRequestTotalListToPay)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestContors() As Table(Of ElectricRequestContor)
        Get
            Return Me.GetTable(Of ElectricRequestContor)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestDiamonBranches() As Table(Of ElectricRequestDiamonBranch)
        Get
            Return Me.GetTable(Of ElectricRequestDiamonBranch)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestJSONs() As Table(Of ElectricRequestJSON)
        Get
            Return Me.GetTable(Of ElectricRequestJSON)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestLocations() As Table(Of ElectricRequestLocation)
        Get
            Return Me.GetTable(Of ElectricRequestLocation)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestPosts() As Table(Of ElectricRequestPost)
        Get
            Return Me.GetTable(Of ElectricRequestPost)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestRegularBranches() As Table(Of ElectricRequestRegularBranch)
        Get
            Return Me.GetTable(Of ElectricRequestRegularBranch)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestUnits() As Table(Of ElectricRequestUnit)
        Get
            Return Me.GetTable(Of ElectricRequestUnit)()
        End Get
    End Property

    Public ReadOnly Property BI_ElectricRequestUnits() As Table(Of BI_ElectricRequestUnit)
        Get
            Return Me.GetTable(Of BI_ElectricRequestUnit)()
        End Get
    End Property

    Public ReadOnly Property BI_RequestHeatingTypes() As Table(Of BI_RequestHeatingType)
        Get
            Return Me.GetTable(Of BI_RequestHeatingType)()
        End Get
    End Property

    Public ReadOnly Property BI_RequestUsages() As Table(Of BI_RequestUsage)
        Get
            Return Me.GetTable(Of BI_RequestUsage)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestBuildings() As Table(Of ElectricRequestBuilding)
        Get
            Return Me.GetTable(Of ElectricRequestBuilding)()
        End Get
    End Property

    Public ReadOnly Property MW_TariffCoffTypes() As Table(Of MW_TariffCoffType)
        Get
            Return Me.GetTable(Of MW_TariffCoffType)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestHeatings() As Table(Of ElectricRequestHeating)
        Get
            Return Me.GetTable(Of ElectricRequestHeating)()
        End Get
    End Property

    Public ReadOnly Property MW_RequestHeatings() As Table(Of MW_RequestHeating)
        Get
            Return Me.GetTable(Of MW_RequestHeating)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequests() As Table(Of ElectricRequest)
        Get
            Return Me.GetTable(Of ElectricRequest)()
        End Get
    End Property

    Public ReadOnly Property ElectricRequestFiles() As Table(Of ElectricRequestFile)
        Get
            Return Me.GetTable(Of ElectricRequestFile)()
        End Get
    End Property

    Public ReadOnly Property MW_OwnerProjectIncludeUnderFloors() As Table(Of MW_OwnerProjectIncludeUnderFloor)
        Get
            Return Me.GetTable(Of MW_OwnerProjectIncludeUnderFloor)()
        End Get
    End Property

    Public ReadOnly Property MW_OwnerProjectIsBuilds() As Table(Of MW_OwnerProjectIsBuild)
        Get
            Return Me.GetTable(Of MW_OwnerProjectIsBuild)()
        End Get
    End Property

    Public ReadOnly Property MW_OwnerProjectIsLics() As Table(Of MW_OwnerProjectIsLic)
        Get
            Return Me.GetTable(Of MW_OwnerProjectIsLic)()
        End Get
    End Property

    Public ReadOnly Property MW_OwnerProjectIsRecords() As Table(Of MW_OwnerProjectIsRecord)
        Get
            Return Me.GetTable(Of MW_OwnerProjectIsRecord)()
        End Get
    End Property

    Public ReadOnly Property MW_TariffGroupLicTypes() As Table(Of MW_TariffGroupLicType)
        Get
            Return Me.GetTable(Of MW_TariffGroupLicType)()
        End Get
    End Property

    Public ReadOnly Property MemberProfileSanadDetails() As Table(Of MemberProfileSanadDetail)
        Get
            Return Me.GetTable(Of MemberProfileSanadDetail)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDCoffs() As Table(Of ProjectNIDCoff)
        Get
            Return Me.GetTable(Of ProjectNIDCoff)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityLogs() As Table(Of MemberCoreActivityLog)
        Get
            Return Me.GetTable(Of MemberCoreActivityLog)()
        End Get
    End Property

    Public ReadOnly Property ExceptionFreeCapacityRules() As Table(Of ExceptionFreeCapacityRule)
        Get
            Return Me.GetTable(Of ExceptionFreeCapacityRule)()
        End Get
    End Property

    Public ReadOnly Property ForcedPayToMembers() As Table(Of ForcedPayToMember)
        Get
            Return Me.GetTable(Of ForcedPayToMember)()
        End Get
    End Property

    Public ReadOnly Property GasCourses() As Table(Of GasCourse)
        Get
            Return Me.GetTable(Of GasCourse)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreDistanseTypes() As Table(Of GasMemberCoreDistanseType)
        Get
            Return Me.GetTable(Of GasMemberCoreDistanseType)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreStartDays() As Table(Of GasMemberCoreStartDay)
        Get
            Return Me.GetTable(Of GasMemberCoreStartDay)()
        End Get
    End Property

    Public ReadOnly Property BI_GasLightingTypes() As Table(Of BI_GasLightingType)
        Get
            Return Me.GetTable(Of BI_GasLightingType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityDetails() As Table(Of MemberCoreActivityDetail)
        Get
            Return Me.GetTable(Of MemberCoreActivityDetail)()
        End Get
    End Property

    Public ReadOnly Property MW_GasUnitModuleRequestTypes() As Table(Of MW_GasUnitModuleRequestType)
        Get
            Return Me.GetTable(Of MW_GasUnitModuleRequestType)()
        End Get
    End Property

    Public ReadOnly Property UserApplicationGasUnits() As Table(Of UserApplicationGasUnit)
        Get
            Return Me.GetTable(Of UserApplicationGasUnit)()
        End Get
    End Property

    Public ReadOnly Property GasLetters() As Table(Of GasLetter)
        Get
            Return Me.GetTable(Of GasLetter)()
        End Get
    End Property

    Public ReadOnly Property GasUnits() As Table(Of GasUnit)
        Get
            Return Me.GetTable(Of GasUnit)()
        End Get
    End Property

    Public ReadOnly Property GasPackageSettings() As Table(Of GasPackageSetting)
        Get
            Return Me.GetTable(Of GasPackageSetting)()
        End Get
    End Property

    Public ReadOnly Property GasModulePackages() As Table(Of GasModulePackage)
        Get
            Return Me.GetTable(Of GasModulePackage)()
        End Get
    End Property

    Public ReadOnly Property GasFixTariffs() As Table(Of GasFixTariff)
        Get
            Return Me.GetTable(Of GasFixTariff)()
        End Get
    End Property

    Public ReadOnly Property BI_GasConsumeTypes() As Table(Of BI_GasConsumeType)
        Get
            Return Me.GetTable(Of BI_GasConsumeType)()
        End Get
    End Property

    Public ReadOnly Property MW_GasUsageTariffs() As Table(Of MW_GasUsageTariff)
        Get
            Return Me.GetTable(Of MW_GasUsageTariff)()
        End Get
    End Property

    Public ReadOnly Property MW_GasReportBranchTypes() As Table(Of MW_GasReportBranchType)
        Get
            Return Me.GetTable(Of MW_GasReportBranchType)()
        End Get
    End Property

    Public ReadOnly Property MW_GasModuleSteps() As Table(Of MW_GasModuleStep)
        Get
            Return Me.GetTable(Of MW_GasModuleStep)()
        End Get
    End Property

    Public ReadOnly Property BI_GasUsageTypes() As Table(Of BI_GasUsageType)
        Get
            Return Me.GetTable(Of BI_GasUsageType)()
        End Get
    End Property

    Public ReadOnly Property GasRequestCoreLogs() As Table(Of GasRequestCoreLog)
        Get
            Return Me.GetTable(Of GasRequestCoreLog)()
        End Get
    End Property

    Public ReadOnly Property MW_ChangeTariffTypes() As Table(Of MW_ChangeTariffType)
        Get
            Return Me.GetTable(Of MW_ChangeTariffType)()
        End Get
    End Property

    Public ReadOnly Property BI_GasParamAs() As Table(Of BI_GasParamA)
        Get
            Return Me.GetTable(Of BI_GasParamA)()
        End Get
    End Property

    Public ReadOnly Property BI_GasParamBs() As Table(Of BI_GasParamB)
        Get
            Return Me.GetTable(Of BI_GasParamB)()
        End Get
    End Property

    Public ReadOnly Property BI_GasParamCs() As Table(Of BI_GasParamC)
        Get
            Return Me.GetTable(Of BI_GasParamC)()
        End Get
    End Property

    Public ReadOnly Property BI_GasParamDs() As Table(Of BI_GasParamD)
        Get
            Return Me.GetTable(Of BI_GasParamD)()
        End Get
    End Property

    Public ReadOnly Property GasModuleTypeRules() As Table(Of GasModuleTypeRule)
        Get
            Return Me.GetTable(Of GasModuleTypeRule)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreCandidateInfoHistories() As Table(Of PlanMemberCoreCandidateInfoHistory)
        Get
            Return Me.GetTable(Of PlanMemberCoreCandidateInfoHistory)()
        End Get
    End Property

    Public ReadOnly Property PlanRefAvarageDailyWorks() As Table(Of PlanRefAvarageDailyWork)
        Get
            Return Me.GetTable(Of PlanRefAvarageDailyWork)()
        End Get
    End Property

    Public ReadOnly Property BI_PlanRefStartDates() As Table(Of BI_PlanRefStartDate)
        Get
            Return Me.GetTable(Of BI_PlanRefStartDate)()
        End Get
    End Property

    Public ReadOnly Property MW_PlanRefParamSettings() As Table(Of MW_PlanRefParamSetting)
        Get
            Return Me.GetTable(Of MW_PlanRefParamSetting)()
        End Get
    End Property

    Public ReadOnly Property MW_PlanOwnerProjectTypes() As Table(Of MW_PlanOwnerProjectType)
        Get
            Return Me.GetTable(Of MW_PlanOwnerProjectType)()
        End Get
    End Property

    Public ReadOnly Property OwnerPlanProjectFiles() As Table(Of OwnerPlanProjectFile)
        Get
            Return Me.GetTable(Of OwnerPlanProjectFile)()
        End Get
    End Property

    Public ReadOnly Property PlanOwnerStructureTypes() As Table(Of PlanOwnerStructureType)
        Get
            Return Me.GetTable(Of PlanOwnerStructureType)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreDeclareCandidateLogs() As Table(Of PlanMemberCoreDeclareCandidateLog)
        Get
            Return Me.GetTable(Of PlanMemberCoreDeclareCandidateLog)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreRefParams() As Table(Of PlanMemberCoreRefParam)
        Get
            Return Me.GetTable(Of PlanMemberCoreRefParam)()
        End Get
    End Property

    Public ReadOnly Property GasPackageRefHistories() As Table(Of GasPackageRefHistory)
        Get
            Return Me.GetTable(Of GasPackageRefHistory)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreScoreHistories() As Table(Of GasMemberCoreScoreHistory)
        Get
            Return Me.GetTable(Of GasMemberCoreScoreHistory)()
        End Get
    End Property

    Public ReadOnly Property GasParamJKDailies() As Table(Of GasParamJKDaily)
        Get
            Return Me.GetTable(Of GasParamJKDaily)()
        End Get
    End Property

    Public ReadOnly Property GasConstParamValues() As Table(Of GasConstParamValue)
        Get
            Return Me.GetTable(Of GasConstParamValue)()
        End Get
    End Property

    Public ReadOnly Property GasTariffs() As Table(Of GasTariff)
        Get
            Return Me.GetTable(Of GasTariff)()
        End Get
    End Property

    Public ReadOnly Property GasRequestCores() As Table(Of GasRequestCore)
        Get
            Return Me.GetTable(Of GasRequestCore)()
        End Get
    End Property

    Public ReadOnly Property BI_StepEvvilinCoreSystemTypes() As Table(Of BI_StepEvvilinCoreSystemType)
        Get
            Return Me.GetTable(Of BI_StepEvvilinCoreSystemType)()
        End Get
    End Property

    ''' <summary>
    ''' The entity type is MW_PaySanadGa, without the final s that the property name carries. Search
    ''' by that type name when looking for its mapping.
    ''' </summary>
    Public ReadOnly Property MW_PaySanadGas() As Table(Of MW_PaySanadGa)
        Get
            Return Me.GetTable(Of MW_PaySanadGa)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberDegrees() As Table(Of MW_MemberDegree)
        Get
            Return Me.GetTable(Of MW_MemberDegree)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreStarts() As Table(Of GasMemberCoreStart)
        Get
            Return Me.GetTable(Of GasMemberCoreStart)()
        End Get
    End Property

    Public ReadOnly Property BI_GasRegions() As Table(Of BI_GasRegion)
        Get
            Return Me.GetTable(Of BI_GasRegion)()
        End Get
    End Property

    Public ReadOnly Property MW_GasPackageCitySettings() As Table(Of MW_GasPackageCitySetting)
        Get
            Return Me.GetTable(Of MW_GasPackageCitySetting)()
        End Get
    End Property

    Public ReadOnly Property MW_BuildingTypes() As Table(Of MW_BuildingType)
        Get
            Return Me.GetTable(Of MW_BuildingType)()
        End Get
    End Property

    Public ReadOnly Property UserApplicationGasModules() As Table(Of UserApplicationGasModule)
        Get
            Return Me.GetTable(Of UserApplicationGasModule)()
        End Get
    End Property

    Public ReadOnly Property MW_GasTariffTypes() As Table(Of MW_GasTariffType)
        Get
            Return Me.GetTable(Of MW_GasTariffType)()
        End Get
    End Property

    Public ReadOnly Property ForcedMemberCoreActivityLists() As Table(Of ForcedMemberCoreActivityList)
        Get
            Return Me.GetTable(Of ForcedMemberCoreActivityList)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreOffs() As Table(Of GasMemberCoreOff)
        Get
            Return Me.GetTable(Of GasMemberCoreOff)()
        End Get
    End Property

    Public ReadOnly Property GasModuleTariffTypeHistories() As Table(Of GasModuleTariffTypeHistory)
        Get
            Return Me.GetTable(Of GasModuleTariffTypeHistory)()
        End Get
    End Property

    Public ReadOnly Property MW_GasModuleForMembers() As Table(Of MW_GasModuleForMember)
        Get
            Return Me.GetTable(Of MW_GasModuleForMember)()
        End Get
    End Property

    Public ReadOnly Property GasModuleLogs() As Table(Of GasModuleLog)
        Get
            Return Me.GetTable(Of GasModuleLog)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreOffs() As Table(Of PlanMemberCoreOff)
        Get
            Return Me.GetTable(Of PlanMemberCoreOff)()
        End Get
    End Property

    Public ReadOnly Property MW_GasModuleValueMoneyTypes() As Table(Of MW_GasModuleValueMoneyType)
        Get
            Return Me.GetTable(Of MW_GasModuleValueMoneyType)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberSanadTypes() As Table(Of BI_MemberSanadType)
        Get
            Return Me.GetTable(Of BI_MemberSanadType)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreCandidateInfos() As Table(Of PlanMemberCoreCandidateInfo)
        Get
            Return Me.GetTable(Of PlanMemberCoreCandidateInfo)()
        End Get
    End Property

    Public ReadOnly Property BI_StatHolidays() As Table(Of BI_StatHoliday)
        Get
            Return Me.GetTable(Of BI_StatHoliday)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreActivityRequestTotalListToPays() As Table(Of PlanMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me.GetTable(Of PlanMemberCoreActivityRequestTotalListToPay)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreActivityRequestToPays() As Table(Of PlanMemberCoreActivityRequestToPay)
        Get
            Return Me.GetTable(Of PlanMemberCoreActivityRequestToPay)()
        End Get
    End Property

    Public ReadOnly Property MW_PlanRequestTypes() As Table(Of MW_PlanRequestType)
        Get
            Return Me.GetTable(Of MW_PlanRequestType)()
        End Get
    End Property

    Public ReadOnly Property PlanSettings() As Table(Of PlanSetting)
        Get
            Return Me.GetTable(Of PlanSetting)()
        End Get
    End Property

    Public ReadOnly Property PlanCourses() As Table(Of PlanCourse)
        Get
            Return Me.GetTable(Of PlanCourse)()
        End Get
    End Property

    Public ReadOnly Property GasModulePaymentInfos() As Table(Of GasModulePaymentInfo)
        Get
            Return Me.GetTable(Of GasModulePaymentInfo)()
        End Get
    End Property

    Public ReadOnly Property GasRefoundSanadValues() As Table(Of GasRefoundSanadValue)
        Get
            Return Me.GetTable(Of GasRefoundSanadValue)()
        End Get
    End Property

    Public ReadOnly Property GasModuleForSanads() As Table(Of GasModuleForSanad)
        Get
            Return Me.GetTable(Of GasModuleForSanad)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSpecializationHistories() As Table(Of MemberCoreSpecializationHistory)
        Get
            Return Me.GetTable(Of MemberCoreSpecializationHistory)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSpecializations() As Table(Of MemberCoreSpecialization)
        Get
            Return Me.GetTable(Of MemberCoreSpecialization)()
        End Get
    End Property

    Public ReadOnly Property GasPackageSmsHistories() As Table(Of GasPackageSmsHistory)
        Get
            Return Me.GetTable(Of GasPackageSmsHistory)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivitySanadGasLogs() As Table(Of MemberCoreActivitySanadGasLog)
        Get
            Return Me.GetTable(Of MemberCoreActivitySanadGasLog)()
        End Get
    End Property

    Public ReadOnly Property ControllerContracts() As Table(Of ControllerContract)
        Get
            Return Me.GetTable(Of ControllerContract)()
        End Get
    End Property

    Public ReadOnly Property BI_ProjectReqTypes() As Table(Of BI_ProjectReqType)
        Get
            Return Me.GetTable(Of BI_ProjectReqType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreCondemnationLogs() As Table(Of MemberCoreCondemnationLog)
        Get
            Return Me.GetTable(Of MemberCoreCondemnationLog)()
        End Get
    End Property

    Public ReadOnly Property MunicipalityEvents() As Table(Of MunicipalityEvent)
        Get
            Return Me.GetTable(Of MunicipalityEvent)()
        End Get
    End Property

    Public ReadOnly Property GasModules() As Table(Of GasModule)
        Get
            Return Me.GetTable(Of GasModule)()
        End Get
    End Property

    Public ReadOnly Property BI_RegisterOrganTypes() As Table(Of BI_RegisterOrganType)
        Get
            Return Me.GetTable(Of BI_RegisterOrganType)()
        End Get
    End Property

    Public ReadOnly Property PlanRequests() As Table(Of PlanRequest)
        Get
            Return Me.GetTable(Of PlanRequest)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreStartLogs() As Table(Of GasMemberCoreStartLog)
        Get
            Return Me.GetTable(Of GasMemberCoreStartLog)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberCoreActivitySuppNazers() As Table(Of MW_MemberCoreActivitySuppNazer)
        Get
            Return Me.GetTable(Of MW_MemberCoreActivitySuppNazer)()
        End Get
    End Property

    Public ReadOnly Property DefaultMemberCapacities() As Table(Of DefaultMemberCapacity)
        Get
            Return Me.GetTable(Of DefaultMemberCapacity)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreActivityRequestToPays() As Table(Of GasMemberCoreActivityRequestToPay)
        Get
            Return Me.GetTable(Of GasMemberCoreActivityRequestToPay)()
        End Get
    End Property

    Public ReadOnly Property GasMemberCoreActivityRequestTotalListToPays() As Table(Of GasMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me.GetTable(Of GasMemberCoreActivityRequestTotalListToPay)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDCoffInfos() As Table(Of ProjectNIDCoffInfo)
        Get
            Return Me.GetTable(Of ProjectNIDCoffInfo)()
        End Get
    End Property

    Public ReadOnly Property MW_IsFromCompanies() As Table(Of MW_IsFromCompany)
        Get
            Return Me.GetTable(Of MW_IsFromCompany)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreFiles() As Table(Of MemberCoreFile)
        Get
            Return Me.GetTable(Of MemberCoreFile)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreFileHistories() As Table(Of MemberCoreFileHistory)
        Get
            Return Me.GetTable(Of MemberCoreFileHistory)()
        End Get
    End Property

    Public ReadOnly Property PlanSignitureSettings() As Table(Of PlanSignitureSetting)
        Get
            Return Me.GetTable(Of PlanSignitureSetting)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDExtraMetrajs() As Table(Of ProjectNIDExtraMetraj)
        Get
            Return Me.GetTable(Of ProjectNIDExtraMetraj)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityAgentRules() As Table(Of MemberCoreActivityAgentRule)
        Get
            Return Me.GetTable(Of MemberCoreActivityAgentRule)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityAgents() As Table(Of MemberCoreActivityAgent)
        Get
            Return Me.GetTable(Of MemberCoreActivityAgent)()
        End Get
    End Property

    Public ReadOnly Property MW_PaidMetrajTypes() As Table(Of MW_PaidMetrajType)
        Get
            Return Me.GetTable(Of MW_PaidMetrajType)()
        End Get
    End Property

    Public ReadOnly Property ConditionActivityRequests() As Table(Of ConditionActivityRequest)
        Get
            Return Me.GetTable(Of ConditionActivityRequest)()
        End Get
    End Property

    Public ReadOnly Property PaidProjectNIDInMetrajs() As Table(Of PaidProjectNIDInMetraj)
        Get
            Return Me.GetTable(Of PaidProjectNIDInMetraj)()
        End Get
    End Property

    Public ReadOnly Property PaidProjectNIDInMetrajHistories() As Table(Of PaidProjectNIDInMetrajHistory)
        Get
            Return Me.GetTable(Of PaidProjectNIDInMetrajHistory)()
        End Get
    End Property

    Public ReadOnly Property MemberProfileCourses() As Table(Of MemberProfileCourse)
        Get
            Return Me.GetTable(Of MemberProfileCourse)()
        End Get
    End Property

    Public ReadOnly Property BI_ProfileCourses() As Table(Of BI_ProfileCourse)
        Get
            Return Me.GetTable(Of BI_ProfileCourse)()
        End Get
    End Property

    Public ReadOnly Property MW_ProfileStatuses() As Table(Of MW_ProfileStatuse)
        Get
            Return Me.GetTable(Of MW_ProfileStatuse)()
        End Get
    End Property

    Public ReadOnly Property MemberProfileRequests() As Table(Of MemberProfileRequest)
        Get
            Return Me.GetTable(Of MemberProfileRequest)()
        End Get
    End Property

    Public ReadOnly Property ExceptionProjectNIDForControllers() As Table(Of ExceptionProjectNIDForController)
        Get
            Return Me.GetTable(Of ExceptionProjectNIDForController)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberSanadTariffs() As Table(Of BI_MemberSanadTariff)
        Get
            Return Me.GetTable(Of BI_MemberSanadTariff)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityCandidates() As Table(Of MemberCoreActivityCandidate)
        Get
            Return Me.GetTable(Of MemberCoreActivityCandidate)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreLicenseRequests() As Table(Of MemberCoreLicenseRequest)
        Get
            Return Me.GetTable(Of MemberCoreLicenseRequest)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberCapacities() As Table(Of BI_MemberCapacity)
        Get
            Return Me.GetTable(Of BI_MemberCapacity)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberCapacityHistories() As Table(Of BI_MemberCapacityHistory)
        Get
            Return Me.GetTable(Of BI_MemberCapacityHistory)()
        End Get
    End Property

    Public ReadOnly Property MW_RuleTypeCalcs() As Table(Of MW_RuleTypeCalc)
        Get
            Return Me.GetTable(Of MW_RuleTypeCalc)()
        End Get
    End Property

    Public ReadOnly Property MW_LiceCompanyTypes() As Table(Of MW_LiceCompanyType)
        Get
            Return Me.GetTable(Of MW_LiceCompanyType)()
        End Get
    End Property

    Public ReadOnly Property tblShenasnameSakhtemans() As Table(Of tblShenasnameSakhteman)
        Get
            Return Me.GetTable(Of tblShenasnameSakhteman)()
        End Get
    End Property

    Public ReadOnly Property tblTasavirShenasnameSakhtemans() As Table(Of tblTasavirShenasnameSakhteman)
        Get
            Return Me.GetTable(Of tblTasavirShenasnameSakhteman)()
        End Get
    End Property

    Public ReadOnly Property tblParvandes() As Table(Of tblParvande)
        Get
            Return Me.GetTable(Of tblParvande)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeZamaems() As Table(Of tblParvandeZamaem)
        Get
            Return Me.GetTable(Of tblParvandeZamaem)()
        End Get
    End Property

    Public ReadOnly Property tblSabets() As Table(Of tblSabet)
        Get
            Return Me.GetTable(Of tblSabet)()
        End Get
    End Property

    Public ReadOnly Property tblSabetTypes() As Table(Of tblSabetType)
        Get
            Return Me.GetTable(Of tblSabetType)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeMemaris() As Table(Of tblParvandeMemari)
        Get
            Return Me.GetTable(Of tblParvandeMemari)()
        End Get
    End Property

    ''' <summary>
    ''' tblParvandeMemari1 is a separate entity type from tblParvandeMemari, not another name for
    ''' the same table.
    ''' </summary>
    Public ReadOnly Property tblParvandeMemari1s() As Table(Of tblParvandeMemari1)
        Get
            Return Me.GetTable(Of tblParvandeMemari1)()
        End Get
    End Property

    Public ReadOnly Property tblMoshakhasateKalbodis() As Table(Of tblMoshakhasateKalbodi)
        Get
            Return Me.GetTable(Of tblMoshakhasateKalbodi)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeNiroyeEnsanis() As Table(Of tblParvandeNiroyeEnsani)
        Get
            Return Me.GetTable(Of tblParvandeNiroyeEnsani)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeNiroyeEnsaniKarts() As Table(Of tblParvandeNiroyeEnsaniKart)
        Get
            Return Me.GetTable(Of tblParvandeNiroyeEnsaniKart)()
        End Get
    End Property

    Public ReadOnly Property BI_RuleMultiMemberForNIDs() As Table(Of BI_RuleMultiMemberForNID)
        Get
            Return Me.GetTable(Of BI_RuleMultiMemberForNID)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityFreeRules() As Table(Of MemberCoreActivityFreeRule)
        Get
            Return Me.GetTable(Of MemberCoreActivityFreeRule)()
        End Get
    End Property

    Public ReadOnly Property BaseFormTemplateProjectStatuses() As Table(Of BaseFormTemplateProjectStatuse)
        Get
            Return Me.GetTable(Of BaseFormTemplateProjectStatuse)()
        End Get
    End Property

    Public ReadOnly Property BI_GasUsageTypeTariffs() As Table(Of BI_GasUsageTypeTariff)
        Get
            Return Me.GetTable(Of BI_GasUsageTypeTariff)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDConfirms() As Table(Of ProjectNIDConfirm)
        Get
            Return Me.GetTable(Of ProjectNIDConfirm)()
        End Get
    End Property

    Public ReadOnly Property BI_TaxTariffGroupProjects() As Table(Of BI_TaxTariffGroupProject)
        Get
            Return Me.GetTable(Of BI_TaxTariffGroupProject)()
        End Get
    End Property

    Public ReadOnly Property MW_ComplainantTypes() As Table(Of MW_ComplainantType)
        Get
            Return Me.GetTable(Of MW_ComplainantType)()
        End Get
    End Property

    Public ReadOnly Property MW_ComplainantStatuses() As Table(Of MW_ComplainantStatuse)
        Get
            Return Me.GetTable(Of MW_ComplainantStatuse)()
        End Get
    End Property

    Public ReadOnly Property MW_SessionCourtResultTypes() As Table(Of MW_SessionCourtResultType)
        Get
            Return Me.GetTable(Of MW_SessionCourtResultType)()
        End Get
    End Property

    Public ReadOnly Property MW_ProclamationAcceptions() As Table(Of MW_ProclamationAcception)
        Get
            Return Me.GetTable(Of MW_ProclamationAcception)()
        End Get
    End Property

    Public ReadOnly Property MW_PostComplainants() As Table(Of MW_PostComplainant)
        Get
            Return Me.GetTable(Of MW_PostComplainant)()
        End Get
    End Property

    Public ReadOnly Property OwnerWitnessComplainants() As Table(Of OwnerWitnessComplainant)
        Get
            Return Me.GetTable(Of OwnerWitnessComplainant)()
        End Get
    End Property

    Public ReadOnly Property MW_BaseFormTemplateTypes() As Table(Of MW_BaseFormTemplateType)
        Get
            Return Me.GetTable(Of MW_BaseFormTemplateType)()
        End Get
    End Property

    Public ReadOnly Property BaseFormTemplateTaskCourses() As Table(Of BaseFormTemplateTaskCourse)
        Get
            Return Me.GetTable(Of BaseFormTemplateTaskCourse)()
        End Get
    End Property

    Public ReadOnly Property ESILimitionTaskCourses() As Table(Of ESILimitionTaskCourse)
        Get
            Return Me.GetTable(Of ESILimitionTaskCourse)()
        End Get
    End Property

    Public ReadOnly Property MW_BaseFormTemplateArchives() As Table(Of MW_BaseFormTemplateArchive)
        Get
            Return Me.GetTable(Of MW_BaseFormTemplateArchive)()
        End Get
    End Property

    Public ReadOnly Property ComplainantMemberCoreCollections() As Table(Of ComplainantMemberCoreCollection)
        Get
            Return Me.GetTable(Of ComplainantMemberCoreCollection)()
        End Get
    End Property

    Public ReadOnly Property MemberProfileEvents() As Table(Of MemberProfileEvent)
        Get
            Return Me.GetTable(Of MemberProfileEvent)()
        End Get
    End Property

    Public ReadOnly Property MW_ParamPs() As Table(Of MW_ParamP)
        Get
            Return Me.GetTable(Of MW_ParamP)()
        End Get
    End Property

    Public ReadOnly Property GasLetterNos() As Table(Of GasLetterNo)
        Get
            Return Me.GetTable(Of GasLetterNo)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreProclamations() As Table(Of MemberCoreProclamation)
        Get
            Return Me.GetTable(Of MemberCoreProclamation)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeSazes() As Table(Of tblParvandeSaze)
        Get
            Return Me.GetTable(Of tblParvandeSaze)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeTajhizatTasisats() As Table(Of tblParvandeTajhizatTasisat)
        Get
            Return Me.GetTable(Of tblParvandeTajhizatTasisat)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeAsansors() As Table(Of tblParvandeAsansor)
        Get
            Return Me.GetTable(Of tblParvandeAsansor)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeTajhizatNasbs() As Table(Of tblParvandeTajhizatNasb)
        Get
            Return Me.GetTable(Of tblParvandeTajhizatNasb)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeMoshakhasateHendesis() As Table(Of tblParvandeMoshakhasateHendesi)
        Get
            Return Me.GetTable(Of tblParvandeMoshakhasateHendesi)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeEnsheabats() As Table(Of tblParvandeEnsheabat)
        Get
            Return Me.GetTable(Of tblParvandeEnsheabat)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeArzyabiEjras() As Table(Of tblParvandeArzyabiEjra)
        Get
            Return Me.GetTable(Of tblParvandeArzyabiEjra)()
        End Get
    End Property

    ''' <summary>
    ''' MW_SessionCourtResultType1 is a separate entity type from MW_SessionCourtResultType. Code
    ''' that handles one does not cover the other.
    ''' </summary>
    Public ReadOnly Property MW_SessionCourtResultType1s() As Table(Of MW_SessionCourtResultType1)
        Get
            Return Me.GetTable(Of MW_SessionCourtResultType1)()
        End Get
    End Property

    Public ReadOnly Property BI_ShoppingTypes() As Table(Of BI_ShoppingType)
        Get
            Return Me.GetTable(Of BI_ShoppingType)()
        End Get
    End Property

    Public ReadOnly Property BI_ShoppingGroupOffTypes() As Table(Of BI_ShoppingGroupOffType)
        Get
            Return Me.GetTable(Of BI_ShoppingGroupOffType)()
        End Get
    End Property

    Public ReadOnly Property MW_ShoppingTypes() As Table(Of MW_ShoppingType)
        Get
            Return Me.GetTable(Of MW_ShoppingType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreShoppings() As Table(Of MemberCoreShopping)
        Get
            Return Me.GetTable(Of MemberCoreShopping)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreRents() As Table(Of MemberCoreRent)
        Get
            Return Me.GetTable(Of MemberCoreRent)()
        End Get
    End Property

    Public ReadOnly Property ESIGasLimitionPackages() As Table(Of ESIGasLimitionPackage)
        Get
            Return Me.GetTable(Of ESIGasLimitionPackage)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSoldShoppings() As Table(Of MemberCoreSoldShopping)
        Get
            Return Me.GetTable(Of MemberCoreSoldShopping)()
        End Get
    End Property

    Public ReadOnly Property BI_GasModuleTypeForTwoPounds() As Table(Of BI_GasModuleTypeForTwoPound)
        Get
            Return Me.GetTable(Of BI_GasModuleTypeForTwoPound)()
        End Get
    End Property

    Public ReadOnly Property MW_ModuleCapaCityTwoPounds() As Table(Of MW_ModuleCapaCityTwoPound)
        Get
            Return Me.GetTable(Of MW_ModuleCapaCityTwoPound)()
        End Get
    End Property

    Public ReadOnly Property OwnerGasRequests() As Table(Of OwnerGasRequest)
        Get
            Return Me.GetTable(Of OwnerGasRequest)()
        End Get
    End Property

    Public ReadOnly Property OwnerRequestAgentMemberCoreCollections() As Table(Of OwnerRequestAgentMemberCoreCollection)
        Get
            Return Me.GetTable(Of OwnerRequestAgentMemberCoreCollection)()
        End Get
    End Property

    Public ReadOnly Property MW_GasRequestTwoPoundTypes() As Table(Of MW_GasRequestTwoPoundType)
        Get
            Return Me.GetTable(Of MW_GasRequestTwoPoundType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreLicenses() As Table(Of MemberCoreLicense)
        Get
            Return Me.GetTable(Of MemberCoreLicense)()
        End Get
    End Property

    Public ReadOnly Property MW_PlanLicTypes() As Table(Of MW_PlanLicType)
        Get
            Return Me.GetTable(Of MW_PlanLicType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSpecializationSanadTotals() As Table(Of MemberCoreSpecializationSanadTotal)
        Get
            Return Me.GetTable(Of MemberCoreSpecializationSanadTotal)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberCoreSpecializationSanadTotalTypes() As Table(Of MW_MemberCoreSpecializationSanadTotalType)
        Get
            Return Me.GetTable(Of MW_MemberCoreSpecializationSanadTotalType)()
        End Get
    End Property

    Public ReadOnly Property GasSettings() As Table(Of GasSetting)
        Get
            Return Me.GetTable(Of GasSetting)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityAgentTaskRules() As Table(Of MemberCoreActivityAgentTaskRule)
        Get
            Return Me.GetTable(Of MemberCoreActivityAgentTaskRule)()
        End Get
    End Property

    Public ReadOnly Property OwnerRequestAgentMemberCoreServiceTemplates() As Table(Of OwnerRequestAgentMemberCoreServiceTemplate)
        Get
            Return Me.GetTable(Of OwnerRequestAgentMemberCoreServiceTemplate)()
        End Get
    End Property

    Public ReadOnly Property BI_OwnerRequestAgentServices() As Table(Of BI_OwnerRequestAgentService)
        Get
            Return Me.GetTable(Of BI_OwnerRequestAgentService)()
        End Get
    End Property

    Public ReadOnly Property OwnerRequestAgents() As Table(Of OwnerRequestAgent)
        Get
            Return Me.GetTable(Of OwnerRequestAgent)()
        End Get
    End Property

    Public ReadOnly Property OwnerRequestAgentMemberCoreTemplates() As Table(Of OwnerRequestAgentMemberCoreTemplate)
        Get
            Return Me.GetTable(Of OwnerRequestAgentMemberCoreTemplate)()
        End Get
    End Property

    Public ReadOnly Property GasRequestTwoPounds() As Table(Of GasRequestTwoPound)
        Get
            Return Me.GetTable(Of GasRequestTwoPound)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSpecializationRequests() As Table(Of MemberCoreSpecializationRequest)
        Get
            Return Me.GetTable(Of MemberCoreSpecializationRequest)()
        End Get
    End Property

    Public ReadOnly Property MW_OwnerComplainantTypes() As Table(Of MW_OwnerComplainantType)
        Get
            Return Me.GetTable(Of MW_OwnerComplainantType)()
        End Get
    End Property

    Public ReadOnly Property MW_ComplainantFromReqTypes() As Table(Of MW_ComplainantFromReqType)
        Get
            Return Me.GetTable(Of MW_ComplainantFromReqType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreRequestFromComplainants() As Table(Of MemberCoreRequestFromComplainant)
        Get
            Return Me.GetTable(Of MemberCoreRequestFromComplainant)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberCoreRequestFromComplainantTypes() As Table(Of MW_MemberCoreRequestFromComplainantType)
        Get
            Return Me.GetTable(Of MW_MemberCoreRequestFromComplainantType)()
        End Get
    End Property

    Public ReadOnly Property OwnerComplainantProclamtions() As Table(Of OwnerComplainantProclamtion)
        Get
            Return Me.GetTable(Of OwnerComplainantProclamtion)()
        End Get
    End Property

    Public ReadOnly Property tblParvandeSabtis() As Table(Of tblParvandeSabti)
        Get
            Return Me.GetTable(Of tblParvandeSabti)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDTechBookPageingTemplates() As Table(Of ProjectNIDTechBookPageingTemplate)
        Get
            Return Me.GetTable(Of ProjectNIDTechBookPageingTemplate)()
        End Get
    End Property

    Public ReadOnly Property MW_BookTechFormAnswers() As Table(Of MW_BookTechFormAnswer)
        Get
            Return Me.GetTable(Of MW_BookTechFormAnswer)()
        End Get
    End Property

    Public ReadOnly Property MW_BookTechHasScores() As Table(Of MW_BookTechHasScore)
        Get
            Return Me.GetTable(Of MW_BookTechHasScore)()
        End Get
    End Property

    Public ReadOnly Property BaseBookTechTemplateDetails() As Table(Of BaseBookTechTemplateDetail)
        Get
            Return Me.GetTable(Of BaseBookTechTemplateDetail)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDTechBookLogs() As Table(Of ProjectNIDTechBookLog)
        Get
            Return Me.GetTable(Of ProjectNIDTechBookLog)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreRuleforActivityAgents() As Table(Of MemberCoreRuleforActivityAgent)
        Get
            Return Me.GetTable(Of MemberCoreRuleforActivityAgent)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDGetConfirmFromMemberCoreDetails() As Table(Of ProjectNIDGetConfirmFromMemberCoreDetail)
        Get
            Return Me.GetTable(Of ProjectNIDGetConfirmFromMemberCoreDetail)()
        End Get
    End Property

    Public ReadOnly Property BI_GetConfirmFromMemberCoreTypes() As Table(Of BI_GetConfirmFromMemberCoreType)
        Get
            Return Me.GetTable(Of BI_GetConfirmFromMemberCoreType)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDGetConfirmFromMemberCores() As Table(Of ProjectNIDGetConfirmFromMemberCore)
        Get
            Return Me.GetTable(Of ProjectNIDGetConfirmFromMemberCore)()
        End Get
    End Property

    Public ReadOnly Property MW_AnnouncementTypes() As Table(Of MW_AnnouncementType)
        Get
            Return Me.GetTable(Of MW_AnnouncementType)()
        End Get
    End Property

    Public ReadOnly Property Announcements() As Table(Of Announcement)
        Get
            Return Me.GetTable(Of Announcement)()
        End Get
    End Property

    Public ReadOnly Property MW_SmsStatuses() As Table(Of MW_SmsStatuse)
        Get
            Return Me.GetTable(Of MW_SmsStatuse)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSanadExceptionTemplateRegions() As Table(Of MemberCoreSanadExceptionTemplateRegion)
        Get
            Return Me.GetTable(Of MemberCoreSanadExceptionTemplateRegion)()
        End Get
    End Property

    Public ReadOnly Property ApplicationSettingEvents() As Table(Of ApplicationSettingEvent)
        Get
            Return Me.GetTable(Of ApplicationSettingEvent)()
        End Get
    End Property

    Public ReadOnly Property TemplateRuleForceds() As Table(Of TemplateRuleForced)
        Get
            Return Me.GetTable(Of TemplateRuleForced)()
        End Get
    End Property

    Public ReadOnly Property OwnerMemberDeclares() As Table(Of OwnerMemberDeclare)
        Get
            Return Me.GetTable(Of OwnerMemberDeclare)()
        End Get
    End Property

    Public ReadOnly Property ESIGasLimitionPackageCoffs() As Table(Of ESIGasLimitionPackageCoff)
        Get
            Return Me.GetTable(Of ESIGasLimitionPackageCoff)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSessionCourts() As Table(Of MemberCoreSessionCourt)
        Get
            Return Me.GetTable(Of MemberCoreSessionCourt)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSessionCourtHistories() As Table(Of MemberCoreSessionCourtHistory)
        Get
            Return Me.GetTable(Of MemberCoreSessionCourtHistory)()
        End Get
    End Property

    Public ReadOnly Property OwnerComplainantMemberCores() As Table(Of OwnerComplainantMemberCore)
        Get
            Return Me.GetTable(Of OwnerComplainantMemberCore)()
        End Get
    End Property

    Public ReadOnly Property OwnerProjectFileTemplates() As Table(Of OwnerProjectFileTemplate)
        Get
            Return Me.GetTable(Of OwnerProjectFileTemplate)()
        End Get
    End Property

    Public ReadOnly Property MW_ActionOwnerProjectDraftSettings() As Table(Of MW_ActionOwnerProjectDraftSetting)
        Get
            Return Me.GetTable(Of MW_ActionOwnerProjectDraftSetting)()
        End Get
    End Property

    Public ReadOnly Property OwnerProjectFiles() As Table(Of OwnerProjectFile)
        Get
            Return Me.GetTable(Of OwnerProjectFile)()
        End Get
    End Property

    Public ReadOnly Property OwnerProjectTemplates() As Table(Of OwnerProjectTemplate)
        Get
            Return Me.GetTable(Of OwnerProjectTemplate)()
        End Get
    End Property

    Public ReadOnly Property OwnerProjectDrafts() As Table(Of OwnerProjectDraft)
        Get
            Return Me.GetTable(Of OwnerProjectDraft)()
        End Get
    End Property

    Public ReadOnly Property OwnerProjectDraftSettings() As Table(Of OwnerProjectDraftSetting)
        Get
            Return Me.GetTable(Of OwnerProjectDraftSetting)()
        End Get
    End Property

    Public ReadOnly Property MW_ControllerSelectionTypes() As Table(Of MW_ControllerSelectionType)
        Get
            Return Me.GetTable(Of MW_ControllerSelectionType)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDCopies() As Table(Of ProjectNIDCopy)
        Get
            Return Me.GetTable(Of ProjectNIDCopy)()
        End Get
    End Property

    Public ReadOnly Property BaseBookTechTemplateGroups() As Table(Of BaseBookTechTemplateGroup)
        Get
            Return Me.GetTable(Of BaseBookTechTemplateGroup)()
        End Get
    End Property

    Public ReadOnly Property MW_IsJustOneTimeToSends() As Table(Of MW_IsJustOneTimeToSend)
        Get
            Return Me.GetTable(Of MW_IsJustOneTimeToSend)()
        End Get
    End Property

    Public ReadOnly Property PrerequireBaseFormTemplates() As Table(Of PrerequireBaseFormTemplate)
        Get
            Return Me.GetTable(Of PrerequireBaseFormTemplate)()
        End Get
    End Property

    Public ReadOnly Property MW_ExceptionTaskSuppTypes() As Table(Of MW_ExceptionTaskSuppType)
        Get
            Return Me.GetTable(Of MW_ExceptionTaskSuppType)()
        End Get
    End Property

    Public ReadOnly Property MW_ExceptionTaskMemberCoreSpecializationTypes() As Table(Of MW_ExceptionTaskMemberCoreSpecializationType)
        Get
            Return Me.GetTable(Of MW_ExceptionTaskMemberCoreSpecializationType)()
        End Get
    End Property

    Public ReadOnly Property BookTechFormTitles() As Table(Of BookTechFormTitle)
        Get
            Return Me.GetTable(Of BookTechFormTitle)()
        End Get
    End Property

    Public ReadOnly Property RuleTemplateTasks() As Table(Of RuleTemplateTask)
        Get
            Return Me.GetTable(Of RuleTemplateTask)()
        End Get
    End Property

    Public ReadOnly Property ApplicationSettingEventHistories() As Table(Of ApplicationSettingEventHistory)
        Get
            Return Me.GetTable(Of ApplicationSettingEventHistory)()
        End Get
    End Property

    ''' <summary>
    ''' MW_ProjectTaskByMetraj1 is a separate entity type from MW_ProjectTaskByMetraj, reached
    ''' through its own property.
    ''' </summary>
    Public ReadOnly Property MW_ProjectTaskByMetraj1s() As Table(Of MW_ProjectTaskByMetraj1)
        Get
            Return Me.GetTable(Of MW_ProjectTaskByMetraj1)()
        End Get
    End Property

    Public ReadOnly Property SettingPublicTaskIssues() As Table(Of SettingPublicTaskIssue)
        Get
            Return Me.GetTable(Of SettingPublicTaskIssue)()
        End Get
    End Property

    Public ReadOnly Property BookTechForms() As Table(Of BookTechForm)
        Get
            Return Me.GetTable(Of BookTechForm)()
        End Get
    End Property

    Public ReadOnly Property MW_VisibleControllers() As Table(Of MW_VisibleController)
        Get
            Return Me.GetTable(Of MW_VisibleController)()
        End Get
    End Property

    Public ReadOnly Property OwnerRequestAgentMemberCores() As Table(Of OwnerRequestAgentMemberCore)
        Get
            Return Me.GetTable(Of OwnerRequestAgentMemberCore)()
        End Get
    End Property

    Public ReadOnly Property TemplateRuleForcedCities() As Table(Of TemplateRuleForcedCity)
        Get
            Return Me.GetTable(Of TemplateRuleForcedCity)()
        End Get
    End Property

    Public ReadOnly Property ParamQExpireTimes() As Table(Of ParamQExpireTime)
        Get
            Return Me.GetTable(Of ParamQExpireTime)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreScoreSanads() As Table(Of MemberCoreScoreSanad)
        Get
            Return Me.GetTable(Of MemberCoreScoreSanad)()
        End Get
    End Property

    Public ReadOnly Property CandidateSettingCityDurations() As Table(Of CandidateSettingCityDuration)
        Get
            Return Me.GetTable(Of CandidateSettingCityDuration)()
        End Get
    End Property

    Public ReadOnly Property SettingFormBaseLimitations() As Table(Of SettingFormBaseLimitation)
        Get
            Return Me.GetTable(Of SettingFormBaseLimitation)()
        End Get
    End Property

    Public ReadOnly Property ControllerSettings() As Table(Of ControllerSetting)
        Get
            Return Me.GetTable(Of ControllerSetting)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSessionCourtMemberCoreCollections() As Table(Of MemberCoreSessionCourtMemberCoreCollection)
        Get
            Return Me.GetTable(Of MemberCoreSessionCourtMemberCoreCollection)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSanadExceptionTemplates() As Table(Of MemberCoreSanadExceptionTemplate)
        Get
            Return Me.GetTable(Of MemberCoreSanadExceptionTemplate)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreFloorTypeLicenses() As Table(Of MemberCoreFloorTypeLicense)
        Get
            Return Me.GetTable(Of MemberCoreFloorTypeLicense)()
        End Get
    End Property

    Public ReadOnly Property BI_TariffGroupMembers() As Table(Of BI_TariffGroupMember)
        Get
            Return Me.GetTable(Of BI_TariffGroupMember)()
        End Get
    End Property

    Public ReadOnly Property BI_TariffGroupProjects() As Table(Of BI_TariffGroupProject)
        Get
            Return Me.GetTable(Of BI_TariffGroupProject)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreSpecializationSanads() As Table(Of MemberCoreSpecializationSanad)
        Get
            Return Me.GetTable(Of MemberCoreSpecializationSanad)()
        End Get
    End Property

    Public ReadOnly Property BI_ActivityTariffDates() As Table(Of BI_ActivityTariffDate)
        Get
            Return Me.GetTable(Of BI_ActivityTariffDate)()
        End Get
    End Property

    Public ReadOnly Property MW_TariffGroupProjectTypes() As Table(Of MW_TariffGroupProjectType)
        Get
            Return Me.GetTable(Of MW_TariffGroupProjectType)()
        End Get
    End Property

    ''' <summary>
    ''' The entity type is MemberCoreActivityCach, not the plural form used in the property name.
    ''' </summary>
    Public ReadOnly Property MemberCoreActivityCaches() As Table(Of MemberCoreActivityCach)
        Get
            Return Me.GetTable(Of MemberCoreActivityCach)()
        End Get
    End Property

    Public ReadOnly Property OwnerPlanSettings() As Table(Of OwnerPlanSetting)
        Get
            Return Me.GetTable(Of OwnerPlanSetting)()
        End Get
    End Property

    ''' <summary>
    ''' MW_PlanRefParamSetting1 is a separate entity type from MW_PlanRefParamSetting and has its
    ''' own property.
    ''' </summary>
    Public ReadOnly Property MW_PlanRefParamSetting1s() As Table(Of MW_PlanRefParamSetting1)
        Get
            Return Me.GetTable(Of MW_PlanRefParamSetting1)()
        End Get
    End Property

    Public ReadOnly Property MW_PlanRefToMemberTypes() As Table(Of MW_PlanRefToMemberType)
        Get
            Return Me.GetTable(Of MW_PlanRefToMemberType)()
        End Get
    End Property

    Public ReadOnly Property ESISanadSettings() As Table(Of ESISanadSetting)
        Get
            Return Me.GetTable(Of ESISanadSetting)()
        End Get
    End Property

    Public ReadOnly Property MW_ESISanadSplitTypes() As Table(Of MW_ESISanadSplitType)
        Get
            Return Me.GetTable(Of MW_ESISanadSplitType)()
        End Get
    End Property

    Public ReadOnly Property MW_ESISettingCalcTypes() As Table(Of MW_ESISettingCalcType)
        Get
            Return Me.GetTable(Of MW_ESISettingCalcType)()
        End Get
    End Property

    Public ReadOnly Property MW_ESISettingNextSanadTypes() As Table(Of MW_ESISettingNextSanadType)
        Get
            Return Me.GetTable(Of MW_ESISettingNextSanadType)()
        End Get
    End Property

    Public ReadOnly Property MW_ESISettingPayers() As Table(Of MW_ESISettingPayer)
        Get
            Return Me.GetTable(Of MW_ESISettingPayer)()
        End Get
    End Property

    Public ReadOnly Property ESISanadSettingReqs() As Table(Of ESISanadSettingReq)
        Get
            Return Me.GetTable(Of ESISanadSettingReq)()
        End Get
    End Property

    Public ReadOnly Property Accbankdaramads() As Table(Of Accbankdaramad)
        Get
            Return Me.GetTable(Of Accbankdaramad)()
        End Get
    End Property

    Public ReadOnly Property AccShenaseVarizs() As Table(Of AccShenaseVariz)
        Get
            Return Me.GetTable(Of AccShenaseVariz)()
        End Get
    End Property

    Public ReadOnly Property MW_ACCKindShenases() As Table(Of MW_ACCKindShenase)
        Get
            Return Me.GetTable(Of MW_ACCKindShenase)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberCoreActivitySplitTypes() As Table(Of BI_MemberCoreActivitySplitType)
        Get
            Return Me.GetTable(Of BI_MemberCoreActivitySplitType)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivitySanadSplits() As Table(Of MemberCoreActivitySanadSplit)
        Get
            Return Me.GetTable(Of MemberCoreActivitySanadSplit)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityRequestToPays() As Table(Of MemberCoreActivityRequestToPay)
        Get
            Return Me.GetTable(Of MemberCoreActivityRequestToPay)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityRequestConfirmToPays() As Table(Of MemberCoreActivityRequestConfirmToPay)
        Get
            Return Me.GetTable(Of MemberCoreActivityRequestConfirmToPay)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivities() As Table(Of MemberCoreActivity)
        Get
            Return Me.GetTable(Of MemberCoreActivity)()
        End Get
    End Property

    Public ReadOnly Property OwnerComplainants() As Table(Of OwnerComplainant)
        Get
            Return Me.GetTable(Of OwnerComplainant)()
        End Get
    End Property

    Public ReadOnly Property ESISanadSettingSplits() As Table(Of ESISanadSettingSplit)
        Get
            Return Me.GetTable(Of ESISanadSettingSplit)()
        End Get
    End Property

    Public ReadOnly Property OwnerSanads() As Table(Of OwnerSanad)
        Get
            Return Me.GetTable(Of OwnerSanad)()
        End Get
    End Property

    Public ReadOnly Property GasLightingTypeCollections() As Table(Of GasLightingTypeCollection)
        Get
            Return Me.GetTable(Of GasLightingTypeCollection)()
        End Get
    End Property

    Public ReadOnly Property ESILogs() As Table(Of ESILog)
        Get
            Return Me.GetTable(Of ESILog)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreCandidateInfoV2s() As Table(Of PlanMemberCoreCandidateInfoV2)
        Get
            Return Me.GetTable(Of PlanMemberCoreCandidateInfoV2)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberCorePricingAccupeds() As Table(Of MW_MemberCorePricingAccuped)
        Get
            Return Me.GetTable(Of MW_MemberCorePricingAccuped)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreShoppingPricings() As Table(Of MemberCoreShoppingPricing)
        Get
            Return Me.GetTable(Of MemberCoreShoppingPricing)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgentControllers() As Table(Of PersonelAgentController)
        Get
            Return Me.GetTable(Of PersonelAgentController)()
        End Get
    End Property

    Public ReadOnly Property PersonelAgentControllerHistories() As Table(Of PersonelAgentControllerHistory)
        Get
            Return Me.GetTable(Of PersonelAgentControllerHistory)()
        End Get
    End Property

    Public ReadOnly Property MemberProfiles() As Table(Of MemberProfile)
        Get
            Return Me.GetTable(Of MemberProfile)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreScoreSanads() As Table(Of PlanMemberCoreScoreSanad)
        Get
            Return Me.GetTable(Of PlanMemberCoreScoreSanad)()
        End Get
    End Property

    Public ReadOnly Property PlanMemberCoreStarts() As Table(Of PlanMemberCoreStart)
        Get
            Return Me.GetTable(Of PlanMemberCoreStart)()
        End Get
    End Property

    Public ReadOnly Property BI_EducationFields() As Table(Of BI_EducationField)
        Get
            Return Me.GetTable(Of BI_EducationField)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreEducationLogs() As Table(Of MemberCoreEducationLog)
        Get
            Return Me.GetTable(Of MemberCoreEducationLog)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreStartByMW_MemberTasks() As Table(Of MemberCoreStartByMW_MemberTask)
        Get
            Return Me.GetTable(Of MemberCoreStartByMW_MemberTask)()
        End Get
    End Property

    Public ReadOnly Property TaskTemplateByProjectLicTypes() As Table(Of TaskTemplateByProjectLicType)
        Get
            Return Me.GetTable(Of TaskTemplateByProjectLicType)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDContracts() As Table(Of ProjectNIDContract)
        Get
            Return Me.GetTable(Of ProjectNIDContract)()
        End Get
    End Property

    Public ReadOnly Property BI_UnValidProjectNIDReasons() As Table(Of BI_UnValidProjectNIDReason)
        Get
            Return Me.GetTable(Of BI_UnValidProjectNIDReason)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDUnValidLogs() As Table(Of ProjectNIDUnValidLog)
        Get
            Return Me.GetTable(Of ProjectNIDUnValidLog)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreForms() As Table(Of MemberCoreForm)
        Get
            Return Me.GetTable(Of MemberCoreForm)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDs() As Table(Of ProjectNID)
        Get
            Return Me.GetTable(Of ProjectNID)()
        End Get
    End Property

    Public ReadOnly Property OzvHogugiLabKinds() As Table(Of OzvHogugiLabKind)
        Get
            Return Me.GetTable(Of OzvHogugiLabKind)()
        End Get
    End Property

    Public ReadOnly Property MW_OzvHogugiLabTypes() As Table(Of MW_OzvHogugiLabType)
        Get
            Return Me.GetTable(Of MW_OzvHogugiLabType)()
        End Get
    End Property

    Public ReadOnly Property Sys_Madraks() As Table(Of Sys_Madrak)
        Get
            Return Me.GetTable(Of Sys_Madrak)()
        End Get
    End Property

    Public ReadOnly Property OwnerProjects() As Table(Of OwnerProject)
        Get
            Return Me.GetTable(Of OwnerProject)()
        End Get
    End Property

    Public ReadOnly Property BI_OwnerProjectLicTypes() As Table(Of BI_OwnerProjectLicType)
        Get
            Return Me.GetTable(Of BI_OwnerProjectLicType)()
        End Get
    End Property

    Public ReadOnly Property ProjectNIDOprationFinals() As Table(Of ProjectNIDOprationFinal)
        Get
            Return Me.GetTable(Of ProjectNIDOprationFinal)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreCandidateInfos() As Table(Of MemberCoreCandidateInfo)
        Get
            Return Me.GetTable(Of MemberCoreCandidateInfo)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreProperties() As Table(Of MemberCoreProperty)
        Get
            Return Me.GetTable(Of MemberCoreProperty)()
        End Get
    End Property

    Public ReadOnly Property MW_MemberCorePropertyTypes() As Table(Of MW_MemberCorePropertyType)
        Get
            Return Me.GetTable(Of MW_MemberCorePropertyType)()
        End Get
    End Property

    Public ReadOnly Property OzvHogugiLabs() As Table(Of OzvHogugiLab)
        Get
            Return Me.GetTable(Of OzvHogugiLab)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreInfos() As Table(Of MemberCoreInfo)
        Get
            Return Me.GetTable(Of MemberCoreInfo)()
        End Get
    End Property

    Public ReadOnly Property BI_MemberCoreCompanyTypeResponsibilities() As Table(Of BI_MemberCoreCompanyTypeResponsibility)
        Get
            Return Me.GetTable(Of BI_MemberCoreCompanyTypeResponsibility)()
        End Get
    End Property

    Public ReadOnly Property BI_ProjectLicTypes() As Table(Of BI_ProjectLicType)
        Get
            Return Me.GetTable(Of BI_ProjectLicType)()
        End Get
    End Property

    Public ReadOnly Property MW_ProjectLICTypes() As Table(Of MW_ProjectLICType)
        Get
            Return Me.GetTable(Of MW_ProjectLICType)()
        End Get
    End Property

    Public ReadOnly Property MemberCores() As Table(Of MemberCore)
        Get
            Return Me.GetTable(Of MemberCore)()
        End Get
    End Property

    Public ReadOnly Property GasPackages() As Table(Of GasPackage)
        Get
            Return Me.GetTable(Of GasPackage)()
        End Get
    End Property

    Public ReadOnly Property AgentSettings() As Table(Of AgentSetting)
        Get
            Return Me.GetTable(Of AgentSetting)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivitySanads() As Table(Of MemberCoreActivitySanad)
        Get
            Return Me.GetTable(Of MemberCoreActivitySanad)()
        End Get
    End Property

    Public ReadOnly Property MemberCoreActivityRequests() As Table(Of MemberCoreActivityRequest)
        Get
            Return Me.GetTable(Of MemberCoreActivityRequest)()
        End Get
    End Property

    Public ReadOnly Property CityInformationNeighbors() As Table(Of CityInformationNeighbor)
        Get
            Return Me.GetTable(Of CityInformationNeighbor)()
        End Get
    End Property

    Public ReadOnly Property BaseFormTemplateSettings() As Table(Of BaseFormTemplateSetting)
        Get
            Return Me.GetTable(Of BaseFormTemplateSetting)()
        End Get
    End Property

    Public ReadOnly Property CityCollectionForTasks() As Table(Of CityCollectionForTask)
        Get
            Return Me.GetTable(Of CityCollectionForTask)()
        End Get
    End Property

    Public ReadOnly Property OwnerPlanRequests() As Table(Of OwnerPlanRequest)
        Get
            Return Me.GetTable(Of OwnerPlanRequest)()
        End Get
    End Property

    Public ReadOnly Property BaseFormTemplates() As Table(Of BaseFormTemplate)
        Get
            Return Me.GetTable(Of BaseFormTemplate)()
        End Get
    End Property

    ''' <summary>
    ''' Maps this method to the database routine dbo.GetExtendedProperty. IsComposable is not set,
    ''' so LINQ to SQL runs it as a stored procedure call and not inside a composed query. The
    ''' parameter names and VarChar sizes in the attributes must match the routine's signature.
    ''' </summary>
    <FunctionAttribute(Name:="dbo.GetExtendedProperty")> _
    Public Function GetExtendedProperty(<ParameterAttribute(Name:="Owner", DbType:="VarChar(250)")> ByVal owner As String, <ParameterAttribute(Name:="TableName", DbType:="VarChar(250)")> ByVal tableName As String, <ParameterAttribute(Name:="FieldName", DbType:="VarChar(150)")> ByVal fieldName As String) As ISingleResult(Of GetExtendedPropertyResult)
        ' ExecuteMethodCall reads the mapping attributes from the MethodInfo it receives and binds
        ' the values by position. The arguments must therefore stay in the same order as the
        ' method's parameters. GetCurrentMethod must be called in this method's own body, because
        ' moving the call into a helper would hand over the helper's metadata instead. A Nothing
        ' argument is sent as a database null.
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), owner, tableName, fieldName)
        ' The result is a single forward-only result set mapped to GetExtendedPropertyResult. It
        ' can be enumerated only once, so copy it to a list if it is needed twice. Enumerate it
        ' before this context is disposed.
        Return CType(result.ReturnValue, ISingleResult(Of GetExtendedPropertyResult))
    End Function

End Class
