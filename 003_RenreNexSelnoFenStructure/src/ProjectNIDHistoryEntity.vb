''' <summary>
''' DB طراحی شده برای طرح 
''' </summary>
''' <remarks></remarks>
Public Class ProjectNIDHistoryEntity

    ''' <summary>
    ''' The default table name includes the dbo schema. It can be replaced per instance through the
    ''' setter, and the new value is not checked.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNIDHistory"
    ''' <summary>
    ''' نام جدول
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TbName() As String
        Get
            ' The getter returns the default name unless the setter has been called on this
            ' instance.
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' ID is a Decimal key. It reads 0 until assigned, so a fresh instance cannot be told apart
    ''' from one that holds ID 0.
    ''' </summary>
    Private M_ID As Decimal
    ''' <summary>
    ''' ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(value As Decimal)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' NID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private M_NID As String
    ''' <summary>
    ''' NID کد نوسازی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NID() As String
        Get
            ' Every String property in this class starts as Nothing, not as an empty string.
            Return M_NID
        End Get
        Set(value As String)
            M_NID = value
        End Set
    End Property

    ''' <summary>
    ''' The name is plain text, with no format or length rule applied.
    ''' </summary>
    Private M_OwnerFullName As String
    ''' <summary>
    ''' نام مالک
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property OwnerFullName() As String
        Get
            Return M_OwnerFullName
        End Get
        Set(value As String)
            M_OwnerFullName = value
        End Set
    End Property

    ''' <summary>
    ''' The description is free text, with no length limit applied here.
    ''' </summary>
    Private M_Description As String
    ''' <summary>
    ''' Description
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(value As String)
            M_Description = value
        End Set
    End Property

    ''' <summary>
    ''' BI_Province, BI_City and BI_Region are Integer codes. None of them is checked against any
    ''' list here, and each defaults to 0.
    ''' </summary>
    Private M_BI_Province As Integer
    ''' <summary>
    ''' BI_Province
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_Province() As Integer
        Get
            Return M_BI_Province
        End Get
        Set(value As Integer)
            M_BI_Province = value
        End Set
    End Property

    Private M_BI_City As Integer
    ''' <summary>
    ''' BI_City
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(value As Integer)
            M_BI_City = value
        End Set
    End Property
    ''' <summary>
    ''' The mobile number is kept as a string, which preserves leading zeros that a numeric type
    ''' would drop. No digit or length check is made.
    ''' </summary>
    Private M_MobileProject As String
    ''' <summary>
    ''' شماره همراه
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MobileProject() As String
        Get
            Return M_MobileProject
        End Get
        Set(value As String)
            M_MobileProject = value
        End Set
    End Property
    ''' <summary>
    ''' The fixed phone number is stored as text in the same way as the mobile number, so leading
    ''' zeros survive.
    ''' </summary>
    Private M_PhoneProject As String
    ''' <summary>
    ''' شماره ثابت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PhoneProject() As String
        Get
            Return M_PhoneProject
        End Get
        Set(value As String)
            M_PhoneProject = value
        End Set
    End Property

    ''' <summary>
    ''' The address is free text, with no structure or validation.
    ''' </summary>
    Private M_AddressProject As String
    ''' <summary>
    ''' AddressProject
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AddressProject() As String
        Get
            Return M_AddressProject
        End Get
        Set(value As String)
            M_AddressProject = value
        End Set
    End Property

    ''' <summary>
    ''' The summary gives a length of 2, and ReqNoP2's summary gives 8, but both setters accept
    ''' strings of any length. Nothing in this class builds ReqNo from the two parts.
    ''' </summary>
    Private M_ReqNoP1 As String
    ''' <summary>
    ''' Length=2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReqNoP1() As String
        Get
            Return M_ReqNoP1
        End Get
        Set(value As String)
            ' The value is stored as given, without trimming or padding to the stated length.
            M_ReqNoP1 = value
        End Set
    End Property

    Private M_ReqNoP2 As String
    ''' <summary>
    ''' Length=8
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReqNoP2() As String
        Get
            Return M_ReqNoP2
        End Get
        Set(value As String)
            M_ReqNoP2 = value
        End Set
    End Property

    ''' <summary>
    ''' ReqNo is independent of ReqNoP1 and ReqNoP2: assigning the parts does not change it.
    ''' </summary>
    Private M_ReqNo As String
    ''' <summary>
    ''' ReqNo
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReqNo() As String
        Get
            Return M_ReqNo
        End Get
        Set(value As String)
            M_ReqNo = value
        End Set
    End Property

    ''' <summary>
    ''' RefNo is a separate text value with no link to ReqNo in this class.
    ''' </summary>
    Private M_RefNo As String
    ''' <summary>
    ''' RefNo
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RefNo() As String
        Get
            Return M_RefNo
        End Get
        Set(value As String)
            M_RefNo = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer code whose summary labels it "نوع نقشه". It defaults to 0.
    ''' </summary>
    Private M_BI_ProjectReqType As Integer
    ''' <summary>
    ''' نوع نقشه
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_ProjectReqType() As Integer
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(value As Integer)
            M_BI_ProjectReqType = value
        End Set
    End Property

    ''' <summary>
    ''' TotalMetraj is Integer here, unlike MainMetraj and PercentProject, so this property cannot
    ''' hold a fractional area. ProjectNIDExtraMetrajEntity keeps its TotalMetraj as Double.
    ''' </summary>
    Private M_TotalMetraj As Integer
    ''' <summary>
    ''' TotalMetraj
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TotalMetraj() As Integer
        Get
            Return M_TotalMetraj
        End Get
        Set(value As Integer)
            M_TotalMetraj = value
        End Set
    End Property

    ''' <summary>
    ''' The summary states 18,2, but the property is a Double and stores whatever it is given, with
    ''' no rounding to two decimals. For example, 12.345 stays 12.345 here.
    ''' </summary>
    Private M_PercentProject As Double
    ''' <summary>
    ''' Length=18,2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PercentProject() As Double
        Get
            Return M_PercentProject
        End Get
        Set(value As Double)
            M_PercentProject = value
        End Set
    End Property

    ''' <summary>
    ''' The same 18,2 note applies here, with the same unrounded Double storage as PercentProject.
    ''' </summary>
    Private M_MainMetraj As Double
    ''' <summary>
    ''' Length=18,2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MainMetraj() As Double
        Get
            Return M_MainMetraj
        End Get
        Set(value As Double)
            M_MainMetraj = value
        End Set
    End Property

    ''' <summary>
    ''' LevelJob is kept as text, so any ordering or comparison of its values is string-based.
    ''' </summary>
    Private M_LevelJob As String
    ''' <summary>
    ''' LevelJob
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LevelJob() As String
        Get
            Return M_LevelJob
        End Get
        Set(value As String)
            M_LevelJob = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer code that defaults to 0 when unset.
    ''' </summary>
    Private M_BI_ProjectLicType As Integer
    ''' <summary>
    ''' BI_ProjectLicType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_ProjectLicType() As Integer
        Get
            Return M_BI_ProjectLicType
        End Get
        Set(value As Integer)
            M_BI_ProjectLicType = value
        End Set
    End Property

    ''' <summary>
    ''' The licence number is stored as text, which keeps any leading zeros and separators.
    ''' </summary>
    Private M_LiceNo As String
    ''' <summary>
    ''' شماره پروانه
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LiceNo() As String
        Get
            Return M_LiceNo
        End Get
        Set(value As String)
            M_LiceNo = value
        End Set
    End Property

    ''' <summary>
    ''' LiceDate is a string, as are ModifiedDate and CreatedDate, so no date parsing or range check
    ''' occurs in this class.
    ''' </summary>
    Private M_LiceDate As String
    ''' <summary>
    ''' LiceDate
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LiceDate() As String
        Get
            Return M_LiceDate
        End Get
        Set(value As String)
            M_LiceDate = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer with no check against any floor data; it defaults to 0.
    ''' </summary>
    Private M_MaxFloor As Integer
    ''' <summary>
    ''' MaxFloor
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MaxFloor() As Integer
        Get
            Return M_MaxFloor
        End Get
        Set(value As Integer)
            M_MaxFloor = value
        End Set
    End Property

    ''' <summary>
    ''' A text value whose format is not enforced.
    ''' </summary>
    Private M_RegPlak As String
    ''' <summary>
    ''' RegPlak
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RegPlak() As String
        Get
            Return M_RegPlak
        End Get
        Set(value As String)
            M_RegPlak = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer code with the same 0 default as BI_Province and BI_City.
    ''' </summary>
    Private M_BI_Region As Integer
    ''' <summary>
    ''' BI_Region
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_Region() As Integer
        Get
            Return M_BI_Region
        End Get
        Set(value As Integer)
            M_BI_Region = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer with no range check, so any whole number, including 0 or a negative value, is
    ''' accepted.
    ''' </summary>
    Private M_YearWork As Integer
    ''' <summary>
    ''' YearWork
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property YearWork() As Integer
        Get
            Return M_YearWork
        End Get
        Set(value As Integer)
            M_YearWork = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer code that reads 0 when unset.
    ''' </summary>
    Private M_BI_StructureType As Integer
    ''' <summary>
    ''' BI_StructureType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_StructureType() As Integer
        Get
            Return M_BI_StructureType
        End Get
        Set(value As Integer)
            M_BI_StructureType = value
        End Set
    End Property

    ''' <summary>
    ''' Short, like the MW_ codes in the other entities, so values must fit in -32768 to 32767.
    ''' </summary>
    Private M_MW_GroupProjectType As Short
    ''' <summary>
    ''' MW_GroupProjectType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MW_GroupProjectType() As Short
        Get
            Return M_MW_GroupProjectType
        End Get
        Set(value As Short)
            M_MW_GroupProjectType = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Integer user references that read 0 when unset.
    ''' </summary>
    Private M_Modifier As Integer
    ''' <summary>
    ''' Modifier
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(value As Integer)
            M_Modifier = value
        End Set
    End Property

    ''' <summary>
    ''' The modification date is stored as text and is not parsed.
    ''' </summary>
    Private M_ModifiedDate As String
    ''' <summary>
    ''' ModifiedDate
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Integer
    ''' <summary>
    ''' Creator
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(value As Integer)
            M_Creator = value
        End Set
    End Property

    ''' <summary>
    ''' The creation date is kept as text like the other dates in this class.
    ''' </summary>
    Private M_CreatedDate As String
    ''' <summary>
    ''' CreatedDate
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(value As String)
            M_CreatedDate = value
        End Set
    End Property


End Class
