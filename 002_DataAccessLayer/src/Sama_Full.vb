' Maps each row of the table dbo.Sama_Full onto an object that LINQ to SQL can materialize. Every
' column is a private backing field paired with a public property. The property's Column attribute
' names that field as Storage, so a DataContext loading a row fills the fields directly, while
' other code reads and writes through the properties. Every setter compares the incoming value
' with the stored one and assigns only on a difference, and no change notification is raised. The
' class therefore keeps no state beyond its own fields and needs no particular call order. No
' member carries IsPrimaryKey, so LINQ to SQL treats the type as read-only: it can be queried, but
' inserts, updates and deletes through a DataContext are refused.
Imports System.Data.Linq.Mapping

''' <summary>
''' The Table attribute binds the class to dbo.Sama_Full. LINQ to SQL builds its SELECT list only
''' from members that carry a Column attribute, so any property added later without one is invisible
''' to queries and never filled from the database.
''' </summary>
<Table(Name:="dbo.Sama_Full")> _
Public Class Sama_Full

    ''' <summary>
    ''' This is a non-nullable Integer, so a new instance starts with 0 here, and every other field
    ''' starts as Nothing. It backs the only column declared NOT NULL in the class, so a row whose
    ''' ID is NULL cannot be materialized into it, rather than coming back as Nothing.
    ''' </summary>
    Private _ID As Integer

    ''' <summary>
    ''' Each backing field from here down is written directly by LINQ to SQL when a row is loaded,
    ''' because its property's Column attribute names it as Storage. The comparison logic in the
    ''' setters therefore runs only for assignments made by application code, never for values read
    ''' from the database.
    ''' </summary>
    Private _نام As String

    Private _نام_خانوادگي As String

    Private _نام_پدر As String

    Private _مدرك As String

    Private _رشته As String

    Private _strControllerCode As String

    Private _strNationalNo As String

    Private _ش_ش As String

    ''' <summary>
    ''' This field and _تاريخ_عضويت are the only members mapped to a DateTime column, so they are
    ''' the only ones typed Date?. Every other column in the class is either text or one of the
    ''' integer or decimal types below. Nothing here stands for SQL NULL.
    ''' </summary>
    Private _اعتبار_عضويت As Date?

    Private _تاريخ_عضويت As Date?

    Private _نام_لاتين As String

    Private _نام_خانوادگي_لاتين As String

    Private _محل_تولد As String

    Private _مذهب As String

    Private _دين As String

    Private _مليت As String

    Private _ايميل As String

    Private _Field18 As String

    Private _وضعيت_تاهل As String

    Private _محل_صدور As String

    Private _عضويت_در_دفتر_نمايندگي As String

    Private _دفتر_نمايندگي As String

    Private _وضعيت_نظام_وظيفه As String

    Private _تلفن_محل_سكونت As String

    Private _تلفن_همراه As String

    Private _جنسيت As String

    Private _سريال_شناسنامه As String

    Private _شهر_محل_سكونت As String

    Private _كد_پستي_محل_سكونت As String

    Private _محل_سكونت As String

    Private _آخرين_مدرك_تحصيلي As String

    Private _رشته_اخرين_مدرك_تحصيلي As String

    Private _گرايش_آخرين_مدرك_تحصيلي As String

    Private _نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي As String

    Private _Field35 As String

    Private _موسسه_اموزشي As String

    Private _تاريخ_شروع_تحصيل As String

    Private _تاريخ_اخذ_مدرك As String

    Private _strControllerCode1 As String

    Private _Expr1 As String

    Private _strControllerName As String

    Private _strControllerFamilly As String

    Private _strControllerFatherName As String

    Private _dBirthDate As String

    Private _strIDCardNo As String

    ''' <summary>
    ''' The nullable numeric fields from here on (Byte?, Integer?, Short?, Decimal?) let a NULL
    ''' column arrive as Nothing rather than 0. Code reading them must check HasValue or compare
    ''' with Nothing before using .Value, or it will throw on rows where the column is NULL.
    ''' </summary>
    Private _tnStudyGraduate As Byte?

    Private _strOwnerGraduate As String

    Private _nStudyPlace As Integer?

    Private _strStudyPlace As String

    Private _snUsiversityTypeCode As Short?

    Private _strUsiversityTypeName As String

    Private _snUsiversityType As Short?

    Private _strUsiversityType As String

    Private _dStudyLicence As String

    Private _strTelePhone As String

    Private _strAddress As String

    Private _strJobAgreement As String

    Private _dBroadJobAggr As String

    Private _dTamdidJobAggr As String

    Private _dEndJobAggr As String

    Private _strEnterID As String

    Private _strSignNo As String

    Private _strBusinessNo As String

    Private _nStudyField As Integer?

    Private _strEmailAddr As String

    Private _BTransfer As Short?

    Private _dTransferDate As String

    Private _StrTransferPlace As String

    Private _snSexuality As Short?

    Private _strSexuality As String

    Private _strNationality As String

    Private _snExpert As Short?

    Private _strExpert As String

    Private _dDeathDate As String

    Private _snMilitaryDuty As Short?

    Private _strMilitaryDuty As String

    Private _snMarried As Short?

    Private _strMarried As String

    Private _strBirthPlace As String

    Private _strExportationPlace As String

    Private _Expr2 As String

    Private _strWorkAddress As String

    Private _strWorkTellNo As String

    Private _strMobileNo As String

    Private _strTownCode As String

    Private _dMemberShipDate As String

    Private _bDocVerification As Short?

    Private _strDocLetterNo As String

    Private _dDocLetterDate As String

    ''' <summary>
    ''' This is the single Decimal field in the class. Its column type Decimal(18,2) allows at most
    ''' 16 digits before the decimal point and 2 after, so values read back carry no more than two
    ''' fractional digits.
    ''' </summary>
    Private _nAbonnePrice As Decimal?

    Private _strFicheNo As String

    Private _dAbonneExtendDate As String

    Private _dAbonneValidDate As String

    Private _snTransferType As Short?

    Private _strTransferType As String

    Private _strTransLetterNo As String

    Private _dTransLetterDate As String

    Private _snJobAggreementType As Short?

    Private _strJobAggreementType As String

    Private _tnJobSeriation As Byte?

    Private _snJobExportBase As Short?

    Private _strJobExportBase As String

    Private _bMemberShip As Short?

    Private _snPayYear As Short?

    Private _bExportCard As Short?

    Private _dExportDate As String

    Private _dValidDateCard As String

    Private _bTopDegree As Short?

    ''' <summary>
    ''' Typed Integer? because its column is Int. Other members whose names begin with b are Short?
    ''' over SmallInt, so code that moves values between them must allow for this wider range.
    ''' </summary>
    Private _bIsBase As Integer?

    Private _nBaseFieldCode As String

    Private _strMembershipYear As String

    Private _bDutyCard As Short?

    Private _NIDPrivacyCityFrom As Integer?

    Private _strPrivacyCityNameFrom As String

    Private _snPrivacyCodeFrom As Short?

    Private _strPrivacyNameFrom As String

    Private _NIDPrivacyCityTo As Integer?

    Private _strPrivacyCityNameTo As String

    Private _snPrivacyCodeTo As Short?

    Private _strPrivacyNameTo As String

    Private _strOrganDabirNo As String

    Private _dOrganDate As String

    Private _strIsBase As String

    Private _bIsDead As Short?

    Private _bDeleted As Short?

    Private _snParvandehStatus As Short?

    Private _strParvandehStatus As String

    Private _NIDPrivacyCityHome As Integer?

    Private _NIDPrivacyCityWork As Integer?

    Private _snAgencyCode As Short?

    Private _dChangeContactAddress As String

    Private _dFileStatus As String

    Private _strStudyFieldBaseName As String

    Private _strStudyField As String

    Private _StrControllerAbility As String

    Private _strControllerDegree As String

    Private _snDegreeCode As String

    ''' <summary>
    ''' _N, _T and _E are the only fields whose columns are NVarChar(1). The column can hold at most
    ''' one character, although the field itself accepts any string or Nothing.
    ''' </summary>
    Private _N As String

    Private _T As String

    Private _E As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create one instance per result row
    ''' before it writes the Storage fields. MyBase.New only runs Object's constructor, so no field
    ''' is initialized beyond its type's default.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The Column attribute gives neither IsPrimaryKey nor IsDbGenerated. LINQ to SQL therefore
    ''' does not use ID to recognize the same row across queries, and it never reads ID back from
    ''' the database after a write. The DbType text also states the column as NOT NULL, which
    ''' matches the non-nullable Integer property.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="Int NOT NULL")> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Integers are compared with = before assigning. For example, setting 5 when _ID
            ' already holds 5 skips the write, and setting 6 replaces it. Because no change event
            ' is raised, the guard only avoids a redundant store and has no other observable
            ' effect.
            If ((Me._ID = value)  _
                        = false) Then
                Me._ID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' With no Name argument, LINQ to SQL uses the property name itself as the column name when it
    ''' builds SQL. Renaming this property therefore changes the column it asks for, unless a Name
    ''' argument is added that keeps the old column name.
    ''' </summary>
    <Column(Storage:="_نام", DbType:="NVarChar(MAX)")> _
    Public Property نام() As String
        Get
            Return Me._نام
        End Get
        Set
            ' String.Equals(a, b) here is the shared ordinal, case-sensitive overload, and it
            ' accepts Nothing on either side. Nothing versus Nothing counts as equal and skips the
            ' write. An empty string versus Nothing counts as different, so assigning "" replaces
            ' Nothing. "abc" versus "ABC" also differ, so a change of case alone is stored.
            If (String.Equals(Me._نام, value) = false) Then
                Me._نام = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Name argument carries the column's real name, which contains a space, while the property
    ''' name uses an underscore in its place. The two are linked only through this attribute, so
    ''' renaming the property leaves the mapped column unchanged, and editing Name changes the
    ''' column without touching the property.
    ''' </summary>
    <Column(Name:="[نام خانوادگي]", Storage:="_نام_خانوادگي", DbType:="NVarChar(MAX)")> _
    Public Property نام_خانوادگي() As String
        Get
            Return Me._نام_خانوادگي
        End Get
        Set
            If (String.Equals(Me._نام_خانوادگي, value) = false) Then
                Me._نام_خانوادگي = value
            End If
        End Set
    End Property

    <Column(Name:="[نام پدر]", Storage:="_نام_پدر", DbType:="NVarChar(MAX)")> _
    Public Property نام_پدر() As String
        Get
            Return Me._نام_پدر
        End Get
        Set
            If (String.Equals(Me._نام_پدر, value) = false) Then
                Me._نام_پدر = value
            End If
        End Set
    End Property

    <Column(Storage:="_مدرك", DbType:="NVarChar(MAX)")> _
    Public Property مدرك() As String
        Get
            Return Me._مدرك
        End Get
        Set
            If (String.Equals(Me._مدرك, value) = false) Then
                Me._مدرك = value
            End If
        End Set
    End Property

    <Column(Storage:="_رشته", DbType:="NVarChar(MAX)")> _
    Public Property رشته() As String
        Get
            Return Me._رشته
        End Get
        Set
            If (String.Equals(Me._رشته, value) = false) Then
                Me._رشته = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Storage string must name an existing field of this class exactly. LINQ to SQL resolves
    ''' it by reflection when it builds the mapping, and a misspelt Storage value makes building the
    ''' mapping fail, not only the one property.
    ''' </summary>
    <Column(Storage:="_strControllerCode", DbType:="NVarChar(MAX)")> _
    Public Property strControllerCode() As String
        Get
            Return Me._strControllerCode
        End Get
        Set
            If (String.Equals(Me._strControllerCode, value) = false) Then
                Me._strControllerCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_strNationalNo", DbType:="NVarChar(MAX)")> _
    Public Property strNationalNo() As String
        Get
            Return Me._strNationalNo
        End Get
        Set
            If (String.Equals(Me._strNationalNo, value) = false) Then
                Me._strNationalNo = value
            End If
        End Set
    End Property

    <Column(Name:="[ش ش]", Storage:="_ش_ش", DbType:="NVarChar(MAX)")> _
    Public Property ش_ش() As String
        Get
            Return Me._ش_ش
        End Get
        Set
            If (String.Equals(Me._ش_ش, value) = false) Then
                Me._ش_ش = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server's DateTime range is narrower than that of the .NET Date type, so dates near
    ''' Date.MinValue cannot be carried in this column. Values read back also carry DateTime's
    ''' precision of roughly three milliseconds. Nothing maps to NULL, so an unset date should be
    ''' left as Nothing rather than given a default Date.
    ''' </summary>
    <Column(Name:="[اعتبار عضويت]", Storage:="_اعتبار_عضويت", DbType:="DateTime")> _
    Public Property اعتبار_عضويت() As Date?
        Get
            Return Me._اعتبار_عضويت
        End Get
        Set
            ' Nullable Equals returns True when both sides are Nothing. When only one side has a
            ' value, it returns False. When both have values, it compares the full Date including
            ' the time of day down to ticks, so two values on the same day that differ by one
            ' second are treated as different and the new one is stored.
            If (Me._اعتبار_عضويت.Equals(value) = false) Then
                Me._اعتبار_عضويت = value
            End If
        End Set
    End Property

    <Column(Name:="[تاريخ عضويت]", Storage:="_تاريخ_عضويت", DbType:="DateTime")> _
    Public Property تاريخ_عضويت() As Date?
        Get
            Return Me._تاريخ_عضويت
        End Get
        Set
            ' Clearing works the same way: assigning Nothing over a stored date makes Equals
            ' return False, so the field becomes Nothing. Assigning a date over Nothing is
            ' likewise stored. Only an identical value, or Nothing over Nothing, skips the write.
            If (Me._تاريخ_عضويت.Equals(value) = false) Then
                Me._تاريخ_عضويت = value
            End If
        End Set
    End Property

    <Column(Name:="[نام لاتين]", Storage:="_نام_لاتين", DbType:="NVarChar(MAX)")> _
    Public Property نام_لاتين() As String
        Get
            Return Me._نام_لاتين
        End Get
        Set
            If (String.Equals(Me._نام_لاتين, value) = false) Then
                Me._نام_لاتين = value
            End If
        End Set
    End Property

    <Column(Name:="[نام خانوادگي لاتين]", Storage:="_نام_خانوادگي_لاتين", DbType:="NVarChar(MAX)")> _
    Public Property نام_خانوادگي_لاتين() As String
        Get
            Return Me._نام_خانوادگي_لاتين
        End Get
        Set
            If (String.Equals(Me._نام_خانوادگي_لاتين, value) = false) Then
                Me._نام_خانوادگي_لاتين = value
            End If
        End Set
    End Property

    <Column(Name:="[محل تولد]", Storage:="_محل_تولد", DbType:="NVarChar(MAX)")> _
    Public Property محل_تولد() As String
        Get
            Return Me._محل_تولد
        End Get
        Set
            If (String.Equals(Me._محل_تولد, value) = false) Then
                Me._محل_تولد = value
            End If
        End Set
    End Property

    <Column(Storage:="_مذهب", DbType:="NVarChar(MAX)")> _
    Public Property مذهب() As String
        Get
            Return Me._مذهب
        End Get
        Set
            If (String.Equals(Me._مذهب, value) = false) Then
                Me._مذهب = value
            End If
        End Set
    End Property

    <Column(Storage:="_دين", DbType:="NVarChar(MAX)")> _
    Public Property دين() As String
        Get
            Return Me._دين
        End Get
        Set
            If (String.Equals(Me._دين, value) = false) Then
                Me._دين = value
            End If
        End Set
    End Property

    <Column(Storage:="_مليت", DbType:="NVarChar(MAX)")> _
    Public Property مليت() As String
        Get
            Return Me._مليت
        End Get
        Set
            If (String.Equals(Me._مليت, value) = false) Then
                Me._مليت = value
            End If
        End Set
    End Property

    <Column(Storage:="_ايميل", DbType:="NVarChar(MAX)")> _
    Public Property ايميل() As String
        Get
            Return Me._ايميل
        End Get
        Set
            If (String.Equals(Me._ايميل, value) = false) Then
                Me._ايميل = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This attribute has no Name argument, so the generated SELECT asks for a column called
    ''' Field18 exactly. A query over this class fails at execution if dbo.Sama_Full has no column
    ''' of that name.
    ''' </summary>
    <Column(Storage:="_Field18", DbType:="NVarChar(MAX)")> _
    Public Property Field18() As String
        Get
            Return Me._Field18
        End Get
        Set
            If (String.Equals(Me._Field18, value) = false) Then
                Me._Field18 = value
            End If
        End Set
    End Property

    <Column(Name:="[وضعيت تاهل]", Storage:="_وضعيت_تاهل", DbType:="NVarChar(MAX)")> _
    Public Property وضعيت_تاهل() As String
        Get
            Return Me._وضعيت_تاهل
        End Get
        Set
            If (String.Equals(Me._وضعيت_تاهل, value) = false) Then
                Me._وضعيت_تاهل = value
            End If
        End Set
    End Property

    <Column(Name:="[محل صدور]", Storage:="_محل_صدور", DbType:="NVarChar(MAX)")> _
    Public Property محل_صدور() As String
        Get
            Return Me._محل_صدور
        End Get
        Set
            If (String.Equals(Me._محل_صدور, value) = false) Then
                Me._محل_صدور = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each space in the real column name becomes one underscore in the property name; this
    ''' column's name has three spaces and the property has three underscores. That correspondence
    ''' is only a convention, because LINQ to SQL uses the Name argument and ignores the property
    ''' name when Name is given.
    ''' </summary>
    <Column(Name:="[عضويت در دفتر نمايندگي]", Storage:="_عضويت_در_دفتر_نمايندگي", DbType:="NVarChar(MAX)")> _
    Public Property عضويت_در_دفتر_نمايندگي() As String
        Get
            Return Me._عضويت_در_دفتر_نمايندگي
        End Get
        Set
            If (String.Equals(Me._عضويت_در_دفتر_نمايندگي, value) = false) Then
                Me._عضويت_در_دفتر_نمايندگي = value
            End If
        End Set
    End Property

    <Column(Name:="[دفتر نمايندگي]", Storage:="_دفتر_نمايندگي", DbType:="NVarChar(MAX)")> _
    Public Property دفتر_نمايندگي() As String
        Get
            Return Me._دفتر_نمايندگي
        End Get
        Set
            If (String.Equals(Me._دفتر_نمايندگي, value) = false) Then
                Me._دفتر_نمايندگي = value
            End If
        End Set
    End Property

    <Column(Name:="[وضعيت نظام وظيفه]", Storage:="_وضعيت_نظام_وظيفه", DbType:="NVarChar(MAX)")> _
    Public Property وضعيت_نظام_وظيفه() As String
        Get
            Return Me._وضعيت_نظام_وظيفه
        End Get
        Set
            If (String.Equals(Me._وضعيت_نظام_وظيفه, value) = false) Then
                Me._وضعيت_نظام_وظيفه = value
            End If
        End Set
    End Property

    <Column(Name:="[تلفن محل سكونت]", Storage:="_تلفن_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property تلفن_محل_سكونت() As String
        Get
            Return Me._تلفن_محل_سكونت
        End Get
        Set
            If (String.Equals(Me._تلفن_محل_سكونت, value) = false) Then
                Me._تلفن_محل_سكونت = value
            End If
        End Set
    End Property

    <Column(Name:="[تلفن همراه]", Storage:="_تلفن_همراه", DbType:="NVarChar(MAX)")> _
    Public Property تلفن_همراه() As String
        Get
            Return Me._تلفن_همراه
        End Get
        Set
            If (String.Equals(Me._تلفن_همراه, value) = false) Then
                Me._تلفن_همراه = value
            End If
        End Set
    End Property

    <Column(Storage:="_جنسيت", DbType:="NVarChar(MAX)")> _
    Public Property جنسيت() As String
        Get
            Return Me._جنسيت
        End Get
        Set
            If (String.Equals(Me._جنسيت, value) = false) Then
                Me._جنسيت = value
            End If
        End Set
    End Property

    <Column(Name:="[سريال شناسنامه]", Storage:="_سريال_شناسنامه", DbType:="NVarChar(MAX)")> _
    Public Property سريال_شناسنامه() As String
        Get
            Return Me._سريال_شناسنامه
        End Get
        Set
            If (String.Equals(Me._سريال_شناسنامه, value) = false) Then
                Me._سريال_شناسنامه = value
            End If
        End Set
    End Property

    <Column(Name:="[شهر محل سكونت]", Storage:="_شهر_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property شهر_محل_سكونت() As String
        Get
            Return Me._شهر_محل_سكونت
        End Get
        Set
            If (String.Equals(Me._شهر_محل_سكونت, value) = false) Then
                Me._شهر_محل_سكونت = value
            End If
        End Set
    End Property

    <Column(Name:="[كد پستي محل سكونت]", Storage:="_كد_پستي_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property كد_پستي_محل_سكونت() As String
        Get
            Return Me._كد_پستي_محل_سكونت
        End Get
        Set
            If (String.Equals(Me._كد_پستي_محل_سكونت, value) = false) Then
                Me._كد_پستي_محل_سكونت = value
            End If
        End Set
    End Property

    <Column(Name:="[محل سكونت]", Storage:="_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property محل_سكونت() As String
        Get
            Return Me._محل_سكونت
        End Get
        Set
            If (String.Equals(Me._محل_سكونت, value) = false) Then
                Me._محل_سكونت = value
            End If
        End Set
    End Property

    <Column(Name:="[آخرين مدرك تحصيلي]", Storage:="_آخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property آخرين_مدرك_تحصيلي() As String
        Get
            Return Me._آخرين_مدرك_تحصيلي
        End Get
        Set
            If (String.Equals(Me._آخرين_مدرك_تحصيلي, value) = false) Then
                Me._آخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    <Column(Name:="[رشته اخرين مدرك تحصيلي]", Storage:="_رشته_اخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property رشته_اخرين_مدرك_تحصيلي() As String
        Get
            Return Me._رشته_اخرين_مدرك_تحصيلي
        End Get
        Set
            If (String.Equals(Me._رشته_اخرين_مدرك_تحصيلي, value) = false) Then
                Me._رشته_اخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    <Column(Name:="[گرايش آخرين مدرك تحصيلي]", Storage:="_گرايش_آخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property گرايش_آخرين_مدرك_تحصيلي() As String
        Get
            Return Me._گرايش_آخرين_مدرك_تحصيلي
        End Get
        Set
            If (String.Equals(Me._گرايش_آخرين_مدرك_تحصيلي, value) = false) Then
                Me._گرايش_آخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) sets no practical length limit on the column, and this setter checks no length
    ''' either. A string of any size is kept as given, including leading or trailing spaces, which
    ''' count as differences in the equality test.
    ''' </summary>
    <Column(Name:="[نام دانشگاه اخذ آخرين مدرك تحصيلي]", Storage:="_نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي() As String
        Get
            Return Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي
        End Get
        Set
            If (String.Equals(Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي, value) = false) Then
                Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    <Column(Storage:="_Field35", DbType:="NVarChar(MAX)")> _
    Public Property Field35() As String
        Get
            Return Me._Field35
        End Get
        Set
            If (String.Equals(Me._Field35, value) = false) Then
                Me._Field35 = value
            End If
        End Set
    End Property

    <Column(Name:="[موسسه اموزشي]", Storage:="_موسسه_اموزشي", DbType:="NVarChar(MAX)")> _
    Public Property موسسه_اموزشي() As String
        Get
            Return Me._موسسه_اموزشي
        End Get
        Set
            If (String.Equals(Me._موسسه_اموزشي, value) = false) Then
                Me._موسسه_اموزشي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is mapped to text, so whatever it holds comes back verbatim, with no parsing or
    ''' validation. Sorting or comparing it in a query follows string rules: for example "10" sorts
    ''' before "9", because the comparison is character by character.
    ''' </summary>
    <Column(Name:="[تاريخ شروع تحصيل]", Storage:="_تاريخ_شروع_تحصيل", DbType:="NVarChar(MAX)")> _
    Public Property تاريخ_شروع_تحصيل() As String
        Get
            Return Me._تاريخ_شروع_تحصيل
        End Get
        Set
            If (String.Equals(Me._تاريخ_شروع_تحصيل, value) = false) Then
                Me._تاريخ_شروع_تحصيل = value
            End If
        End Set
    End Property

    <Column(Name:="[تاريخ اخذ مدرك]", Storage:="_تاريخ_اخذ_مدرك", DbType:="NVarChar(MAX)")> _
    Public Property تاريخ_اخذ_مدرك() As String
        Get
            Return Me._تاريخ_اخذ_مدرك
        End Get
        Set
            If (String.Equals(Me._تاريخ_اخذ_مدرك, value) = false) Then
                Me._تاريخ_اخذ_مدرك = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a separate column from strControllerCode, with its own field and setter. Nothing in
    ''' the class copies one into the other or checks that they agree, so any relationship between
    ''' the two must be kept by the database or by callers.
    ''' </summary>
    <Column(Storage:="_strControllerCode1", DbType:="NVarChar(MAX)")> _
    Public Property strControllerCode1() As String
        Get
            Return Me._strControllerCode1
        End Get
        Set
            If (String.Equals(Me._strControllerCode1, value) = false) Then
                Me._strControllerCode1 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like Field18, Expr1 and Expr2 have no Name argument, so the table or view behind
    ''' dbo.Sama_Full must expose columns with exactly these names for the generated SQL to run.
    ''' </summary>
    <Column(Storage:="_Expr1", DbType:="NVarChar(MAX)")> _
    Public Property Expr1() As String
        Get
            Return Me._Expr1
        End Get
        Set
            If (String.Equals(Me._Expr1, value) = false) Then
                Me._Expr1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_strControllerName", DbType:="NVarChar(MAX)")> _
    Public Property strControllerName() As String
        Get
            Return Me._strControllerName
        End Get
        Set
            If (String.Equals(Me._strControllerName, value) = false) Then
                Me._strControllerName = value
            End If
        End Set
    End Property

    <Column(Storage:="_strControllerFamilly", DbType:="NVarChar(MAX)")> _
    Public Property strControllerFamilly() As String
        Get
            Return Me._strControllerFamilly
        End Get
        Set
            If (String.Equals(Me._strControllerFamilly, value) = false) Then
                Me._strControllerFamilly = value
            End If
        End Set
    End Property

    <Column(Storage:="_strControllerFatherName", DbType:="NVarChar(MAX)")> _
    Public Property strControllerFatherName() As String
        Get
            Return Me._strControllerFatherName
        End Get
        Set
            If (String.Equals(Me._strControllerFatherName, value) = false) Then
                Me._strControllerFatherName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every member whose name starts with a lowercase d is a String over NVarChar(MAX). Their
    ''' values pass through unparsed, an empty string and Nothing stay distinct, and any conversion
    ''' to a date must be done by the caller.
    ''' </summary>
    <Column(Storage:="_dBirthDate", DbType:="NVarChar(MAX)")> _
    Public Property dBirthDate() As String
        Get
            Return Me._dBirthDate
        End Get
        Set
            If (String.Equals(Me._dBirthDate, value) = false) Then
                Me._dBirthDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_strIDCardNo", DbType:="NVarChar(MAX)")> _
    Public Property strIDCardNo() As String
        Get
            Return Me._strIDCardNo
        End Get
        Set
            If (String.Equals(Me._strIDCardNo, value) = false) Then
                Me._strIDCardNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_tnStudyGraduate", DbType:="TinyInt")> _
    Public Property tnStudyGraduate() As Byte?
        Get
            Return Me._tnStudyGraduate
        End Get
        Set
            ' Nothing and 0 are different values for a Byte?, so assigning 0 to an unset field
            ' stores 0, and assigning Nothing over 0 clears it. The TinyInt column range 0 to 255
            ' matches Byte exactly, so every non-null value read from the column fits.
            If (Me._tnStudyGraduate.Equals(value) = false) Then
                Me._tnStudyGraduate = value
            End If
        End Set
    End Property

    <Column(Storage:="_strOwnerGraduate", DbType:="NVarChar(MAX)")> _
    Public Property strOwnerGraduate() As String
        Get
            Return Me._strOwnerGraduate
        End Get
        Set
            If (String.Equals(Me._strOwnerGraduate, value) = false) Then
                Me._strOwnerGraduate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' nStudyPlace is an Int column and strStudyPlace below is a separate text column. The same
    ''' numeric-plus-text pattern repeats for several later members. The class never derives one
    ''' from the other, so updating one value leaves its partner unchanged.
    ''' </summary>
    <Column(Storage:="_nStudyPlace", DbType:="Int")> _
    Public Property nStudyPlace() As Integer?
        Get
            Return Me._nStudyPlace
        End Get
        Set
            If (Me._nStudyPlace.Equals(value) = false) Then
                Me._nStudyPlace = value
            End If
        End Set
    End Property

    <Column(Storage:="_strStudyPlace", DbType:="NVarChar(MAX)")> _
    Public Property strStudyPlace() As String
        Get
            Return Me._strStudyPlace
        End Get
        Set
            If (String.Equals(Me._strStudyPlace, value) = false) Then
                Me._strStudyPlace = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' snUsiversityTypeCode, strUsiversityTypeName, snUsiversityType and strUsiversityType map four
    ''' independent columns. Two are SmallInt and two are text, and no code here ties any of them
    ''' together.
    ''' </summary>
    <Column(Storage:="_snUsiversityTypeCode", DbType:="SmallInt")> _
    Public Property snUsiversityTypeCode() As Short?
        Get
            Return Me._snUsiversityTypeCode
        End Get
        Set
            If (Me._snUsiversityTypeCode.Equals(value) = false) Then
                Me._snUsiversityTypeCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_strUsiversityTypeName", DbType:="NVarChar(MAX)")> _
    Public Property strUsiversityTypeName() As String
        Get
            Return Me._strUsiversityTypeName
        End Get
        Set
            If (String.Equals(Me._strUsiversityTypeName, value) = false) Then
                Me._strUsiversityTypeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_snUsiversityType", DbType:="SmallInt")> _
    Public Property snUsiversityType() As Short?
        Get
            Return Me._snUsiversityType
        End Get
        Set
            If (Me._snUsiversityType.Equals(value) = false) Then
                Me._snUsiversityType = value
            End If
        End Set
    End Property

    <Column(Storage:="_strUsiversityType", DbType:="NVarChar(MAX)")> _
    Public Property strUsiversityType() As String
        Get
            Return Me._strUsiversityType
        End Get
        Set
            If (String.Equals(Me._strUsiversityType, value) = false) Then
                Me._strUsiversityType = value
            End If
        End Set
    End Property

    <Column(Storage:="_dStudyLicence", DbType:="NVarChar(MAX)")> _
    Public Property dStudyLicence() As String
        Get
            Return Me._dStudyLicence
        End Get
        Set
            If (String.Equals(Me._dStudyLicence, value) = false) Then
                Me._dStudyLicence = value
            End If
        End Set
    End Property

    <Column(Storage:="_strTelePhone", DbType:="NVarChar(MAX)")> _
    Public Property strTelePhone() As String
        Get
            Return Me._strTelePhone
        End Get
        Set
            If (String.Equals(Me._strTelePhone, value) = false) Then
                Me._strTelePhone = value
            End If
        End Set
    End Property

    <Column(Storage:="_strAddress", DbType:="NVarChar(MAX)")> _
    Public Property strAddress() As String
        Get
            Return Me._strAddress
        End Get
        Set
            If (String.Equals(Me._strAddress, value) = false) Then
                Me._strAddress = value
            End If
        End Set
    End Property

    <Column(Storage:="_strJobAgreement", DbType:="NVarChar(MAX)")> _
    Public Property strJobAgreement() As String
        Get
            Return Me._strJobAgreement
        End Get
        Set
            If (String.Equals(Me._strJobAgreement, value) = false) Then
                Me._strJobAgreement = value
            End If
        End Set
    End Property

    <Column(Storage:="_dBroadJobAggr", DbType:="NVarChar(MAX)")> _
    Public Property dBroadJobAggr() As String
        Get
            Return Me._dBroadJobAggr
        End Get
        Set
            If (String.Equals(Me._dBroadJobAggr, value) = false) Then
                Me._dBroadJobAggr = value
            End If
        End Set
    End Property

    <Column(Storage:="_dTamdidJobAggr", DbType:="NVarChar(MAX)")> _
    Public Property dTamdidJobAggr() As String
        Get
            Return Me._dTamdidJobAggr
        End Get
        Set
            If (String.Equals(Me._dTamdidJobAggr, value) = false) Then
                Me._dTamdidJobAggr = value
            End If
        End Set
    End Property

    <Column(Storage:="_dEndJobAggr", DbType:="NVarChar(MAX)")> _
    Public Property dEndJobAggr() As String
        Get
            Return Me._dEndJobAggr
        End Get
        Set
            If (String.Equals(Me._dEndJobAggr, value) = false) Then
                Me._dEndJobAggr = value
            End If
        End Set
    End Property

    <Column(Storage:="_strEnterID", DbType:="NVarChar(MAX)")> _
    Public Property strEnterID() As String
        Get
            Return Me._strEnterID
        End Get
        Set
            If (String.Equals(Me._strEnterID, value) = false) Then
                Me._strEnterID = value
            End If
        End Set
    End Property

    <Column(Storage:="_strSignNo", DbType:="NVarChar(MAX)")> _
    Public Property strSignNo() As String
        Get
            Return Me._strSignNo
        End Get
        Set
            If (String.Equals(Me._strSignNo, value) = false) Then
                Me._strSignNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_strBusinessNo", DbType:="NVarChar(MAX)")> _
    Public Property strBusinessNo() As String
        Get
            Return Me._strBusinessNo
        End Get
        Set
            If (String.Equals(Me._strBusinessNo, value) = false) Then
                Me._strBusinessNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_nStudyField", DbType:="Int")> _
    Public Property nStudyField() As Integer?
        Get
            Return Me._nStudyField
        End Get
        Set
            If (Me._nStudyField.Equals(value) = false) Then
                Me._nStudyField = value
            End If
        End Set
    End Property

    <Column(Storage:="_strEmailAddr", DbType:="NVarChar(MAX)")> _
    Public Property strEmailAddr() As String
        Get
            Return Me._strEmailAddr
        End Get
        Set
            If (String.Equals(Me._strEmailAddr, value) = false) Then
                Me._strEmailAddr = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is SmallInt, so this property accepts any Short from -32768 to 32767, or Nothing.
    ''' Nothing in the class limits it to two values, and the same holds for the other Short?
    ''' members whose names start with b.
    ''' </summary>
    <Column(Storage:="_BTransfer", DbType:="SmallInt")> _
    Public Property BTransfer() As Short?
        Get
            Return Me._BTransfer
        End Get
        Set
            If (Me._BTransfer.Equals(value) = false) Then
                Me._BTransfer = value
            End If
        End Set
    End Property

    <Column(Storage:="_dTransferDate", DbType:="NVarChar(MAX)")> _
    Public Property dTransferDate() As String
        Get
            Return Me._dTransferDate
        End Get
        Set
            If (String.Equals(Me._dTransferDate, value) = false) Then
                Me._dTransferDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_StrTransferPlace", DbType:="NVarChar(MAX)")> _
    Public Property StrTransferPlace() As String
        Get
            Return Me._StrTransferPlace
        End Get
        Set
            If (String.Equals(Me._StrTransferPlace, value) = false) Then
                Me._StrTransferPlace = value
            End If
        End Set
    End Property

    <Column(Storage:="_snSexuality", DbType:="SmallInt")> _
    Public Property snSexuality() As Short?
        Get
            Return Me._snSexuality
        End Get
        Set
            If (Me._snSexuality.Equals(value) = false) Then
                Me._snSexuality = value
            End If
        End Set
    End Property

    <Column(Storage:="_strSexuality", DbType:="NVarChar(MAX)")> _
    Public Property strSexuality() As String
        Get
            Return Me._strSexuality
        End Get
        Set
            If (String.Equals(Me._strSexuality, value) = false) Then
                Me._strSexuality = value
            End If
        End Set
    End Property

    <Column(Storage:="_strNationality", DbType:="NVarChar(MAX)")> _
    Public Property strNationality() As String
        Get
            Return Me._strNationality
        End Get
        Set
            If (String.Equals(Me._strNationality, value) = false) Then
                Me._strNationality = value
            End If
        End Set
    End Property

    <Column(Storage:="_snExpert", DbType:="SmallInt")> _
    Public Property snExpert() As Short?
        Get
            Return Me._snExpert
        End Get
        Set
            If (Me._snExpert.Equals(value) = false) Then
                Me._snExpert = value
            End If
        End Set
    End Property

    <Column(Storage:="_strExpert", DbType:="NVarChar(MAX)")> _
    Public Property strExpert() As String
        Get
            Return Me._strExpert
        End Get
        Set
            If (String.Equals(Me._strExpert, value) = false) Then
                Me._strExpert = value
            End If
        End Set
    End Property

    <Column(Storage:="_dDeathDate", DbType:="NVarChar(MAX)")> _
    Public Property dDeathDate() As String
        Get
            Return Me._dDeathDate
        End Get
        Set
            If (String.Equals(Me._dDeathDate, value) = false) Then
                Me._dDeathDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_snMilitaryDuty", DbType:="SmallInt")> _
    Public Property snMilitaryDuty() As Short?
        Get
            Return Me._snMilitaryDuty
        End Get
        Set
            If (Me._snMilitaryDuty.Equals(value) = false) Then
                Me._snMilitaryDuty = value
            End If
        End Set
    End Property

    <Column(Storage:="_strMilitaryDuty", DbType:="NVarChar(MAX)")> _
    Public Property strMilitaryDuty() As String
        Get
            Return Me._strMilitaryDuty
        End Get
        Set
            If (String.Equals(Me._strMilitaryDuty, value) = false) Then
                Me._strMilitaryDuty = value
            End If
        End Set
    End Property

    <Column(Storage:="_snMarried", DbType:="SmallInt")> _
    Public Property snMarried() As Short?
        Get
            Return Me._snMarried
        End Get
        Set
            If (Me._snMarried.Equals(value) = false) Then
                Me._snMarried = value
            End If
        End Set
    End Property

    <Column(Storage:="_strMarried", DbType:="NVarChar(MAX)")> _
    Public Property strMarried() As String
        Get
            Return Me._strMarried
        End Get
        Set
            If (String.Equals(Me._strMarried, value) = false) Then
                Me._strMarried = value
            End If
        End Set
    End Property

    <Column(Storage:="_strBirthPlace", DbType:="NVarChar(MAX)")> _
    Public Property strBirthPlace() As String
        Get
            Return Me._strBirthPlace
        End Get
        Set
            If (String.Equals(Me._strBirthPlace, value) = false) Then
                Me._strBirthPlace = value
            End If
        End Set
    End Property

    <Column(Storage:="_strExportationPlace", DbType:="NVarChar(MAX)")> _
    Public Property strExportationPlace() As String
        Get
            Return Me._strExportationPlace
        End Get
        Set
            If (String.Equals(Me._strExportationPlace, value) = false) Then
                Me._strExportationPlace = value
            End If
        End Set
    End Property

    <Column(Storage:="_Expr2", DbType:="NVarChar(MAX)")> _
    Public Property Expr2() As String
        Get
            Return Me._Expr2
        End Get
        Set
            If (String.Equals(Me._Expr2, value) = false) Then
                Me._Expr2 = value
            End If
        End Set
    End Property

    <Column(Storage:="_strWorkAddress", DbType:="NVarChar(MAX)")> _
    Public Property strWorkAddress() As String
        Get
            Return Me._strWorkAddress
        End Get
        Set
            If (String.Equals(Me._strWorkAddress, value) = false) Then
                Me._strWorkAddress = value
            End If
        End Set
    End Property

    <Column(Storage:="_strWorkTellNo", DbType:="NVarChar(MAX)")> _
    Public Property strWorkTellNo() As String
        Get
            Return Me._strWorkTellNo
        End Get
        Set
            If (String.Equals(Me._strWorkTellNo, value) = false) Then
                Me._strWorkTellNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_strMobileNo", DbType:="NVarChar(MAX)")> _
    Public Property strMobileNo() As String
        Get
            Return Me._strMobileNo
        End Get
        Set
            ' The ordinal comparison treats whitespace as significant, so " 123" and "123" differ
            ' and assigning either over the other stores it. No trimming or normalizing of text is
            ' done anywhere in the class.
            If (String.Equals(Me._strMobileNo, value) = false) Then
                Me._strMobileNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_strTownCode", DbType:="NVarChar(MAX)")> _
    Public Property strTownCode() As String
        Get
            Return Me._strTownCode
        End Get
        Set
            If (String.Equals(Me._strTownCode, value) = false) Then
                Me._strTownCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_dMemberShipDate", DbType:="NVarChar(MAX)")> _
    Public Property dMemberShipDate() As String
        Get
            Return Me._dMemberShipDate
        End Get
        Set
            If (String.Equals(Me._dMemberShipDate, value) = false) Then
                Me._dMemberShipDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_bDocVerification", DbType:="SmallInt")> _
    Public Property bDocVerification() As Short?
        Get
            Return Me._bDocVerification
        End Get
        Set
            If (Me._bDocVerification.Equals(value) = false) Then
                Me._bDocVerification = value
            End If
        End Set
    End Property

    <Column(Storage:="_strDocLetterNo", DbType:="NVarChar(MAX)")> _
    Public Property strDocLetterNo() As String
        Get
            Return Me._strDocLetterNo
        End Get
        Set
            If (String.Equals(Me._strDocLetterNo, value) = false) Then
                Me._strDocLetterNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_dDocLetterDate", DbType:="NVarChar(MAX)")> _
    Public Property dDocLetterDate() As String
        Get
            Return Me._dDocLetterDate
        End Get
        Set
            If (String.Equals(Me._dDocLetterDate, value) = false) Then
                Me._dDocLetterDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) allows 16 integer digits and 2 fractional digits. A value read back such as
    ''' 1234.50 keeps two decimals, while a figure such as 1234.567 cannot be held by the column as
    ''' it is.
    ''' </summary>
    <Column(Storage:="_nAbonnePrice", DbType:="Decimal(18,2)")> _
    Public Property nAbonnePrice() As Decimal?
        Get
            Return Me._nAbonnePrice
        End Get
        Set
            ' Decimal equality ignores trailing zeros. When _nAbonnePrice holds 1.5 and 1.50 is
            ' assigned, Equals returns True and the field keeps its existing 1.5 representation.
            ' When it holds 1.5 and 1.51 is assigned, the new value is stored.
            If (Me._nAbonnePrice.Equals(value) = false) Then
                Me._nAbonnePrice = value
            End If
        End Set
    End Property

    <Column(Storage:="_strFicheNo", DbType:="NVarChar(MAX)")> _
    Public Property strFicheNo() As String
        Get
            Return Me._strFicheNo
        End Get
        Set
            If (String.Equals(Me._strFicheNo, value) = false) Then
                Me._strFicheNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_dAbonneExtendDate", DbType:="NVarChar(MAX)")> _
    Public Property dAbonneExtendDate() As String
        Get
            Return Me._dAbonneExtendDate
        End Get
        Set
            If (String.Equals(Me._dAbonneExtendDate, value) = false) Then
                Me._dAbonneExtendDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_dAbonneValidDate", DbType:="NVarChar(MAX)")> _
    Public Property dAbonneValidDate() As String
        Get
            Return Me._dAbonneValidDate
        End Get
        Set
            If (String.Equals(Me._dAbonneValidDate, value) = false) Then
                Me._dAbonneValidDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_snTransferType", DbType:="SmallInt")> _
    Public Property snTransferType() As Short?
        Get
            Return Me._snTransferType
        End Get
        Set
            If (Me._snTransferType.Equals(value) = false) Then
                Me._snTransferType = value
            End If
        End Set
    End Property

    <Column(Storage:="_strTransferType", DbType:="NVarChar(MAX)")> _
    Public Property strTransferType() As String
        Get
            Return Me._strTransferType
        End Get
        Set
            If (String.Equals(Me._strTransferType, value) = false) Then
                Me._strTransferType = value
            End If
        End Set
    End Property

    <Column(Storage:="_strTransLetterNo", DbType:="NVarChar(MAX)")> _
    Public Property strTransLetterNo() As String
        Get
            Return Me._strTransLetterNo
        End Get
        Set
            If (String.Equals(Me._strTransLetterNo, value) = false) Then
                Me._strTransLetterNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_dTransLetterDate", DbType:="NVarChar(MAX)")> _
    Public Property dTransLetterDate() As String
        Get
            Return Me._dTransLetterDate
        End Get
        Set
            If (String.Equals(Me._dTransLetterDate, value) = false) Then
                Me._dTransLetterDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_snJobAggreementType", DbType:="SmallInt")> _
    Public Property snJobAggreementType() As Short?
        Get
            Return Me._snJobAggreementType
        End Get
        Set
            If (Me._snJobAggreementType.Equals(value) = false) Then
                Me._snJobAggreementType = value
            End If
        End Set
    End Property

    <Column(Storage:="_strJobAggreementType", DbType:="NVarChar(MAX)")> _
    Public Property strJobAggreementType() As String
        Get
            Return Me._strJobAggreementType
        End Get
        Set
            If (String.Equals(Me._strJobAggreementType, value) = false) Then
                Me._strJobAggreementType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The TinyInt column matches Byte?, so values lie between 0 and 255. Converting an Integer
    ''' larger than 255 into this property raises an overflow error in the caller before the setter
    ''' runs.
    ''' </summary>
    <Column(Storage:="_tnJobSeriation", DbType:="TinyInt")> _
    Public Property tnJobSeriation() As Byte?
        Get
            Return Me._tnJobSeriation
        End Get
        Set
            If (Me._tnJobSeriation.Equals(value) = false) Then
                Me._tnJobSeriation = value
            End If
        End Set
    End Property

    <Column(Storage:="_snJobExportBase", DbType:="SmallInt")> _
    Public Property snJobExportBase() As Short?
        Get
            Return Me._snJobExportBase
        End Get
        Set
            If (Me._snJobExportBase.Equals(value) = false) Then
                Me._snJobExportBase = value
            End If
        End Set
    End Property

    <Column(Storage:="_strJobExportBase", DbType:="NVarChar(MAX)")> _
    Public Property strJobExportBase() As String
        Get
            Return Me._strJobExportBase
        End Get
        Set
            If (String.Equals(Me._strJobExportBase, value) = false) Then
                Me._strJobExportBase = value
            End If
        End Set
    End Property

    <Column(Storage:="_bMemberShip", DbType:="SmallInt")> _
    Public Property bMemberShip() As Short?
        Get
            Return Me._bMemberShip
        End Get
        Set
            If (Me._bMemberShip.Equals(value) = false) Then
                Me._bMemberShip = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a SmallInt column exposed as Short?, so its largest value is 32767. Arithmetic on it
    ''' that yields a larger number must be done in a wider type, or it overflows when converted
    ''' back to Short.
    ''' </summary>
    <Column(Storage:="_snPayYear", DbType:="SmallInt")> _
    Public Property snPayYear() As Short?
        Get
            Return Me._snPayYear
        End Get
        Set
            If (Me._snPayYear.Equals(value) = false) Then
                Me._snPayYear = value
            End If
        End Set
    End Property

    <Column(Storage:="_bExportCard", DbType:="SmallInt")> _
    Public Property bExportCard() As Short?
        Get
            Return Me._bExportCard
        End Get
        Set
            If (Me._bExportCard.Equals(value) = false) Then
                Me._bExportCard = value
            End If
        End Set
    End Property

    <Column(Storage:="_dExportDate", DbType:="NVarChar(MAX)")> _
    Public Property dExportDate() As String
        Get
            Return Me._dExportDate
        End Get
        Set
            If (String.Equals(Me._dExportDate, value) = false) Then
                Me._dExportDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_dValidDateCard", DbType:="NVarChar(MAX)")> _
    Public Property dValidDateCard() As String
        Get
            Return Me._dValidDateCard
        End Get
        Set
            If (String.Equals(Me._dValidDateCard, value) = false) Then
                Me._dValidDateCard = value
            End If
        End Set
    End Property

    <Column(Storage:="_bTopDegree", DbType:="SmallInt")> _
    Public Property bTopDegree() As Short?
        Get
            Return Me._bTopDegree
        End Get
        Set
            If (Me._bTopDegree.Equals(value) = false) Then
                Me._bTopDegree = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other members whose names begin with b, this one is an Int column exposed as
    ''' Integer?, allowing values from about -2.1 billion to 2.1 billion. Its string counterpart
    ''' strIsBase is a separate column, and nothing here keeps the two consistent.
    ''' </summary>
    <Column(Storage:="_bIsBase", DbType:="Int")> _
    Public Property bIsBase() As Integer?
        Get
            Return Me._bIsBase
        End Get
        Set
            If (Me._bIsBase.Equals(value) = false) Then
                Me._bIsBase = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is mapped as text, not as a number, so the setter compares strings ordinally. For
    ''' example, "07" and "7" are treated as different values and the new one is stored, and any
    ''' numeric use requires parsing by the caller.
    ''' </summary>
    <Column(Storage:="_nBaseFieldCode", DbType:="NVarChar(MAX)")> _
    Public Property nBaseFieldCode() As String
        Get
            Return Me._nBaseFieldCode
        End Get
        Set
            If (String.Equals(Me._nBaseFieldCode, value) = false) Then
                Me._nBaseFieldCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_strMembershipYear", DbType:="NVarChar(MAX)")> _
    Public Property strMembershipYear() As String
        Get
            Return Me._strMembershipYear
        End Get
        Set
            If (String.Equals(Me._strMembershipYear, value) = false) Then
                Me._strMembershipYear = value
            End If
        End Set
    End Property

    <Column(Storage:="_bDutyCard", DbType:="SmallInt")> _
    Public Property bDutyCard() As Short?
        Get
            Return Me._bDutyCard
        End Get
        Set
            If (Me._bDutyCard.Equals(value) = false) Then
                Me._bDutyCard = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The From group (NIDPrivacyCityFrom, strPrivacyCityNameFrom, snPrivacyCodeFrom,
    ''' strPrivacyNameFrom) mirrors the To group that follows, with the same types in the same
    ''' order. Each of the eight members is a separate column, and no code links a code to its name.
    ''' </summary>
    <Column(Storage:="_NIDPrivacyCityFrom", DbType:="Int")> _
    Public Property NIDPrivacyCityFrom() As Integer?
        Get
            Return Me._NIDPrivacyCityFrom
        End Get
        Set
            If (Me._NIDPrivacyCityFrom.Equals(value) = false) Then
                Me._NIDPrivacyCityFrom = value
            End If
        End Set
    End Property

    <Column(Storage:="_strPrivacyCityNameFrom", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyCityNameFrom() As String
        Get
            Return Me._strPrivacyCityNameFrom
        End Get
        Set
            If (String.Equals(Me._strPrivacyCityNameFrom, value) = false) Then
                Me._strPrivacyCityNameFrom = value
            End If
        End Set
    End Property

    <Column(Storage:="_snPrivacyCodeFrom", DbType:="SmallInt")> _
    Public Property snPrivacyCodeFrom() As Short?
        Get
            Return Me._snPrivacyCodeFrom
        End Get
        Set
            If (Me._snPrivacyCodeFrom.Equals(value) = false) Then
                Me._snPrivacyCodeFrom = value
            End If
        End Set
    End Property

    <Column(Storage:="_strPrivacyNameFrom", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyNameFrom() As String
        Get
            Return Me._strPrivacyNameFrom
        End Get
        Set
            If (String.Equals(Me._strPrivacyNameFrom, value) = false) Then
                Me._strPrivacyNameFrom = value
            End If
        End Set
    End Property

    <Column(Storage:="_NIDPrivacyCityTo", DbType:="Int")> _
    Public Property NIDPrivacyCityTo() As Integer?
        Get
            Return Me._NIDPrivacyCityTo
        End Get
        Set
            If (Me._NIDPrivacyCityTo.Equals(value) = false) Then
                Me._NIDPrivacyCityTo = value
            End If
        End Set
    End Property

    <Column(Storage:="_strPrivacyCityNameTo", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyCityNameTo() As String
        Get
            Return Me._strPrivacyCityNameTo
        End Get
        Set
            If (String.Equals(Me._strPrivacyCityNameTo, value) = false) Then
                Me._strPrivacyCityNameTo = value
            End If
        End Set
    End Property

    <Column(Storage:="_snPrivacyCodeTo", DbType:="SmallInt")> _
    Public Property snPrivacyCodeTo() As Short?
        Get
            Return Me._snPrivacyCodeTo
        End Get
        Set
            If (Me._snPrivacyCodeTo.Equals(value) = false) Then
                Me._snPrivacyCodeTo = value
            End If
        End Set
    End Property

    <Column(Storage:="_strPrivacyNameTo", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyNameTo() As String
        Get
            Return Me._strPrivacyNameTo
        End Get
        Set
            If (String.Equals(Me._strPrivacyNameTo, value) = false) Then
                Me._strPrivacyNameTo = value
            End If
        End Set
    End Property

    <Column(Storage:="_strOrganDabirNo", DbType:="NVarChar(MAX)")> _
    Public Property strOrganDabirNo() As String
        Get
            Return Me._strOrganDabirNo
        End Get
        Set
            If (String.Equals(Me._strOrganDabirNo, value) = false) Then
                Me._strOrganDabirNo = value
            End If
        End Set
    End Property

    <Column(Storage:="_dOrganDate", DbType:="NVarChar(MAX)")> _
    Public Property dOrganDate() As String
        Get
            Return Me._dOrganDate
        End Get
        Set
            If (String.Equals(Me._dOrganDate, value) = false) Then
                Me._dOrganDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a text column independent of bIsBase above. Setting one leaves the other as it was,
    ''' so callers that rely on both must update them together.
    ''' </summary>
    <Column(Storage:="_strIsBase", DbType:="NVarChar(MAX)")> _
    Public Property strIsBase() As String
        Get
            Return Me._strIsBase
        End Get
        Set
            If (String.Equals(Me._strIsBase, value) = false) Then
                Me._strIsBase = value
            End If
        End Set
    End Property

    <Column(Storage:="_bIsDead", DbType:="SmallInt")> _
    Public Property bIsDead() As Short?
        Get
            Return Me._bIsDead
        End Get
        Set
            If (Me._bIsDead.Equals(value) = false) Then
                Me._bIsDead = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Queries over this class return every row, whatever this column holds, because the mapping
    ''' applies no filter of its own. Any exclusion based on it must be written into the caller's
    ''' Where clause.
    ''' </summary>
    <Column(Storage:="_bDeleted", DbType:="SmallInt")> _
    Public Property bDeleted() As Short?
        Get
            Return Me._bDeleted
        End Get
        Set
            If (Me._bDeleted.Equals(value) = false) Then
                Me._bDeleted = value
            End If
        End Set
    End Property

    <Column(Storage:="_snParvandehStatus", DbType:="SmallInt")> _
    Public Property snParvandehStatus() As Short?
        Get
            Return Me._snParvandehStatus
        End Get
        Set
            If (Me._snParvandehStatus.Equals(value) = false) Then
                Me._snParvandehStatus = value
            End If
        End Set
    End Property

    <Column(Storage:="_strParvandehStatus", DbType:="NVarChar(MAX)")> _
    Public Property strParvandehStatus() As String
        Get
            Return Me._strParvandehStatus
        End Get
        Set
            If (String.Equals(Me._strParvandehStatus, value) = false) Then
                Me._strParvandehStatus = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NIDPrivacyCityHome and NIDPrivacyCityWork are Int columns exposed as Integer?. Unlike the
    ''' From and To groups above, they have no text counterpart in this class.
    ''' </summary>
    <Column(Storage:="_NIDPrivacyCityHome", DbType:="Int")> _
    Public Property NIDPrivacyCityHome() As Integer?
        Get
            Return Me._NIDPrivacyCityHome
        End Get
        Set
            If (Me._NIDPrivacyCityHome.Equals(value) = false) Then
                Me._NIDPrivacyCityHome = value
            End If
        End Set
    End Property

    <Column(Storage:="_NIDPrivacyCityWork", DbType:="Int")> _
    Public Property NIDPrivacyCityWork() As Integer?
        Get
            Return Me._NIDPrivacyCityWork
        End Get
        Set
            If (Me._NIDPrivacyCityWork.Equals(value) = false) Then
                Me._NIDPrivacyCityWork = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a SmallInt column exposed as Short?, and it has no matching text member here. Its
    ''' setter follows the nullable Equals rule, so Nothing versus a stored 0 counts as a change.
    ''' </summary>
    <Column(Storage:="_snAgencyCode", DbType:="SmallInt")> _
    Public Property snAgencyCode() As Short?
        Get
            Return Me._snAgencyCode
        End Get
        Set
            If (Me._snAgencyCode.Equals(value) = false) Then
                Me._snAgencyCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_dChangeContactAddress", DbType:="NVarChar(MAX)")> _
    Public Property dChangeContactAddress() As String
        Get
            Return Me._dChangeContactAddress
        End Get
        Set
            If (String.Equals(Me._dChangeContactAddress, value) = false) Then
                Me._dChangeContactAddress = value
            End If
        End Set
    End Property

    <Column(Storage:="_dFileStatus", DbType:="NVarChar(MAX)")> _
    Public Property dFileStatus() As String
        Get
            Return Me._dFileStatus
        End Get
        Set
            If (String.Equals(Me._dFileStatus, value) = false) Then
                Me._dFileStatus = value
            End If
        End Set
    End Property

    <Column(Storage:="_strStudyFieldBaseName", DbType:="NVarChar(MAX)")> _
    Public Property strStudyFieldBaseName() As String
        Get
            Return Me._strStudyFieldBaseName
        End Get
        Set
            If (String.Equals(Me._strStudyFieldBaseName, value) = false) Then
                Me._strStudyFieldBaseName = value
            End If
        End Set
    End Property

    <Column(Storage:="_strStudyField", DbType:="NVarChar(MAX)")> _
    Public Property strStudyField() As String
        Get
            Return Me._strStudyField
        End Get
        Set
            If (String.Equals(Me._strStudyField, value) = false) Then
                Me._strStudyField = value
            End If
        End Set
    End Property

    <Column(Storage:="_StrControllerAbility", DbType:="NVarChar(MAX)")> _
    Public Property StrControllerAbility() As String
        Get
            Return Me._StrControllerAbility
        End Get
        Set
            If (String.Equals(Me._StrControllerAbility, value) = false) Then
                Me._StrControllerAbility = value
            End If
        End Set
    End Property

    <Column(Storage:="_strControllerDegree", DbType:="NVarChar(MAX)")> _
    Public Property strControllerDegree() As String
        Get
            Return Me._strControllerDegree
        End Get
        Set
            If (String.Equals(Me._strControllerDegree, value) = false) Then
                Me._strControllerDegree = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is mapped to NVarChar(MAX) and typed String, so it behaves like the other text columns:
    ''' values are compared ordinally, and leading zeros or spaces make otherwise similar codes
    ''' differ.
    ''' </summary>
    <Column(Storage:="_snDegreeCode", DbType:="NVarChar(MAX)")> _
    Public Property snDegreeCode() As String
        Get
            Return Me._snDegreeCode
        End Get
        Set
            If (String.Equals(Me._snDegreeCode, value) = false) Then
                Me._snDegreeCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NVarChar(1), so the database holds at most one character for it. The property
    ''' still accepts Nothing, an empty string or a longer string, and keeps whatever is assigned in
    ''' the object.
    ''' </summary>
    <Column(Storage:="_N", DbType:="NVarChar(1)")> _
    Public Property N() As String
        Get
            Return Me._N
        End Get
        Set
            ' No length check is made before storing, so a two-character value assigned here stays
            ' in the field unchanged. Only the one-character limit of the column applies, and only
            ' on the database side.
            If (String.Equals(Me._N, value) = false) Then
                Me._N = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This has the same NVarChar(1) mapping and setter rule as N, as an independent column.
    ''' </summary>
    <Column(Storage:="_T", DbType:="NVarChar(1)")> _
    Public Property T() As String
        Get
            Return Me._T
        End Get
        Set
            If (String.Equals(Me._T, value) = false) Then
                Me._T = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last of the three one-character columns, mapped and compared exactly like N and
    ''' T.
    ''' </summary>
    <Column(Storage:="_E", DbType:="NVarChar(1)")> _
    Public Property E() As String
        Get
            Return Me._E
        End Get
        Set
            If (String.Equals(Me._E, value) = false) Then
                Me._E = value
            End If
        End Set
    End Property
End Class
