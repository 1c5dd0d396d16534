''' <summary>
''' Maps each row of the dbo.tmp_Sama_Full table to one object through LINQ to SQL attribute
''' mapping. Every public property carries a Column attribute whose Storage names the private field
''' holding the value, and whose DbType gives the SQL type and nullability. When a DataContext
''' materializes rows, LINQ to SQL writes those fields directly, so the setters run only when
''' application code assigns values. Each setter compares the old and new value and stores only on a
''' difference, and no change notification follows. No member is marked IsPrimaryKey, so LINQ to SQL
''' can query these rows but will not update or delete them through SubmitChanges.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.tmp_Sama_Full")> _
Public Class tmp_Sama_Full

    ''' <summary>
    ''' Backs ID. It is a plain Integer, so a new object reads 0 until a row or a caller sets it,
    ''' which fits its NOT NULL column.
    ''' </summary>
    Private _ID As Integer

    ''' <summary>
    ''' Backs نام. Like most string fields here it starts as Nothing and may stay Nothing, because
    ''' its column allows NULL.
    ''' </summary>
    Private _نام As String

    ''' <summary>
    ''' Backs نام_خانوادگي, whose column name contains a space and is given in brackets on the
    ''' property's mapping.
    ''' </summary>
    Private _نام_خانوادگي As String

    Private _نام_پدر As String

    Private _مدرك As String

    Private _رشته As String

    ''' <summary>
    ''' Backs strControllerCode. A separate field, _strControllerCode1, maps another column, and
    ''' nothing in the class keeps the two equal.
    ''' </summary>
    Private _strControllerCode As String

    Private _strNationalNo As String

    Private _ش_ش As String

    ''' <summary>
    ''' Nullable(Of Date), so a NULL DateTime in the column arrives as an instance with HasValue
    ''' False rather than as a default Date.
    ''' </summary>
    Private _اعتبار_عضويت As System.Nullable(Of Date)

    ''' <summary>
    ''' Backs the second of the only two DateTime columns in the table. Every other date-like name
    ''' in this class maps to text.
    ''' </summary>
    Private _تاريخ_عضويت As System.Nullable(Of Date)

    Private _نام_لاتين As String

    Private _نام_خانوادگي_لاتين As String

    Private _محل_تولد As String

    Private _مذهب As String

    Private _دين As String

    Private _مليت As String

    Private _ايميل As String

    ''' <summary>
    ''' Backs Field18. The column name matches the property name, so its mapping gives no Name.
    ''' </summary>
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

    ''' <summary>
    ''' Backs Field35. Like Field18, it is mapped as unconstrained nullable text.
    ''' </summary>
    Private _Field35 As String

    Private _موسسه_اموزشي As String

    Private _تاريخ_شروع_تحصيل As String

    Private _تاريخ_اخذ_مدرك As String

    Private _strControllerCode1 As String

    ''' <summary>
    ''' Backs Expr1, one of only two string fields whose column is declared NOT NULL.
    ''' </summary>
    Private _Expr1 As String

    Private _strControllerName As String

    Private _strControllerFamilly As String

    Private _strControllerFatherName As String

    ''' <summary>
    ''' Backs dBirthDate as a String, because its column is NVarChar(MAX) and not a date type.
    ''' </summary>
    Private _dBirthDate As String

    Private _strIDCardNo As String

    ''' <summary>
    ''' Nullable(Of Byte) matches a TinyInt column, so any stored value lies from 0 to 255, or is
    ''' empty.
    ''' </summary>
    Private _tnStudyGraduate As System.Nullable(Of Byte)

    Private _strOwnerGraduate As String

    ''' <summary>
    ''' Nullable(Of Integer) matches a nullable Int column, so the full 32-bit signed range is
    ''' allowed.
    ''' </summary>
    Private _nStudyPlace As System.Nullable(Of Integer)

    Private _strStudyPlace As String

    ''' <summary>
    ''' Nullable(Of Short) matches a nullable SmallInt column, so values lie from -32768 to 32767.
    ''' </summary>
    Private _snUsiversityTypeCode As System.Nullable(Of Short)

    Private _strUsiversityTypeName As String

    Private _snUsiversityType As System.Nullable(Of Short)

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

    Private _nStudyField As System.Nullable(Of Integer)

    Private _strEmailAddr As String

    ''' <summary>
    ''' A plain Short rather than a Nullable, matching its SmallInt NOT NULL column. It defaults to
    ''' 0 on a new object.
    ''' </summary>
    Private _BTransfer As Short

    Private _dTransferDate As String

    Private _StrTransferPlace As String

    Private _snSexuality As System.Nullable(Of Short)

    Private _strSexuality As String

    Private _strNationality As String

    Private _snExpert As System.Nullable(Of Short)

    Private _strExpert As String

    Private _dDeathDate As String

    Private _snMilitaryDuty As System.Nullable(Of Short)

    Private _strMilitaryDuty As String

    Private _snMarried As System.Nullable(Of Short)

    Private _strMarried As String

    Private _strBirthPlace As String

    Private _strExportationPlace As String

    Private _Expr2 As String

    Private _strWorkAddress As String

    Private _strWorkTellNo As String

    Private _strMobileNo As String

    Private _strTownCode As String

    Private _dMemberShipDate As String

    Private _bDocVerification As System.Nullable(Of Short)

    Private _strDocLetterNo As String

    Private _dDocLetterDate As String

    ''' <summary>
    ''' Nullable(Of Decimal) for a Decimal(18,2) column. The column keeps up to 16 digits before the
    ''' point and 2 after it.
    ''' </summary>
    Private _nAbonnePrice As System.Nullable(Of Decimal)

    Private _strFicheNo As String

    Private _dAbonneExtendDate As String

    Private _dAbonneValidDate As String

    Private _snTransferType As System.Nullable(Of Short)

    Private _strTransferType As String

    Private _strTransLetterNo As String

    Private _dTransLetterDate As String

    Private _snJobAggreementType As System.Nullable(Of Short)

    Private _strJobAggreementType As String

    Private _tnJobSeriation As System.Nullable(Of Byte)

    Private _snJobExportBase As System.Nullable(Of Short)

    Private _strJobExportBase As String

    Private _bMemberShip As System.Nullable(Of Short)

    Private _snPayYear As System.Nullable(Of Short)

    Private _bExportCard As System.Nullable(Of Short)

    Private _dExportDate As String

    Private _dValidDateCard As String

    Private _bTopDegree As System.Nullable(Of Short)

    ''' <summary>
    ''' An Integer, not a Short, although most neighbours with the same prefix use Short. Its column
    ''' is Int NOT NULL.
    ''' </summary>
    Private _bIsBase As Integer

    Private _nBaseFieldCode As String

    Private _strMembershipYear As String

    Private _bDutyCard As System.Nullable(Of Short)

    Private _NIDPrivacyCityFrom As System.Nullable(Of Integer)

    Private _strPrivacyCityNameFrom As String

    Private _snPrivacyCodeFrom As System.Nullable(Of Short)

    Private _strPrivacyNameFrom As String

    Private _NIDPrivacyCityTo As System.Nullable(Of Integer)

    Private _strPrivacyCityNameTo As String

    Private _snPrivacyCodeTo As System.Nullable(Of Short)

    Private _strPrivacyNameTo As String

    Private _strOrganDabirNo As String

    Private _dOrganDate As String

    ''' <summary>
    ''' Backs strIsBase, the second string whose column is declared NOT NULL.
    ''' </summary>
    Private _strIsBase As String

    ''' <summary>
    ''' A plain Short with a NOT NULL column, so it reads 0 until set.
    ''' </summary>
    Private _bIsDead As Short

    ''' <summary>
    ''' Another NOT NULL Short. It and _bIsDead are the last two non-nullable value fields in the
    ''' class.
    ''' </summary>
    Private _bDeleted As Short

    Private _snParvandehStatus As System.Nullable(Of Short)

    Private _strParvandehStatus As String

    Private _NIDPrivacyCityHome As System.Nullable(Of Integer)

    Private _NIDPrivacyCityWork As System.Nullable(Of Integer)

    Private _snAgencyCode As System.Nullable(Of Short)

    Private _dChangeContactAddress As String

    Private _dFileStatus As String

    Private _strStudyFieldBaseName As String

    Private _strStudyField As String

    Private _StrControllerAbility As String

    Private _strControllerDegree As String

    Private _snDegreeCode As String

    ''' <summary>
    ''' _N, _T and _E back NVarChar(1) columns. These are the only string columns here with a fixed
    ''' maximum length.
    ''' </summary>
    Private _N As String

    Private _T As String

    Private _E As String

    ''' <summary>
    ''' Only calls the Object constructor, so every field keeps its default (Nothing, 0 or an empty
    ''' Nullable) until set. LINQ to SQL needs this parameterless constructor to create objects
    ''' while reading rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Maps the Int NOT NULL column ID. Nothing in the mapping marks it as a key or an identity
    ''' column, so LINQ to SQL does not use it to track object identity.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_ID", DbType:="Int NOT NULL")> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Writing (a = b) = False is the same test as a <> b. For example, with _ID at 5,
            ' assigning 5 skips the store and assigning 6 performs it.
            If ((Me._ID = value) _
                        = False) Then
                Me._ID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column name equals the property name, so Name is omitted. NVarChar(MAX) puts no length
    ''' limit on the value, and the class checks none.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_نام", DbType:="NVarChar(MAX)")> _
    Public Property نام() As String
        Get
            Return Me._نام
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is null-safe and ordinal. Nothing against Nothing counts as
            ' equal and skips the store, while "a" against "A" differ and replace the value.
            If (String.Equals(Me._نام, value) = False) Then
                Me._نام = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column name contains a space, so Name gives it in square brackets. Queries that use this
    ''' property are translated to that bracketed name, not to the property name.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[نام خانوادگي]", Storage:="_نام_خانوادگي", DbType:="NVarChar(MAX)")> _
    Public Property نام_خانوادگي() As String
        Get
            Return Me._نام_خانوادگي
        End Get
        Set(ByVal value As String)
            ' An empty string and Nothing are not equal under String.Equals, so assigning "" to a
            ' field holding Nothing does store the empty string.
            If (String.Equals(Me._نام_خانوادگي, value) = False) Then
                Me._نام_خانوادگي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Name, not the property name, identifies this column, so the property can be renamed without
    ''' breaking the mapping. Storage, however, must keep naming the field exactly, or the mapping
    ''' fails when it is built.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[نام پدر]", Storage:="_نام_پدر", DbType:="NVarChar(MAX)")> _
    Public Property نام_پدر() As String
        Get
            Return Me._نام_پدر
        End Get
        Set(ByVal value As String)
            ' Because the comparison is ordinal, two spellings that differ only in letter
            ' variants, such as Arabic and Persian forms of yeh or kaf, count as different and the
            ' new one is stored.
            If (String.Equals(Me._نام_پدر, value) = False) Then
                Me._نام_پدر = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped without Name, so the column name must equal the property name exactly. Renaming this
    ''' property would point the mapping at a column of the new name.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_مدرك", DbType:="NVarChar(MAX)")> _
    Public Property مدرك() As String
        Get
            Return Me._مدرك
        End Get
        Set(ByVal value As String)
            ' An equal string held in a different instance is not stored, so the field keeps its
            ' original reference.
            If (String.Equals(Me._مدرك, value) = False) Then
                Me._مدرك = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' During materialization LINQ to SQL writes straight to _رشته through Storage, so this
    ''' setter's comparison never runs for values read from the database.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_رشته", DbType:="NVarChar(MAX)")> _
    Public Property رشته() As String
        Get
            Return Me._رشته
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._رشته, value) = False) Then
                Me._رشته = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, so codes with leading zeros such as "007" keep them. Comparison in the setter
    ''' is character by character.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strControllerCode", DbType:="NVarChar(MAX)")> _
    Public Property strControllerCode() As String
        Get
            Return Me._strControllerCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strControllerCode, value) = False) Then
                Me._strControllerCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kept as text with no numeric parsing, so any characters are accepted and a value such as
    ''' "0012" is not shortened.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strNationalNo", DbType:="NVarChar(MAX)")> _
    Public Property strNationalNo() As String
        Get
            Return Me._strNationalNo
        End Get
        Set(ByVal value As String)
            ' Values that differ only by surrounding spaces, such as "12" and "12 ", compare
            ' unequal here, so the padded value replaces the stored one.
            If (String.Equals(Me._strNationalNo, value) = False) Then
                Me._strNationalNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column name has a space between its two parts. The property name replaces that space
    ''' with an underscore.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[ش ش]", Storage:="_ش_ش", DbType:="NVarChar(MAX)")> _
    Public Property ش_ش() As String
        Get
            Return Me._ش_ش
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ش_ش, value) = False) Then
                Me._ش_ش = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' One of only two columns typed DateTime. A NULL column value reaches this property as an
    ''' empty Nullable(Of Date).
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[اعتبار عضويت]", Storage:="_اعتبار_عضويت", DbType:="DateTime")> _
    Public Property اعتبار_عضويت() As System.Nullable(Of Date)
        Get
            Return Me._اعتبار_عضويت
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable.Equals boxes the argument. Empty against empty is equal, empty against any
            ' date is not, and two dates compare by their full Date value, including time of day.
            If (Me._اعتبار_عضويت.Equals(value) = False) Then
                Me._اعتبار_عضويت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second DateTime column. The class checks no ordering between it and اعتبار_عضويت, so
    ''' either may be earlier or missing.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[تاريخ عضويت]", Storage:="_تاريخ_عضويت", DbType:="DateTime")> _
    Public Property تاريخ_عضويت() As System.Nullable(Of Date)
        Get
            Return Me._تاريخ_عضويت
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Assigning Nothing over a stored date counts as a difference and clears the field.
            ' Assigning the same date and time again leaves it untouched.
            If (Me._تاريخ_عضويت.Equals(value) = False) Then
                Me._تاريخ_عضويت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bracketed column mapped to unconstrained text. The setter accepts characters from any
    ''' script.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[نام لاتين]", Storage:="_نام_لاتين", DbType:="NVarChar(MAX)")> _
    Public Property نام_لاتين() As String
        Get
            Return Me._نام_لاتين
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._نام_لاتين, value) = False) Then
                Me._نام_لاتين = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each space in the column name becomes one underscore in the property name, so a name with
    ''' two spaces maps to a property with two underscores.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[نام خانوادگي لاتين]", Storage:="_نام_خانوادگي_لاتين", DbType:="NVarChar(MAX)")> _
    Public Property نام_خانوادگي_لاتين() As String
        Get
            Return Me._نام_خانوادگي_لاتين
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._نام_خانوادگي_لاتين, value) = False) Then
                Me._نام_خانوادگي_لاتين = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every string column here except N, T and E, this column is NVarChar(MAX), so a value
    ''' can be far longer than any field on a typical form.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[محل تولد]", Storage:="_محل_تولد", DbType:="NVarChar(MAX)")> _
    Public Property محل_تولد() As String
        Get
            Return Me._محل_تولد
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._محل_تولد, value) = False) Then
                Me._محل_تولد = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Name is given, so the Persian property name is used as the column name directly.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_مذهب", DbType:="NVarChar(MAX)")> _
    Public Property مذهب() As String
        Get
            Return Me._مذهب
        End Get
        Set(ByVal value As String)
            ' The guard has no observable effect beyond skipping a redundant store, because
            ' nothing else happens in the setter either way.
            If (String.Equals(Me._مذهب, value) = False) Then
                Me._مذهب = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped without brackets because the column name contains no space.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_دين", DbType:="NVarChar(MAX)")> _
    Public Property دين() As String
        Get
            Return Me._دين
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._دين, value) = False) Then
                Me._دين = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this property corresponds to a NULL in the column. The class never replaces it
    ''' with an empty string.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_مليت", DbType:="NVarChar(MAX)")> _
    Public Property مليت() As String
        Get
            Return Me._مليت
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._مليت, value) = False) Then
                Me._مليت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as raw text, with no format check when it is assigned.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_ايميل", DbType:="NVarChar(MAX)")> _
    Public Property ايميل() As String
        Get
            Return Me._ايميل
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ايميل, value) = False) Then
                Me._ايميل = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column named Field18 is mapped without Name, and the class treats it as plain nullable
    ''' text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_Field18", DbType:="NVarChar(MAX)")> _
    Public Property Field18() As String
        Get
            Return Me._Field18
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Field18, value) = False) Then
                Me._Field18 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bracketed name with two spaces, giving two underscores in the property name.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[وضعيت تاهل]", Storage:="_وضعيت_تاهل", DbType:="NVarChar(MAX)")> _
    Public Property وضعيت_تاهل() As String
        Get
            Return Me._وضعيت_تاهل
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._وضعيت_تاهل, value) = False) Then
                Me._وضعيت_تاهل = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable text column. An empty string and Nothing remain distinct values on this object.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[محل صدور]", Storage:="_محل_صدور", DbType:="NVarChar(MAX)")> _
    Public Property محل_صدور() As String
        Get
            Return Me._محل_صدور
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._محل_صدور, value) = False) Then
                Me._محل_صدور = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The longest bracketed name so far, with three spaces and three matching underscores. Name
    ''' must match the column text exactly, including each space.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[عضويت در دفتر نمايندگي]", Storage:="_عضويت_در_دفتر_نمايندگي", DbType:="NVarChar(MAX)")> _
    Public Property عضويت_در_دفتر_نمايندگي() As String
        Get
            Return Me._عضويت_در_دفتر_نمايندگي
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._عضويت_در_دفتر_نمايندگي, value) = False) Then
                Me._عضويت_در_دفتر_نمايندگي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Its bracketed column name is a suffix of the previous one, but the two columns are mapped
    ''' and stored independently.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[دفتر نمايندگي]", Storage:="_دفتر_نمايندگي", DbType:="NVarChar(MAX)")> _
    Public Property دفتر_نمايندگي() As String
        Get
            Return Me._دفتر_نمايندگي
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._دفتر_نمايندگي, value) = False) Then
                Me._دفتر_نمايندگي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Free text. Compare the separate snMilitaryDuty and strMilitaryDuty columns further down,
    ''' which the class does not keep in step with this one.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[وضعيت نظام وظيفه]", Storage:="_وضعيت_نظام_وظيفه", DbType:="NVarChar(MAX)")> _
    Public Property وضعيت_نظام_وظيفه() As String
        Get
            Return Me._وضعيت_نظام_وظيفه
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._وضعيت_نظام_وظيفه, value) = False) Then
                Me._وضعيت_نظام_وظيفه = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Phone numbers are kept as text, so leading zeros and separators survive unchanged.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[تلفن محل سكونت]", Storage:="_تلفن_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property تلفن_محل_سكونت() As String
        Get
            Return Me._تلفن_محل_سكونت
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._تلفن_محل_سكونت, value) = False) Then
                Me._تلفن_محل_سكونت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as text. The setter does not validate digits or length.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[تلفن همراه]", Storage:="_تلفن_همراه", DbType:="NVarChar(MAX)")> _
    Public Property تلفن_همراه() As String
        Get
            Return Me._تلفن_همراه
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._تلفن_همراه, value) = False) Then
                Me._تلفن_همراه = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single-word column name, so no Name is given. The snSexuality and strSexuality columns are
    ''' stored separately.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_جنسيت", DbType:="NVarChar(MAX)")> _
    Public Property جنسيت() As String
        Get
            Return Me._جنسيت
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._جنسيت, value) = False) Then
                Me._جنسيت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bracketed name with one space. The value is stored as text of any length.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[سريال شناسنامه]", Storage:="_سريال_شناسنامه", DbType:="NVarChar(MAX)")> _
    Public Property سريال_شناسنامه() As String
        Get
            Return Me._سريال_شناسنامه
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._سريال_شناسنامه, value) = False) Then
                Me._سريال_شناسنامه = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable text. NIDPrivacyCityHome, an Int column below, is separate, and nothing here links
    ''' the two.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[شهر محل سكونت]", Storage:="_شهر_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property شهر_محل_سكونت() As String
        Get
            Return Me._شهر_محل_سكونت
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._شهر_محل_سكونت, value) = False) Then
                Me._شهر_محل_سكونت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A code kept as text preserves any leading zeros exactly as given.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[كد پستي محل سكونت]", Storage:="_كد_پستي_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property كد_پستي_محل_سكونت() As String
        Get
            Return Me._كد_پستي_محل_سكونت
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._كد_پستي_محل_سكونت, value) = False) Then
                Me._كد_پستي_محل_سكونت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bracketed single-space column name. The property replaces the space with an underscore.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[محل سكونت]", Storage:="_محل_سكونت", DbType:="NVarChar(MAX)")> _
    Public Property محل_سكونت() As String
        Get
            Return Me._محل_سكونت
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._محل_سكونت, value) = False) Then
                Me._محل_سكونت = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A column name beginning with alef-madda. The ordinal comparison treats the composed
    ''' character and an alef followed by a combining madda as different strings.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[آخرين مدرك تحصيلي]", Storage:="_آخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property آخرين_مدرك_تحصيلي() As String
        Get
            Return Me._آخرين_مدرك_تحصيلي
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._آخرين_مدرك_تحصيلي, value) = False) Then
                Me._آخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Its column name spells the same word with a plain alef, unlike the previous column. Name
    ''' must keep that exact spelling to match the table.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[رشته اخرين مدرك تحصيلي]", Storage:="_رشته_اخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property رشته_اخرين_مدرك_تحصيلي() As String
        Get
            Return Me._رشته_اخرين_مدرك_تحصيلي
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._رشته_اخرين_مدرك_تحصيلي, value) = False) Then
                Me._رشته_اخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bracketed name with three spaces. Name carries the exact spelling used by the table.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[گرايش آخرين مدرك تحصيلي]", Storage:="_گرايش_آخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property گرايش_آخرين_مدرك_تحصيلي() As String
        Get
            Return Me._گرايش_آخرين_مدرك_تحصيلي
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._گرايش_آخرين_مدرك_تحصيلي, value) = False) Then
                Me._گرايش_آخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The longest column name in the table, mapped through Name. Any change to its spacing or
    ''' letters would make LINQ to SQL query a column that does not match.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[نام دانشگاه اخذ آخرين مدرك تحصيلي]", Storage:="_نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي", DbType:="NVarChar(MAX)")> _
    Public Property نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي() As String
        Get
            Return Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي, value) = False) Then
                Me._نام_دانشگاه_اخذ_آخرين_مدرك_تحصيلي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Field35 is mapped without Name and holds unconstrained text, like Field18.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_Field35", DbType:="NVarChar(MAX)")> _
    Public Property Field35() As String
        Get
            Return Me._Field35
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Field35, value) = False) Then
                Me._Field35 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bracketed column holding free text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[موسسه اموزشي]", Storage:="_موسسه_اموزشي", DbType:="NVarChar(MAX)")> _
    Public Property موسسه_اموزشي() As String
        Get
            Return Me._موسسه_اموزشي
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._موسسه_اموزشي, value) = False) Then
                Me._موسسه_اموزشي = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Despite the date-like name, the column is NVarChar(MAX). Any text is accepted, and sorting
    ''' by it compares characters, not dates.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[تاريخ شروع تحصيل]", Storage:="_تاريخ_شروع_تحصيل", DbType:="NVarChar(MAX)")> _
    Public Property تاريخ_شروع_تحصيل() As String
        Get
            Return Me._تاريخ_شروع_تحصيل
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._تاريخ_شروع_تحصيل, value) = False) Then
                Me._تاريخ_شروع_تحصيل = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Also text rather than a date type, so "1/2" and "01/02" are different values to both the
    ''' setter and the database.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Name:="[تاريخ اخذ مدرك]", Storage:="_تاريخ_اخذ_مدرك", DbType:="NVarChar(MAX)")> _
    Public Property تاريخ_اخذ_مدرك() As String
        Get
            Return Me._تاريخ_اخذ_مدرك
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._تاريخ_اخذ_مدرك, value) = False) Then
                Me._تاريخ_اخذ_مدرك = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps a separate column from strControllerCode. Assigning one leaves the other unchanged.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strControllerCode1", DbType:="NVarChar(MAX)")> _
    Public Property strControllerCode1() As String
        Get
            Return Me._strControllerCode1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strControllerCode1, value) = False) Then
                Me._strControllerCode1 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared NOT NULL with CanBeNull false. The property itself still accepts Nothing, and the
    ''' constraint applies only on the database side.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_Expr1", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=false)> _
    Public Property Expr1() As String
        Get
            Return Me._Expr1
        End Get
        Set(ByVal value As String)
            ' Even for this NOT NULL column the setter lets Nothing through, because String.Equals
            ' simply reports it as different from a stored string.
            If (String.Equals(Me._Expr1, value) = False) Then
                Me._Expr1 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain text column mapped by property name.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strControllerName", DbType:="NVarChar(MAX)")> _
    Public Property strControllerName() As String
        Get
            Return Me._strControllerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strControllerName, value) = False) Then
                Me._strControllerName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The spelling of the property name must match the column name exactly, because no Name is
    ''' given.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strControllerFamilly", DbType:="NVarChar(MAX)")> _
    Public Property strControllerFamilly() As String
        Get
            Return Me._strControllerFamilly
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strControllerFamilly, value) = False) Then
                Me._strControllerFamilly = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, nullable, with the same guarded setter as its neighbours.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strControllerFatherName", DbType:="NVarChar(MAX)")> _
    Public Property strControllerFatherName() As String
        Get
            Return Me._strControllerFatherName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strControllerFatherName, value) = False) Then
                Me._strControllerFatherName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Despite its name, the column is NVarChar(MAX), so no date conversion happens when reading or
    ''' assigning.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dBirthDate", DbType:="NVarChar(MAX)")> _
    Public Property dBirthDate() As String
        Get
            Return Me._dBirthDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dBirthDate, value) = False) Then
                Me._dBirthDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' An identifier kept as text, so mixed letters and digits are allowed.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strIDCardNo", DbType:="NVarChar(MAX)")> _
    Public Property strIDCardNo() As String
        Get
            Return Me._strIDCardNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strIDCardNo, value) = False) Then
                Me._strIDCardNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte. A stored value of 200 arrives as 200, and a NULL arrives as an empty
    ''' Nullable(Of Byte).
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_tnStudyGraduate", DbType:="TinyInt")> _
    Public Property tnStudyGraduate() As System.Nullable(Of Byte)
        Get
            Return Me._tnStudyGraduate
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Comparing a Nullable(Of Byte) holding 0 with an empty one gives not equal, so
            ' assigning Nothing over 0 clears the field.
            If (Me._tnStudyGraduate.Equals(value) = False) Then
                Me._tnStudyGraduate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, with no link in the class to tnStudyGraduate.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strOwnerGraduate", DbType:="NVarChar(MAX)")> _
    Public Property strOwnerGraduate() As String
        Get
            Return Me._strOwnerGraduate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strOwnerGraduate, value) = False) Then
                Me._strOwnerGraduate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column. A numeric value and the text in strStudyPlace are held separately and
    ''' never synchronized.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_nStudyPlace", DbType:="Int")> _
    Public Property nStudyPlace() As System.Nullable(Of Integer)
        Get
            Return Me._nStudyPlace
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' An empty field compared with 0 is unequal, so setting 0 on a new object does store
            ' it.
            If (Me._nStudyPlace.Equals(value) = False) Then
                Me._nStudyPlace = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column. Nothing in the class derives it from nStudyPlace or updates it when that
    ''' changes.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strStudyPlace", DbType:="NVarChar(MAX)")> _
    Public Property strStudyPlace() As String
        Get
            Return Me._strStudyPlace
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strStudyPlace, value) = False) Then
                Me._strStudyPlace = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt. The property name is reproduced exactly as the column name, because Name
    ''' is absent.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snUsiversityTypeCode", DbType:="SmallInt")> _
    Public Property snUsiversityTypeCode() As System.Nullable(Of Short)
        Get
            Return Me._snUsiversityTypeCode
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snUsiversityTypeCode.Equals(value) = False) Then
                Me._snUsiversityTypeCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column paired by name with snUsiversityTypeCode. The class stores each independently.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strUsiversityTypeName", DbType:="NVarChar(MAX)")> _
    Public Property strUsiversityTypeName() As String
        Get
            Return Me._strUsiversityTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strUsiversityTypeName, value) = False) Then
                Me._strUsiversityTypeName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A second SmallInt with a similar name, mapped to its own column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snUsiversityType", DbType:="SmallInt")> _
    Public Property snUsiversityType() As System.Nullable(Of Short)
        Get
            Return Me._snUsiversityType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snUsiversityType.Equals(value) = False) Then
                Me._snUsiversityType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column whose name differs from strUsiversityTypeName only by its ending. Both are kept.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strUsiversityType", DbType:="NVarChar(MAX)")> _
    Public Property strUsiversityType() As String
        Get
            Return Me._strUsiversityType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strUsiversityType, value) = False) Then
                Me._strUsiversityType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as NVarChar(MAX) text even though the name begins like the date-like columns.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dStudyLicence", DbType:="NVarChar(MAX)")> _
    Public Property dStudyLicence() As String
        Get
            Return Me._dStudyLicence
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dStudyLicence, value) = False) Then
                Me._dStudyLicence = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Phone text with no format rules.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strTelePhone", DbType:="NVarChar(MAX)")> _
    Public Property strTelePhone() As String
        Get
            Return Me._strTelePhone
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strTelePhone, value) = False) Then
                Me._strTelePhone = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Address text of any length.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strAddress", DbType:="NVarChar(MAX)")> _
    Public Property strAddress() As String
        Get
            Return Me._strAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strAddress, value) = False) Then
                Me._strAddress = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Free-text column. The type code snJobAggreementType and its text are separate columns
    ''' further down.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strJobAgreement", DbType:="NVarChar(MAX)")> _
    Public Property strJobAgreement() As String
        Get
            Return Me._strJobAgreement
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strJobAgreement, value) = False) Then
                Me._strJobAgreement = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text, not a date type, so values are compared character by character.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dBroadJobAggr", DbType:="NVarChar(MAX)")> _
    Public Property dBroadJobAggr() As String
        Get
            Return Me._dBroadJobAggr
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dBroadJobAggr, value) = False) Then
                Me._dBroadJobAggr = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column compared ordinally by the setter.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dTamdidJobAggr", DbType:="NVarChar(MAX)")> _
    Public Property dTamdidJobAggr() As String
        Get
            Return Me._dTamdidJobAggr
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dTamdidJobAggr, value) = False) Then
                Me._dTamdidJobAggr = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another date-like name mapped to NVarChar(MAX). Sorting by it in a query orders strings, not
    ''' dates.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dEndJobAggr", DbType:="NVarChar(MAX)")> _
    Public Property dEndJobAggr() As String
        Get
            Return Me._dEndJobAggr
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dEndJobAggr, value) = False) Then
                Me._dEndJobAggr = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text identifier. The mapping imposes no uniqueness.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strEnterID", DbType:="NVarChar(MAX)")> _
    Public Property strEnterID() As String
        Get
            Return Me._strEnterID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strEnterID, value) = False) Then
                Me._strEnterID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column. The setter stores any new string that differs from the current one by even one
    ''' character.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strSignNo", DbType:="NVarChar(MAX)")> _
    Public Property strSignNo() As String
        Get
            Return Me._strSignNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strSignNo, value) = False) Then
                Me._strSignNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Numeric-looking values are kept as text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strBusinessNo", DbType:="NVarChar(MAX)")> _
    Public Property strBusinessNo() As String
        Get
            Return Me._strBusinessNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strBusinessNo, value) = False) Then
                Me._strBusinessNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column. An empty value and 0 are distinct.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_nStudyField", DbType:="Int")> _
    Public Property nStudyField() As System.Nullable(Of Integer)
        Get
            Return Me._nStudyField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._nStudyField.Equals(value) = False) Then
                Me._nStudyField = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Email kept as plain text with no validation, separate from the ايميل column above.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strEmailAddr", DbType:="NVarChar(MAX)")> _
    Public Property strEmailAddr() As String
        Get
            Return Me._strEmailAddr
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strEmailAddr, value) = False) Then
                Me._strEmailAddr = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt NOT NULL mapped to a plain Short, so NULL cannot be represented and a new object
    ''' holds 0.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_BTransfer", DbType:="SmallInt NOT NULL")> _
    Public Property BTransfer() As Short
        Get
            Return Me._BTransfer
        End Get
        Set(ByVal value As Short)
            ' Same integer inequality test as ID. Assigning 0 to a new object skips the store
            ' because the field already holds 0.
            If ((Me._BTransfer = value) _
                        = False) Then
                Me._BTransfer = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column. It is not tied to BTransfer by any code here.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dTransferDate", DbType:="NVarChar(MAX)")> _
    Public Property dTransferDate() As String
        Get
            Return Me._dTransferDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dTransferDate, value) = False) Then
                Me._dTransferDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property name starts with a capital S, and the mapped column name must match that
    ''' spelling.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_StrTransferPlace", DbType:="NVarChar(MAX)")> _
    Public Property StrTransferPlace() As String
        Get
            Return Me._StrTransferPlace
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StrTransferPlace, value) = False) Then
                Me._StrTransferPlace = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column. It and strSexuality are set independently.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snSexuality", DbType:="SmallInt")> _
    Public Property snSexuality() As System.Nullable(Of Short)
        Get
            Return Me._snSexuality
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Two Nullable(Of Short) values holding 1 compare equal through Equals, so reassigning
            ' 1 skips the store.
            If (Me._snSexuality.Equals(value) = False) Then
                Me._snSexuality = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column beside snSexuality. Changing one does not change the other.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strSexuality", DbType:="NVarChar(MAX)")> _
    Public Property strSexuality() As String
        Get
            Return Me._strSexuality
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strSexuality, value) = False) Then
                Me._strSexuality = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nationality text stored separately from the مليت column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strNationality", DbType:="NVarChar(MAX)")> _
    Public Property strNationality() As String
        Get
            Return Me._strNationality
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strNationality, value) = False) Then
                Me._strNationality = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snExpert", DbType:="SmallInt")> _
    Public Property snExpert() As System.Nullable(Of Short)
        Get
            Return Me._snExpert
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snExpert.Equals(value) = False) Then
                Me._snExpert = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column stored beside snExpert without any derivation.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strExpert", DbType:="NVarChar(MAX)")> _
    Public Property strExpert() As String
        Get
            Return Me._strExpert
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strExpert, value) = False) Then
                Me._strExpert = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A date-like name mapped to NVarChar(MAX). There is no NOT NULL constraint, so Nothing is
    ''' allowed.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dDeathDate", DbType:="NVarChar(MAX)")> _
    Public Property dDeathDate() As String
        Get
            Return Me._dDeathDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dDeathDate, value) = False) Then
                Me._dDeathDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt. An empty value stays distinct from 0.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snMilitaryDuty", DbType:="SmallInt")> _
    Public Property snMilitaryDuty() As System.Nullable(Of Short)
        Get
            Return Me._snMilitaryDuty
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snMilitaryDuty.Equals(value) = False) Then
                Me._snMilitaryDuty = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text partner of snMilitaryDuty, kept independently.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strMilitaryDuty", DbType:="NVarChar(MAX)")> _
    Public Property strMilitaryDuty() As String
        Get
            Return Me._strMilitaryDuty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strMilitaryDuty, value) = False) Then
                Me._strMilitaryDuty = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snMarried", DbType:="SmallInt")> _
    Public Property snMarried() As System.Nullable(Of Short)
        Get
            Return Me._snMarried
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snMarried.Equals(value) = False) Then
                Me._snMarried = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text stored beside snMarried. The class does not compute one from the other.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strMarried", DbType:="NVarChar(MAX)")> _
    Public Property strMarried() As String
        Get
            Return Me._strMarried
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strMarried, value) = False) Then
                Me._strMarried = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column separate from the bracketed محل تولد column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strBirthPlace", DbType:="NVarChar(MAX)")> _
    Public Property strBirthPlace() As String
        Get
            Return Me._strBirthPlace
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strBirthPlace, value) = False) Then
                Me._strBirthPlace = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column separate from the bracketed محل صدور column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strExportationPlace", DbType:="NVarChar(MAX)")> _
    Public Property strExportationPlace() As String
        Get
            Return Me._strExportationPlace
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strExportationPlace, value) = False) Then
                Me._strExportationPlace = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike Expr1, this column is nullable, so Nothing is a normal value.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_Expr2", DbType:="NVarChar(MAX)")> _
    Public Property Expr2() As String
        Get
            Return Me._Expr2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Expr2, value) = False) Then
                Me._Expr2 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Address text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strWorkAddress", DbType:="NVarChar(MAX)")> _
    Public Property strWorkAddress() As String
        Get
            Return Me._strWorkAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strWorkAddress, value) = False) Then
                Me._strWorkAddress = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Phone text. The spelling of the property and column names must match exactly.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strWorkTellNo", DbType:="NVarChar(MAX)")> _
    Public Property strWorkTellNo() As String
        Get
            Return Me._strWorkTellNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strWorkTellNo, value) = False) Then
                Me._strWorkTellNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column separate from تلفن همراه. Nothing here copies values between them.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strMobileNo", DbType:="NVarChar(MAX)")> _
    Public Property strMobileNo() As String
        Get
            Return Me._strMobileNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strMobileNo, value) = False) Then
                Me._strMobileNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Code kept as text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strTownCode", DbType:="NVarChar(MAX)")> _
    Public Property strTownCode() As String
        Get
            Return Me._strTownCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strTownCode, value) = False) Then
                Me._strTownCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, unlike the DateTime-typed تاريخ عضويت.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dMemberShipDate", DbType:="NVarChar(MAX)")> _
    Public Property dMemberShipDate() As String
        Get
            Return Me._dMemberShipDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dMemberShipDate, value) = False) Then
                Me._dMemberShipDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt despite the b prefix, so it can hold any SmallInt value or be empty, not
    ''' only two states.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bDocVerification", DbType:="SmallInt")> _
    Public Property bDocVerification() As System.Nullable(Of Short)
        Get
            Return Me._bDocVerification
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._bDocVerification.Equals(value) = False) Then
                Me._bDocVerification = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strDocLetterNo", DbType:="NVarChar(MAX)")> _
    Public Property strDocLetterNo() As String
        Get
            Return Me._strDocLetterNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strDocLetterNo, value) = False) Then
                Me._strDocLetterNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like name stored as text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dDocLetterDate", DbType:="NVarChar(MAX)")> _
    Public Property dDocLetterDate() As String
        Get
            Return Me._dDocLetterDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dDocLetterDate, value) = False) Then
                Me._dDocLetterDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2). A stored 1500.50 arrives as 1500.50D, and NULL arrives as an empty
    ''' Nullable(Of Decimal).
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_nAbonnePrice", DbType:="Decimal(18,2)")> _
    Public Property nAbonnePrice() As System.Nullable(Of Decimal)
        Get
            Return Me._nAbonnePrice
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality ignores trailing zeros, so 1500.5D and 1500.50D compare equal and
            ' the store is skipped.
            If (Me._nAbonnePrice.Equals(value) = False) Then
                Me._nAbonnePrice = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strFicheNo", DbType:="NVarChar(MAX)")> _
    Public Property strFicheNo() As String
        Get
            Return Me._strFicheNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strFicheNo, value) = False) Then
                Me._strFicheNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dAbonneExtendDate", DbType:="NVarChar(MAX)")> _
    Public Property dAbonneExtendDate() As String
        Get
            Return Me._dAbonneExtendDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dAbonneExtendDate, value) = False) Then
                Me._dAbonneExtendDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like text column. No ordering against dAbonneExtendDate is checked.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dAbonneValidDate", DbType:="NVarChar(MAX)")> _
    Public Property dAbonneValidDate() As String
        Get
            Return Me._dAbonneValidDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dAbonneValidDate, value) = False) Then
                Me._dAbonneValidDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snTransferType", DbType:="SmallInt")> _
    Public Property snTransferType() As System.Nullable(Of Short)
        Get
            Return Me._snTransferType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snTransferType.Equals(value) = False) Then
                Me._snTransferType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text stored beside snTransferType.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strTransferType", DbType:="NVarChar(MAX)")> _
    Public Property strTransferType() As String
        Get
            Return Me._strTransferType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strTransferType, value) = False) Then
                Me._strTransferType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strTransLetterNo", DbType:="NVarChar(MAX)")> _
    Public Property strTransLetterNo() As String
        Get
            Return Me._strTransLetterNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strTransLetterNo, value) = False) Then
                Me._strTransLetterNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dTransLetterDate", DbType:="NVarChar(MAX)")> _
    Public Property dTransLetterDate() As String
        Get
            Return Me._dTransLetterDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dTransLetterDate, value) = False) Then
                Me._dTransLetterDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt. The spelling Aggreement must match the column name exactly.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snJobAggreementType", DbType:="SmallInt")> _
    Public Property snJobAggreementType() As System.Nullable(Of Short)
        Get
            Return Me._snJobAggreementType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snJobAggreementType.Equals(value) = False) Then
                Me._snJobAggreementType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text stored beside snJobAggreementType.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strJobAggreementType", DbType:="NVarChar(MAX)")> _
    Public Property strJobAggreementType() As String
        Get
            Return Me._strJobAggreementType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strJobAggreementType, value) = False) Then
                Me._strJobAggreementType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt mapped to Nullable(Of Byte), with a range of 0 to 255.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_tnJobSeriation", DbType:="TinyInt")> _
    Public Property tnJobSeriation() As System.Nullable(Of Byte)
        Get
            Return Me._tnJobSeriation
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._tnJobSeriation.Equals(value) = False) Then
                Me._tnJobSeriation = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snJobExportBase", DbType:="SmallInt")> _
    Public Property snJobExportBase() As System.Nullable(Of Short)
        Get
            Return Me._snJobExportBase
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snJobExportBase.Equals(value) = False) Then
                Me._snJobExportBase = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text stored beside snJobExportBase.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strJobExportBase", DbType:="NVarChar(MAX)")> _
    Public Property strJobExportBase() As String
        Get
            Return Me._strJobExportBase
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strJobExportBase, value) = False) Then
                Me._strJobExportBase = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt despite the b prefix.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bMemberShip", DbType:="SmallInt")> _
    Public Property bMemberShip() As System.Nullable(Of Short)
        Get
            Return Me._bMemberShip
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._bMemberShip.Equals(value) = False) Then
                Me._bMemberShip = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt. A year value of up to 32767 fits.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snPayYear", DbType:="SmallInt")> _
    Public Property snPayYear() As System.Nullable(Of Short)
        Get
            Return Me._snPayYear
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snPayYear.Equals(value) = False) Then
                Me._snPayYear = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bExportCard", DbType:="SmallInt")> _
    Public Property bExportCard() As System.Nullable(Of Short)
        Get
            Return Me._bExportCard
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._bExportCard.Equals(value) = False) Then
                Me._bExportCard = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dExportDate", DbType:="NVarChar(MAX)")> _
    Public Property dExportDate() As String
        Get
            Return Me._dExportDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dExportDate, value) = False) Then
                Me._dExportDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dValidDateCard", DbType:="NVarChar(MAX)")> _
    Public Property dValidDateCard() As String
        Get
            Return Me._dValidDateCard
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dValidDateCard, value) = False) Then
                Me._dValidDateCard = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bTopDegree", DbType:="SmallInt")> _
    Public Property bTopDegree() As System.Nullable(Of Short)
        Get
            Return Me._bTopDegree
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._bTopDegree.Equals(value) = False) Then
                Me._bTopDegree = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int NOT NULL mapped to a plain Integer, so a new object reads 0.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bIsBase", DbType:="Int NOT NULL")> _
    Public Property bIsBase() As Integer
        Get
            Return Me._bIsBase
        End Get
        Set(ByVal value As Integer)
            ' Same inequality test as ID and BTransfer. The store happens only when the integers
            ' differ.
            If ((Me._bIsBase = value) _
                        = False) Then
                Me._bIsBase = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Despite the n prefix, the column is NVarChar(MAX), so the value is text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_nBaseFieldCode", DbType:="NVarChar(MAX)")> _
    Public Property nBaseFieldCode() As String
        Get
            Return Me._nBaseFieldCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._nBaseFieldCode, value) = False) Then
                Me._nBaseFieldCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Year kept as text, not as a number.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strMembershipYear", DbType:="NVarChar(MAX)")> _
    Public Property strMembershipYear() As String
        Get
            Return Me._strMembershipYear
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strMembershipYear, value) = False) Then
                Me._strMembershipYear = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bDutyCard", DbType:="SmallInt")> _
    Public Property bDutyCard() As System.Nullable(Of Short)
        Get
            Return Me._bDutyCard
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._bDutyCard.Equals(value) = False) Then
                Me._bDutyCard = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column. Its name begins with capital letters, and the mapped column name must
    ''' match them exactly.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_NIDPrivacyCityFrom", DbType:="Int")> _
    Public Property NIDPrivacyCityFrom() As System.Nullable(Of Integer)
        Get
            Return Me._NIDPrivacyCityFrom
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._NIDPrivacyCityFrom.Equals(value) = False) Then
                Me._NIDPrivacyCityFrom = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strPrivacyCityNameFrom", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyCityNameFrom() As String
        Get
            Return Me._strPrivacyCityNameFrom
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strPrivacyCityNameFrom, value) = False) Then
                Me._strPrivacyCityNameFrom = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snPrivacyCodeFrom", DbType:="SmallInt")> _
    Public Property snPrivacyCodeFrom() As System.Nullable(Of Short)
        Get
            Return Me._snPrivacyCodeFrom
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snPrivacyCodeFrom.Equals(value) = False) Then
                Me._snPrivacyCodeFrom = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strPrivacyNameFrom", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyNameFrom() As String
        Get
            Return Me._strPrivacyNameFrom
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strPrivacyNameFrom, value) = False) Then
                Me._strPrivacyNameFrom = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column, mapped separately from NIDPrivacyCityFrom.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_NIDPrivacyCityTo", DbType:="Int")> _
    Public Property NIDPrivacyCityTo() As System.Nullable(Of Integer)
        Get
            Return Me._NIDPrivacyCityTo
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._NIDPrivacyCityTo.Equals(value) = False) Then
                Me._NIDPrivacyCityTo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strPrivacyCityNameTo", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyCityNameTo() As String
        Get
            Return Me._strPrivacyCityNameTo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strPrivacyCityNameTo, value) = False) Then
                Me._strPrivacyCityNameTo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snPrivacyCodeTo", DbType:="SmallInt")> _
    Public Property snPrivacyCodeTo() As System.Nullable(Of Short)
        Get
            Return Me._snPrivacyCodeTo
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snPrivacyCodeTo.Equals(value) = False) Then
                Me._snPrivacyCodeTo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strPrivacyNameTo", DbType:="NVarChar(MAX)")> _
    Public Property strPrivacyNameTo() As String
        Get
            Return Me._strPrivacyNameTo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strPrivacyNameTo, value) = False) Then
                Me._strPrivacyNameTo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strOrganDabirNo", DbType:="NVarChar(MAX)")> _
    Public Property strOrganDabirNo() As String
        Get
            Return Me._strOrganDabirNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strOrganDabirNo, value) = False) Then
                Me._strOrganDabirNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dOrganDate", DbType:="NVarChar(MAX)")> _
    Public Property dOrganDate() As String
        Get
            Return Me._dOrganDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dOrganDate, value) = False) Then
                Me._dOrganDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL with CanBeNull false, like Expr1. Setting Nothing here is still accepted by the
    ''' property.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strIsBase", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=false)> _
    Public Property strIsBase() As String
        Get
            Return Me._strIsBase
        End Get
        Set(ByVal value As String)
            ' Nothing compared with any stored string is unequal, so assigning Nothing always
            ' clears a stored value here.
            If (String.Equals(Me._strIsBase, value) = False) Then
                Me._strIsBase = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt NOT NULL mapped to a plain Short.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bIsDead", DbType:="SmallInt NOT NULL")> _
    Public Property bIsDead() As Short
        Get
            Return Me._bIsDead
        End Get
        Set(ByVal value As Short)
            ' Same integer inequality test. Assigning the current value is a no-op.
            If ((Me._bIsDead = value) _
                        = False) Then
                Me._bIsDead = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt NOT NULL mapped to a plain Short, defaulting to 0.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_bDeleted", DbType:="SmallInt NOT NULL")> _
    Public Property bDeleted() As Short
        Get
            Return Me._bDeleted
        End Get
        Set(ByVal value As Short)
            ' Integer inequality guard. For example, changing 0 to 1 stores the new value, and a
            ' repeated 1 does not.
            If ((Me._bDeleted = value) _
                        = False) Then
                Me._bDeleted = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snParvandehStatus", DbType:="SmallInt")> _
    Public Property snParvandehStatus() As System.Nullable(Of Short)
        Get
            Return Me._snParvandehStatus
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snParvandehStatus.Equals(value) = False) Then
                Me._snParvandehStatus = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text stored beside snParvandehStatus.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strParvandehStatus", DbType:="NVarChar(MAX)")> _
    Public Property strParvandehStatus() As String
        Get
            Return Me._strParvandehStatus
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strParvandehStatus, value) = False) Then
                Me._strParvandehStatus = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column, separate from the text column شهر محل سكونت.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_NIDPrivacyCityHome", DbType:="Int")> _
    Public Property NIDPrivacyCityHome() As System.Nullable(Of Integer)
        Get
            Return Me._NIDPrivacyCityHome
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._NIDPrivacyCityHome.Equals(value) = False) Then
                Me._NIDPrivacyCityHome = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_NIDPrivacyCityWork", DbType:="Int")> _
    Public Property NIDPrivacyCityWork() As System.Nullable(Of Integer)
        Get
            Return Me._NIDPrivacyCityWork
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._NIDPrivacyCityWork.Equals(value) = False) Then
                Me._NIDPrivacyCityWork = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable SmallInt column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snAgencyCode", DbType:="SmallInt")> _
    Public Property snAgencyCode() As System.Nullable(Of Short)
        Get
            Return Me._snAgencyCode
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._snAgencyCode.Equals(value) = False) Then
                Me._snAgencyCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date-like name mapped to text.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dChangeContactAddress", DbType:="NVarChar(MAX)")> _
    Public Property dChangeContactAddress() As String
        Get
            Return Me._dChangeContactAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dChangeContactAddress, value) = False) Then
                Me._dChangeContactAddress = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, even though the name begins with d.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_dFileStatus", DbType:="NVarChar(MAX)")> _
    Public Property dFileStatus() As String
        Get
            Return Me._dFileStatus
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dFileStatus, value) = False) Then
                Me._dFileStatus = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strStudyFieldBaseName", DbType:="NVarChar(MAX)")> _
    Public Property strStudyFieldBaseName() As String
        Get
            Return Me._strStudyFieldBaseName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strStudyFieldBaseName, value) = False) Then
                Me._strStudyFieldBaseName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, separate from the Int column nStudyField.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strStudyField", DbType:="NVarChar(MAX)")> _
    Public Property strStudyField() As String
        Get
            Return Me._strStudyField
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strStudyField, value) = False) Then
                Me._strStudyField = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The capital S in the property name must match the mapped column name.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_StrControllerAbility", DbType:="NVarChar(MAX)")> _
    Public Property StrControllerAbility() As String
        Get
            Return Me._StrControllerAbility
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StrControllerAbility, value) = False) Then
                Me._StrControllerAbility = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_strControllerDegree", DbType:="NVarChar(MAX)")> _
    Public Property strControllerDegree() As String
        Get
            Return Me._strControllerDegree
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._strControllerDegree, value) = False) Then
                Me._strControllerDegree = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Despite the sn prefix, the column is NVarChar(MAX), so the value is text, not a SmallInt.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_snDegreeCode", DbType:="NVarChar(MAX)")> _
    Public Property snDegreeCode() As String
        Get
            Return Me._snDegreeCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._snDegreeCode, value) = False) Then
                Me._snDegreeCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(1), so the column holds at most one character. The property itself accepts a string
    ''' of any length.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_N", DbType:="NVarChar(1)")> _
    Public Property N() As String
        Get
            Return Me._N
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison on a single character: "a" against "A" differ, and so do Nothing
            ' against "".
            If (String.Equals(Me._N, value) = False) Then
                Me._N = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another NVarChar(1) column, holding at most one character.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_T", DbType:="NVarChar(1)")> _
    Public Property T() As String
        Get
            Return Me._T
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._T, value) = False) Then
                Me._T = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last mapped column, also NVarChar(1).
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_E", DbType:="NVarChar(1)")> _
    Public Property E() As String
        Get
            Return Me._E
        End Get
        Set(ByVal value As String)
            ' The same guarded assignment as every other string setter in the class.
            If (String.Equals(Me._E, value) = False) Then
                Me._E = value
            End If
        End Set
    End Property
End Class
