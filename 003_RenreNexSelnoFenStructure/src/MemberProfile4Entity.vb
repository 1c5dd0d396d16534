' Holds one member profile record in memory as private fields, each exposed through a public
' read/write property that stores and returns the value unchanged. No property validates, converts
' or derives anything, and none reads another, so values can be set in any order and partially
' filled instances are allowed. Each instance also carries a table name string, initialised to a
' schema-qualified name, which any caller may read or replace. Until set, numeric fields read as
' zero and string fields read as Nothing, so an unset value cannot be told apart from a stored
' zero.
Option Strict On

Public Class MemberProfile4Entity
    ''' <summary>
    ''' Declared with Dim at class level, which makes it Private. It is the only field with an
    ''' initialiser, so every new instance starts with this name and keeps it unless TbName is
    ''' assigned. The field is per instance, not Shared, so changing it on one object leaves all
    ''' others untouched.
    ''' </summary>
    Dim M_TbName As String = "dbo.MemberProfile4"

    ''' <summary>
    ''' Decimal rather than Integer, so identifiers above the Integer maximum of 2,147,483,647 still
    ''' fit. A new instance reports 0 here until a value is assigned.
    ''' </summary>
    Private M_ID As Decimal
    Private M_MemberCore As Decimal
    ''' <summary>
    ''' Short fields hold -32768 to 32767. Under Option Strict On an Integer source needs an
    ''' explicit CShort, and CShort(40000) throws OverflowException instead of wrapping.
    ''' </summary>
    Private M_MW_ProfileType As Short
    ''' <summary>
    ''' String fields start as Nothing, not an empty string. Reading FullName before it is set
    ''' returns Nothing, and calling a member such as Length on that result throws
    ''' NullReferenceException.
    ''' </summary>
    Private M_FullName As String
    Private M_FirstName As String
    Private M_LastName As String
    Private M_MW_Marital As Short
    Private M_FatherName As String
    Private M_LatinFirstName As String
    Private M_LatinLastName As String
    Private M_IdentityNo As String
    Private M_IdentityNoSerial As String
    Private M_NationalCode As String
    Private M_IdentityIssuancePlace As String
    Private M_Nationality As String
    Private M_MW_Gender As Short
    ''' <summary>
    ''' This and the other date fields are plain strings. Nothing parses or checks a format, so
    ''' whatever text the caller supplies is exactly what is read back, and date arithmetic needs an
    ''' explicit parse first.
    ''' </summary>
    Private M_BirthDate As String
    Private M_BirthPlace As String
    Private M_MW_Duty As Short
    Private M_Email As String
    Private M_BI_ReligonSub As Short
    Private M_BI_Religon As Short
    ''' <summary>
    ''' BI_CityBirth is Integer while BI_Religon and BI_ReligonSub are Short. Under Option Strict an
    ''' Integer value must be converted explicitly before it can go into one of the Short
    ''' properties.
    ''' </summary>
    Private M_BI_CityBirth As Integer
    Private M_MainBusinessPhoneNumber As String
    Private M_MainHousePhoneNumber As String
    Private M_MainBusinessAddress As String
    Private M_MainHouseAddress As String
    Private M_MainBusinessPostCard As String
    Private M_MainHousePostCard As String
    Private M_Mobile As String
    Private M_FaxNo As String
    Private M_BI_City As Integer
    Private M_GraduatePlace As String
    Private M_BI_EducationDegree As Short
    Private M_BI_EducationField As Short
    Private M_GraduateDate As String
    Private M_EPhoneNumber As String
    Private M_SubjectFinalEducation As String
    Private M_MW_ProfileStatuse As Short
    Private M_RefNOPayment As String
    ''' <summary>
    ''' A whole-number Integer. A Decimal amount must be converted explicitly, and CInt rounds
    ''' halves to even, so CInt(1500.75) gives 1501 but CInt(2.5) gives 2.
    ''' </summary>
    Private M_PaymentValue As Integer
    Private M_PaymentDate As String
    ''' <summary>
    ''' Kept apart from PaymentDate as a separate string; no code here combines or checks the two
    ''' together.
    ''' </summary>
    Private M_PaymentTime As String
    Private M_LetterToUniNo As String
    Private M_UserComment As String
    Private M_AdminComment As String
    Private M_UserEditDateTime As String
    Private M_AdminEditDateTime As String
    Private M_OwnMoneyValue As Integer
    Private M_LicenseNO As String
    Private M_ExpireDate As String
    Private M_BI_ProvinceGraduate As Integer
    Private M_BI_CityGraduate As Integer
    Private M_Academicorientation As String
    Private M_BI_CountryGraduate As Integer
    Private M_GraduateStartDate As String
    ''' <summary>
    ''' The setter accepts any string, including Nothing, without checking. A later read returns
    ''' whatever was last assigned, not the initial name.
    ''' </summary>
    Public Property TbName As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' A plain pass-through with no change notification: the getter returns the field and the
    ''' setter overwrites it. Every property below follows the same pattern, so a read always gives
    ''' exactly the last value written.
    ''' </summary>
    Public Property ID As Decimal
        Get
            Return M_ID
        End Get
        Set(value As Decimal)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal type as ID, so the two can be assigned to each other directly without
    ''' conversion.
    ''' </summary>
    Public Property MemberCore As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' Any Short is stored as given, including negatives. Nothing here limits it to a particular
    ''' set of codes.
    ''' </summary>
    Public Property MW_ProfileType As Short
        Get
            Return M_MW_ProfileType
        End Get
        Set(value As Short)
            M_MW_ProfileType = value
        End Set
    End Property

    Public Property FullName As String
        Get
            Return M_FullName
        End Get
        Set(value As String)
            M_FullName = value
        End Set
    End Property

    Public Property FirstName As String
        Get
            Return M_FirstName
        End Get
        Set(value As String)
            M_FirstName = value
        End Set
    End Property

    Public Property LastName As String
        Get
            Return M_LastName
        End Get
        Set(value As String)
            M_LastName = value
        End Set
    End Property
    ''' <summary>
    ''' No default marital value is applied. An instance never assigned here reports 0, the same as
    ''' an explicit 0.
    ''' </summary>
    Public Property MW_Marital As Short
        Get
            Return M_MW_Marital
        End Get
        Set(value As Short)
            M_MW_Marital = value
        End Set
    End Property

    Public Property FatherName As String
        Get
            Return M_FatherName
        End Get
        Set(value As String)
            M_FatherName = value
        End Set
    End Property

    Public Property LatinFirstName As String
        Get
            Return M_LatinFirstName
        End Get
        Set(value As String)
            M_LatinFirstName = value
        End Set
    End Property

    Public Property LatinLastName As String
        Get
            Return M_LatinLastName
        End Get
        Set(value As String)
            M_LatinLastName = value
        End Set
    End Property

    ''' <summary>
    ''' IdentityNo, IdentityNoSerial and NationalCode are strings, so leading zeros in values such
    ''' as "0012" are kept as typed, where a numeric type would drop them.
    ''' </summary>
    Public Property IdentityNo As String
        Get
            Return M_IdentityNo
        End Get
        Set(value As String)
            M_IdentityNo = value
        End Set
    End Property

    Public Property IdentityNoSerial As String
        Get
            Return M_IdentityNoSerial
        End Get
        Set(value As String)
            M_IdentityNoSerial = value
        End Set
    End Property

    Public Property NationalCode As String
        Get
            Return M_NationalCode
        End Get
        Set(value As String)
            M_NationalCode = value
        End Set
    End Property

    Public Property IdentityIssuancePlace As String
        Get
            Return M_IdentityIssuancePlace
        End Get
        Set(value As String)
            M_IdentityIssuancePlace = value
        End Set
    End Property

    Public Property Nationality As String
        Get
            Return M_Nationality
        End Get
        Set(value As String)
            M_Nationality = value
        End Set
    End Property
    Public Property MW_Gender As Short
        Get
            Return M_MW_Gender
        End Get
        Set(value As Short)
            M_MW_Gender = value
        End Set
    End Property

    Public Property BirthDate As String
        Get
            Return M_BirthDate
        End Get
        Set(value As String)
            M_BirthDate = value
        End Set
    End Property

    Public Property BirthPlace As String
        Get
            Return M_BirthPlace
        End Get
        Set(value As String)
            M_BirthPlace = value
        End Set
    End Property
    Public Property MW_Duty As Short
        Get
            Return M_MW_Duty
        End Get
        Set(value As Short)
            M_MW_Duty = value
        End Set
    End Property

    Public Property Email As String
        Get
            Return M_Email
        End Get
        Set(value As String)
            M_Email = value
        End Set
    End Property
    ''' <summary>
    ''' BI_ReligonSub and BI_Religon are stored independently. Nothing checks that one value is
    ''' consistent with the other.
    ''' </summary>
    Public Property BI_ReligonSub As Short
        Get
            Return M_BI_ReligonSub
        End Get
        Set(value As Short)
            M_BI_ReligonSub = value
        End Set
    End Property
    Public Property BI_Religon As Short
        Get
            Return M_BI_Religon
        End Get
        Set(value As Short)
            M_BI_Religon = value
        End Set
    End Property

    Public Property BI_CityBirth As Integer
        Get
            Return M_BI_CityBirth
        End Get
        Set(value As Integer)
            M_BI_CityBirth = value
        End Set
    End Property
    ''' <summary>
    ''' The phone, address and post card properties below accept any text, including Nothing or
    ''' empty, with no trimming or format check.
    ''' </summary>
    Public Property MainBusinessPhoneNumber As String
        Get
            Return M_MainBusinessPhoneNumber
        End Get
        Set(value As String)
            M_MainBusinessPhoneNumber = value
        End Set
    End Property

    Public Property MainHousePhoneNumber As String
        Get
            Return M_MainHousePhoneNumber
        End Get
        Set(value As String)
            M_MainHousePhoneNumber = value
        End Set
    End Property

    Public Property MainBusinessAddress As String
        Get
            Return M_MainBusinessAddress
        End Get
        Set(value As String)
            M_MainBusinessAddress = value
        End Set
    End Property

    Public Property MainHouseAddress As String
        Get
            Return M_MainHouseAddress
        End Get
        Set(value As String)
            M_MainHouseAddress = value
        End Set
    End Property

    Public Property MainBusinessPostCard As String
        Get
            Return M_MainBusinessPostCard
        End Get
        Set(value As String)
            M_MainBusinessPostCard = value
        End Set
    End Property

    Public Property MainHousePostCard As String
        Get
            Return M_MainHousePostCard
        End Get
        Set(value As String)
            M_MainHousePostCard = value
        End Set
    End Property
    Public Property Mobile As String
        Get
            Return M_Mobile
        End Get
        Set(value As String)
            M_Mobile = value
        End Set
    End Property
    Public Property FaxNo As String
        Get
            Return M_FaxNo
        End Get
        Set(value As String)
            M_FaxNo = value
        End Set
    End Property
    ''' <summary>
    ''' BI_City is a separate field from BI_CityBirth and BI_CityGraduate, so setting one never
    ''' changes the others.
    ''' </summary>
    Public Property BI_City As Integer
        Get
            Return M_BI_City
        End Get
        Set(value As Integer)
            M_BI_City = value
        End Set
    End Property
    Public Property GraduatePlace As String
        Get
            Return M_GraduatePlace
        End Get
        Set(value As String)
            M_GraduatePlace = value
        End Set
    End Property
    Public Property BI_EducationDegree As Short
        Get
            Return M_BI_EducationDegree
        End Get
        Set(value As Short)
            M_BI_EducationDegree = value
        End Set
    End Property
    Public Property BI_EducationField As Short
        Get
            Return M_BI_EducationField
        End Get
        Set(value As Short)
            M_BI_EducationField = value
        End Set
    End Property

    Public Property GraduateDate As String
        Get
            Return M_GraduateDate
        End Get
        Set(value As String)
            M_GraduateDate = value
        End Set
    End Property
    Public Property EPhoneNumber As String
        Get
            Return M_EPhoneNumber
        End Get
        Set(value As String)
            M_EPhoneNumber = value
        End Set
    End Property

    Public Property SubjectFinalEducation As String
        Get
            Return M_SubjectFinalEducation
        End Get
        Set(value As String)
            M_SubjectFinalEducation = value
        End Set
    End Property

    ''' <summary>
    ''' A Short status stored as given. No transition rule is enforced, so the value can be set back
    ''' and forth freely.
    ''' </summary>
    Public Property MW_ProfileStatuse As Short
        Get
            Return M_MW_ProfileStatuse
        End Get
        Set(value As Short)
            M_MW_ProfileStatuse = value
        End Set
    End Property

    Public Property RefNOPayment As String
        Get
            Return M_RefNOPayment
        End Get
        Set(value As String)
            M_RefNOPayment = value
        End Set
    End Property

    ''' <summary>
    ''' No lower bound is enforced. A negative Integer is stored and returned unchanged.
    ''' </summary>
    Public Property PaymentValue As Integer
        Get
            Return M_PaymentValue
        End Get
        Set(value As Integer)
            M_PaymentValue = value
        End Set
    End Property

    Public Property PaymentDate As String
        Get
            Return M_PaymentDate
        End Get
        Set(value As String)
            M_PaymentDate = value
        End Set
    End Property

    Public Property PaymentTime As String
        Get
            Return M_PaymentTime
        End Get
        Set(value As String)
            M_PaymentTime = value
        End Set
    End Property

    Public Property LetterToUniNo As String
        Get
            Return M_LetterToUniNo
        End Get
        Set(value As String)
            M_LetterToUniNo = value
        End Set
    End Property

    Public Property UserComment As String
        Get
            Return M_UserComment
        End Get
        Set(value As String)
            M_UserComment = value
        End Set
    End Property

    Public Property AdminComment As String
        Get
            Return M_AdminComment
        End Get
        Set(value As String)
            M_AdminComment = value
        End Set
    End Property

    ''' <summary>
    ''' UserEditDateTime and AdminEditDateTime are not stamped automatically when other properties
    ''' change; they hold only what a caller assigns.
    ''' </summary>
    Public Property UserEditDateTime As String
        Get
            Return M_UserEditDateTime
        End Get
        Set(value As String)
            M_UserEditDateTime = value
        End Set
    End Property

    Public Property AdminEditDateTime As String
        Get
            Return M_AdminEditDateTime
        End Get
        Set(value As String)
            M_AdminEditDateTime = value
        End Set
    End Property
    ''' <summary>
    ''' Another whole-number Integer amount. Nothing here relates it to PaymentValue, and neither is
    ''' derived from the other.
    ''' </summary>
    Public Property OwnMoneyValue As Integer
        Get
            Return M_OwnMoneyValue
        End Get
        Set(value As Integer)
            M_OwnMoneyValue = value
        End Set
    End Property
    Public Property LicenseNO As String
        Get
            Return M_LicenseNO
        End Get
        Set(value As String)
            M_LicenseNO = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as text with no comparison against the current date, so a past value is kept and
    ''' returned like any other.
    ''' </summary>
    Public Property ExpireDate As String
        Get
            Return M_ExpireDate
        End Get
        Set(value As String)
            M_ExpireDate = value
        End Set
    End Property
    ''' <summary>
    ''' BI_ProvinceGraduate and BI_CityGraduate are independent Integers. Nothing links a city value
    ''' to a province value.
    ''' </summary>
    Public Property BI_ProvinceGraduate As Integer
        Get
            Return M_BI_ProvinceGraduate
        End Get
        Set(value As Integer)
            M_BI_ProvinceGraduate = value
        End Set
    End Property
    Public Property BI_CityGraduate As Integer
        Get
            Return M_BI_CityGraduate
        End Get
        Set(value As Integer)
            M_BI_CityGraduate = value
        End Set
    End Property

    Public Property Academicorientation As String
        Get
            Return M_Academicorientation
        End Get
        Set(value As String)
            M_Academicorientation = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer like the other BI_ graduation fields; an unset instance reports 0 here.
    ''' </summary>
    Public Property BI_CountryGraduate As Integer
        Get
            Return M_BI_CountryGraduate
        End Get
        Set(value As Integer)
            M_BI_CountryGraduate = value
        End Set
    End Property

    ''' <summary>
    ''' GraduateStartDate and GraduateDate are unrelated strings. No check makes the start come
    ''' before the end, and either may be Nothing while the other is set.
    ''' </summary>
    Public Property GraduateStartDate As String
        Get
            Return M_GraduateStartDate
        End Get
        Set(value As String)
            M_GraduateStartDate = value
        End Set
    End Property

End Class
