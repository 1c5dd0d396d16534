''' <summary>
''' Holds one member profile as plain typed values, with a default target table name kept in TbName.
''' Each property is a bare wrapper over its field with no validation, conversion or change
''' tracking. There is no constructor, so numeric fields start at 0 and strings start as Nothing
''' until assigned. Unlike MemberCoreWorkLog, it does not inherit BaseDataInfo and carries no column
''' metadata, only the values themselves. Dates, times, identifiers and phone numbers are all
''' strings, while code fields use Short or Integer depending on the field.
''' </summary>
Public Class MemberProfileEntity
    ''' <summary>
    ''' This is an instance field with a default, so every new object starts with the
    ''' schema-qualified name. A caller may point one instance at another table without affecting
    ''' other instances.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberProfile"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is a Decimal, like MemberCore below, rather than an Integer. An unassigned ID reads as 0,
    ''' which cannot be told apart from an assigned 0.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' This field shares its name with the numeric foreign-key column in MemberCoreWorkLog. Nothing
    ''' here checks that the value refers to an existing row.
    ''' </summary>
    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' MW_ fields are Short, so they hold -32768 to 32767. An implicit or CShort conversion of a
    ''' value outside that range throws OverflowException rather than being stored.
    ''' </summary>
    Private M_MW_ProfileType As Short
    Public Property MW_ProfileType() As Short
        Get
            Return M_MW_ProfileType
        End Get
        Set(ByVal value As Short)
            M_MW_ProfileType = value
        End Set
    End Property
    ''' <summary>
    ''' FullName is stored separately from FirstName and LastName, and no setter derives one from
    ''' the others. A caller that changes a name part must also update FullName if the two should
    ''' agree.
    ''' </summary>
    Private M_FullName As String
    Public Property FullName() As String
        Get
            Return M_FullName
        End Get
        Set(ByVal value As String)
            M_FullName = value
        End Set
    End Property
    Private M_FirstName As String
    Public Property FirstName() As String
        Get
            Return M_FirstName
        End Get
        Set(ByVal value As String)
            M_FirstName = value
        End Set
    End Property
    Private M_LastName As String
    Public Property LastName() As String
        Get
            Return M_LastName
        End Get
        Set(ByVal value As String)
            M_LastName = value
        End Set
    End Property
    Private M_MW_Marital As Short
    Public Property MW_Marital() As Short
        Get
            Return M_MW_Marital
        End Get
        Set(ByVal value As Short)
            M_MW_Marital = value
        End Set
    End Property
    Private M_FatherName As String
    Public Property FatherName() As String
        Get
            Return M_FatherName
        End Get
        Set(ByVal value As String)
            M_FatherName = value
        End Set
    End Property
    ''' <summary>
    ''' The Latin name fields are independent of FirstName and LastName; nothing copies or checks
    ''' values between them.
    ''' </summary>
    Private M_LatinFirstName As String
    Public Property LatinFirstName() As String
        Get
            Return M_LatinFirstName
        End Get
        Set(ByVal value As String)
            M_LatinFirstName = value
        End Set
    End Property
    Private M_LatinLastName As String
    Public Property LatinLastName() As String
        Get
            Return M_LatinLastName
        End Get
        Set(ByVal value As String)
            M_LatinLastName = value
        End Set
    End Property
    ''' <summary>
    ''' IdentityNo, its serial and NationalCode are strings, which keeps leading zeros. A code such
    ''' as "0012345678" would lose its two leading zeros if held as a number.
    ''' </summary>
    Private M_IdentityNo As String
    Public Property IdentityNo() As String
        Get
            Return M_IdentityNo
        End Get
        Set(ByVal value As String)
            M_IdentityNo = value
        End Set
    End Property
    Private M_IdentityNoSerial As String
    Public Property IdentityNoSerial() As String
        Get
            Return M_IdentityNoSerial
        End Get
        Set(ByVal value As String)
            M_IdentityNoSerial = value
        End Set
    End Property
    Private M_NationalCode As String
    Public Property NationalCode() As String
        Get
            Return M_NationalCode
        End Get
        Set(ByVal value As String)
            M_NationalCode = value
        End Set
    End Property
    Private M_IdentityIssuancePlace As String
    Public Property IdentityIssuancePlace() As String
        Get
            Return M_IdentityIssuancePlace
        End Get
        Set(ByVal value As String)
            M_IdentityIssuancePlace = value
        End Set
    End Property
    Private M_Nationality As String
    Public Property Nationality() As String
        Get
            Return M_Nationality
        End Get
        Set(ByVal value As String)
            M_Nationality = value
        End Set
    End Property
    Private M_MW_Gender As Short
    Public Property MW_Gender() As Short
        Get
            Return M_MW_Gender
        End Get
        Set(ByVal value As Short)
            M_MW_Gender = value
        End Set
    End Property
    ''' <summary>
    ''' BirthDate is raw text with no parsing, so comparing two values compares strings. That order
    ''' matches calendar order only when every value uses the same fixed-width format.
    ''' </summary>
    Private M_BirthDate As String
    Public Property BirthDate() As String
        Get
            Return M_BirthDate
        End Get
        Set(ByVal value As String)
            M_BirthDate = value
        End Set
    End Property
    Private M_BirthPlace As String
    Public Property BirthPlace() As String
        Get
            Return M_BirthPlace
        End Get
        Set(ByVal value As String)
            M_BirthPlace = value
        End Set
    End Property
    Private M_MW_Duty As Short
    Public Property MW_Duty() As Short
        Get
            Return M_MW_Duty
        End Get
        Set(ByVal value As Short)
            M_MW_Duty = value
        End Set
    End Property
    Private M_Email As String
    Public Property Email() As String
        Get
            Return M_Email
        End Get
        Set(ByVal value As String)
            M_Email = value
        End Set
    End Property
    ''' <summary>
    ''' The religion codes are Short while BI_CityBirth is Integer, so BI_ codes do not share one
    ''' width. Copying an Integer code into a Short field can overflow, whereas the reverse cannot.
    ''' </summary>
    Private M_BI_ReligonSub As Short
    Public Property BI_ReligonSub() As Short
        Get
            Return M_BI_ReligonSub
        End Get
        Set(ByVal value As Short)
            M_BI_ReligonSub = value
        End Set
    End Property
    Private M_BI_Religon As Short
    Public Property BI_Religon() As Short
        Get
            Return M_BI_Religon
        End Get
        Set(ByVal value As Short)
            M_BI_Religon = value
        End Set
    End Property
    Private M_BI_CityBirth As Integer
    Public Property BI_CityBirth() As Integer
        Get
            Return M_BI_CityBirth
        End Get
        Set(ByVal value As Integer)
            M_BI_CityBirth = value
        End Set
    End Property
    ''' <summary>
    ''' Phone numbers are strings, so leading zeros, separators and any plus sign stay exactly as
    ''' assigned.
    ''' </summary>
    Private M_MainBusinessPhoneNumber As String
    Public Property MainBusinessPhoneNumber() As String
        Get
            Return M_MainBusinessPhoneNumber
        End Get
        Set(ByVal value As String)
            M_MainBusinessPhoneNumber = value
        End Set
    End Property
    Private M_MainHousePhoneNumber As String
    Public Property MainHousePhoneNumber() As String
        Get
            Return M_MainHousePhoneNumber
        End Get
        Set(ByVal value As String)
            M_MainHousePhoneNumber = value
        End Set
    End Property
    ''' <summary>
    ''' Business and house addresses and postcards come in parallel pairs, and setting one member of
    ''' a pair never touches the other.
    ''' </summary>
    Private M_MainBusinessAddress As String
    Public Property MainBusinessAddress() As String
        Get
            Return M_MainBusinessAddress
        End Get
        Set(ByVal value As String)
            M_MainBusinessAddress = value
        End Set
    End Property
    Private M_MainHouseAddress As String
    Public Property MainHouseAddress() As String
        Get
            Return M_MainHouseAddress
        End Get
        Set(ByVal value As String)
            M_MainHouseAddress = value
        End Set
    End Property
    Private M_MainBusinessPostCard As String
    Public Property MainBusinessPostCard() As String
        Get
            Return M_MainBusinessPostCard
        End Get
        Set(ByVal value As String)
            M_MainBusinessPostCard = value
        End Set
    End Property
    Private M_MainHousePostCard As String
    Public Property MainHousePostCard() As String
        Get
            Return M_MainHousePostCard
        End Get
        Set(ByVal value As String)
            M_MainHousePostCard = value
        End Set
    End Property
    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As String)
            M_Mobile = value
        End Set
    End Property
    Private M_FaxNo As String
    Public Property FaxNo() As String
        Get
            Return M_FaxNo
        End Get
        Set(ByVal value As String)
            M_FaxNo = value
        End Set
    End Property
    ''' <summary>
    ''' BI_City is an Integer like BI_CityBirth. The work log's BI_City column is also tagged
    ''' numeric.
    ''' </summary>
    Private M_BI_City As Integer
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
        End Set
    End Property
    Private M_GraduatePlace As String
    Public Property GraduatePlace() As String
        Get
            Return M_GraduatePlace
        End Get
        Set(ByVal value As String)
            M_GraduatePlace = value
        End Set
    End Property
    ''' <summary>
    ''' The education degree and field codes are Short, unlike the Integer graduate location codes
    ''' further down.
    ''' </summary>
    Private M_BI_EducationDegree As Short
    Public Property BI_EducationDegree() As Short
        Get
            Return M_BI_EducationDegree
        End Get
        Set(ByVal value As Short)
            M_BI_EducationDegree = value
        End Set
    End Property
    Private M_BI_EducationField As Short
    Public Property BI_EducationField() As Short
        Get
            Return M_BI_EducationField
        End Get
        Set(ByVal value As Short)
            M_BI_EducationField = value
        End Set
    End Property
    Private M_GraduateDate As String
    Public Property GraduateDate() As String
        Get
            Return M_GraduateDate
        End Get
        Set(ByVal value As String)
            M_GraduateDate = value
        End Set
    End Property
    Private M_EPhoneNumber As String
    Public Property EPhoneNumber() As String
        Get
            Return M_EPhoneNumber
        End Get
        Set(ByVal value As String)
            M_EPhoneNumber = value
        End Set
    End Property
    Private M_SubjectFinalEducation As String
    Public Property SubjectFinalEducation() As String
        Get
            Return M_SubjectFinalEducation
        End Get
        Set(ByVal value As String)
            M_SubjectFinalEducation = value
        End Set
    End Property
    ''' <summary>
    ''' The status code uses the same Short form as the other MW_ fields. No allowed values or
    ''' transitions are enforced by the setter.
    ''' </summary>
    Private M_MW_ProfileStatuse As Short
    Public Property MW_ProfileStatuse() As Short
        Get
            Return M_MW_ProfileStatuse
        End Get
        Set(ByVal value As Short)
            M_MW_ProfileStatuse = value
        End Set
    End Property
    Private M_RefNOPayment As String
    Public Property RefNOPayment() As String
        Get
            Return M_RefNOPayment
        End Get
        Set(ByVal value As String)
            M_RefNOPayment = value
        End Set
    End Property
    ''' <summary>
    ''' PaymentValue is an Integer, which caps it at 2,147,483,647; a larger amount fails on
    ''' conversion rather than being stored. Negative values are accepted, since the setter does no
    ''' check.
    ''' </summary>
    Private M_PaymentValue As Integer
    Public Property PaymentValue() As Integer
        Get
            Return M_PaymentValue
        End Get
        Set(ByVal value As Integer)
            M_PaymentValue = value
        End Set
    End Property
    ''' <summary>
    ''' PaymentDate and PaymentTime are kept as two separate strings, so combining them into a
    ''' single moment is left to callers.
    ''' </summary>
    Private M_PaymentDate As String
    Public Property PaymentDate() As String
        Get
            Return M_PaymentDate
        End Get
        Set(ByVal value As String)
            M_PaymentDate = value
        End Set
    End Property
    Private M_PaymentTime As String
    Public Property PaymentTime() As String
        Get
            Return M_PaymentTime
        End Get
        Set(ByVal value As String)
            M_PaymentTime = value
        End Set
    End Property
    Private M_LetterToUniNo As String
    Public Property LetterToUniNo() As String
        Get
            Return M_LetterToUniNo
        End Get
        Set(ByVal value As String)
            M_LetterToUniNo = value
        End Set
    End Property
    ''' <summary>
    ''' User and admin comments and their edit timestamps are separate fields. Setting a comment
    ''' does not touch any timestamp, so callers must fill UserEditDateTime or AdminEditDateTime
    ''' themselves.
    ''' </summary>
    Private M_UserComment As String
    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As String)
            M_UserComment = value
        End Set
    End Property
    Private M_AdminComment As String
    Public Property AdminComment() As String
        Get
            Return M_AdminComment
        End Get
        Set(ByVal value As String)
            M_AdminComment = value
        End Set
    End Property
    Private M_UserEditDateTime As String
    Public Property UserEditDateTime() As String
        Get
            Return M_UserEditDateTime
        End Get
        Set(ByVal value As String)
            M_UserEditDateTime = value
        End Set
    End Property
    Private M_AdminEditDateTime As String
    Public Property AdminEditDateTime() As String
        Get
            Return M_AdminEditDateTime
        End Get
        Set(ByVal value As String)
            M_AdminEditDateTime = value
        End Set
    End Property
    ''' <summary>
    ''' OwnMoneyValue has the same Integer range and 0 default as PaymentValue.
    ''' </summary>
    Private M_OwnMoneyValue As Integer
    Public Property OwnMoneyValue() As Integer
        Get
            Return M_OwnMoneyValue
        End Get
        Set(ByVal value As Integer)
            M_OwnMoneyValue = value
        End Set
    End Property
    Private M_LicenseNO As String
    Public Property LicenseNO() As String
        Get
            Return M_LicenseNO
        End Get
        Set(ByVal value As String)
            M_LicenseNO = value
        End Set
    End Property
    ''' <summary>
    ''' ExpireDate is text like the other dates, so any expiry check needs the caller to parse it
    ''' first.
    ''' </summary>
    Private M_ExpireDate As String
    Public Property ExpireDate() As String
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As String)
            M_ExpireDate = value
        End Set
    End Property
    ''' <summary>
    ''' The graduate province, city and country codes are three independent Integers. Nothing checks
    ''' that the city lies in the province or the province in the country.
    ''' </summary>
    Private M_BI_ProvinceGraduate As Integer
    Public Property BI_ProvinceGraduate() As Integer
        Get
            Return M_BI_ProvinceGraduate
        End Get
        Set(ByVal value As Integer)
            M_BI_ProvinceGraduate = value
        End Set
    End Property
    Private M_BI_CityGraduate As Integer
    Public Property BI_CityGraduate() As Integer
        Get
            Return M_BI_CityGraduate
        End Get
        Set(ByVal value As Integer)
            M_BI_CityGraduate = value
        End Set
    End Property
    Private M_Academicorientation As String
    Public Property Academicorientation() As String
        Get
            Return M_Academicorientation
        End Get
        Set(ByVal value As String)
            M_Academicorientation = value
        End Set
    End Property
    Private M_BI_CountryGraduate As Integer
    Public Property BI_CountryGraduate() As Integer
        Get
            Return M_BI_CountryGraduate
        End Get
        Set(ByVal value As Integer)
            M_BI_CountryGraduate = value
        End Set
    End Property
    ''' <summary>
    ''' GraduateStartDate pairs with GraduateDate earlier in the class, but no code checks that the
    ''' start comes before it.
    ''' </summary>
    Private M_GraduateStartDate As String
    Public Property GraduateStartDate() As String
        Get
            Return M_GraduateStartDate
        End Get
        Set(ByVal value As String)
            M_GraduateStartDate = value
        End Set
    End Property
End Class
