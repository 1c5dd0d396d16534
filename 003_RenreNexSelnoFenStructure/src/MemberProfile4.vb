' Describes the columns of a member profile record as ClsColumn metadata objects. Each column gets
' an English name matching its field, a Persian display caption, a visibility flag, a type tag of
' "numeric" or "string", a foreign-key flag, and for some columns a grid flag. The constructor
' fills in every column in one pass and then calls SetSetting, which overrides the ID column, so
' that call has to stay last. Each column lives in a private field created with New ClsColumn and
' is exposed through a read-write property. Replacing a column through its setter discards the
' metadata the constructor gave it.
Imports System.Data.SqlClient


Public Class MemberProfile4
    Inherits BaseDataInfo

#Region "Concustor"
    ''' <summary>
    ''' Visual Basic runs the field initializers that create each ClsColumn right after MyBase.New
    ''' returns and before the rest of this body, so every With block below works on an existing
    ''' object rather than Nothing. Each block sets only the members it names. ShowInGrid is
    ''' assigned in some blocks only, so the other columns keep whatever value a new ClsColumn
    ''' starts with.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        ' ID is hidden here, but SetSetting at the end of the constructor sets Visible back to
        ' True and sets ShowInGrid to False. The Visible value written in this block therefore
        ' does not survive construction.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With

        ' Like ID, MemberCore uses its English name as its caption and is never made visible. It
        ' is a numeric foreign key and is not placed in the grid.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True


        End With

        ' FollowCode is a numeric, non-key column that is both visible and placed in the grid.
        With FollowCode
            .ColEngName = "FollowCode"
            .ColFrsName = "کدهگیری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Most foreign keys in this class are hidden, but the profile type is visible and placed
        ' in the grid. MW_ProfileStatuse and MW_MemberCoreGroupType further down are the only
        ' other foreign keys treated the same way.
        With MW_ProfileType
            .ColEngName = "MW_ProfileType"
            .ColFrsName = "نوع فرم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The caption of FullName is the Persian for the managing director's full name. On screen,
        ' this column is therefore labelled as the company head's name rather than as the
        ' applicant's own name.
        With FullName
            .ColEngName = "FullName"
            .ColFrsName = "نام و نام خانوادگی مدیرعامل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' FirstName and LastName are visible string columns without ShowInGrid. Only the last
        ' name's caption refers to the applicant.
        With FirstName
            .ColEngName = "FirstName"
            .ColFrsName = "نام"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LastName
            .ColEngName = "LastName"
            .ColFrsName = "نام خانوادگی متقاضی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Marital status, gender, military-service status, religion, birth city, city of
        ' residence, education degree and field, and graduation city all follow this pattern. Each
        ' is a numeric foreign key with Visible set to False.
        With MW_Marital
            .ColEngName = "MW_Marital"
            .ColFrsName = "تاهل"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The caption of FatherName is the Persian for company name, and the column is placed in
        ' the grid. Code that reads this column by its English name gets the value the form labels
        ' as the company name.
        With FatherName
            .ColEngName = "FatherName"
            .ColFrsName = "نام شرکت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The Latin name columns are visible strings without a grid flag. They are separate from
        ' FirstName and LastName, so the two spellings are stored independently.
        With LatinFirstName
            .ColEngName = "LatinFirstName"
            .ColFrsName = "نام لاتین"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LatinLastName
            .ColEngName = "LatinLastName"
            .ColFrsName = "نام خانوادگی لاتین"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' IdentityNo is captioned as the national identifier. IdentityNoSerial below is captioned
        ' as the registration number. Both are typed "string" rather than "numeric" and both are
        ' placed in the grid.
        With IdentityNo
            .ColEngName = "IdentityNo"
            .ColFrsName = "شناسه ملی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With IdentityNoSerial
            .ColEngName = "IdentityNoSerial"
            .ColFrsName = "شماره ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' NationalCode is captioned as the national code and is a separate string column from
        ' IdentityNo, even though the two captions are close in meaning.
        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کد ملی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With IdentityIssuancePlace
            .ColEngName = "IdentityIssuancePlace"
            .ColFrsName = "محل صدور"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Nationality is captioned as the membership number, not as nationality. It is a visible
        ' string column placed in the grid.
        With Nationality
            .ColEngName = "Nationality"
            .ColFrsName = "شماره عضویت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_Gender
            .ColEngName = "MW_Gender"
            .ColFrsName = "جنسیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True

        End With

        ' BirthDate is captioned as the registration date and placed in the grid. Every date and
        ' time column in this class is declared with DefineType "string", including GraduateDate,
        ' PaymentDate, PaymentTime, both edit timestamps, ExpireDate and GraduateStartDate.
        With BirthDate
            .ColEngName = "BirthDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With BirthPlace
            .ColEngName = "BirthPlace"
            .ColFrsName = "محل تولد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_Duty
            .ColEngName = "MW_Duty"
            .ColFrsName = "وضعیت نظام وظیفه"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Email is a visible string column without a grid flag.
        With Email
            .ColEngName = "Email"
            .ColFrsName = "پست الکترونیک"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' BI_ReligonSub is numeric and visible but not flagged as a foreign key. BI_Religon just
        ' below it is a hidden foreign key. The two paired columns therefore carry opposite flags.
        With BI_ReligonSub
            .ColEngName = "BI_ReligonSub"
            .ColFrsName = "مذهب"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_Religon
            .ColEngName = "BI_Religon"
            .ColFrsName = "دین"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_CityBirth
            .ColEngName = "BI_CityBirth"
            .ColFrsName = "شهر تولد"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' The business phone and Mobile are the only contact numbers placed in the grid. The house
        ' phone, fax and emergency phone are visible but have no ShowInGrid assignment.
        With MainBusinessPhoneNumber
            .ColEngName = "MainBusinessPhoneNumber"
            .ColFrsName = "تلفن"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MainHousePhoneNumber
            .ColEngName = "MainHousePhoneNumber"
            .ColFrsName = "شماره منزل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Business and house addresses, and their postal codes (captioned as postal code in the
        ' PostCard columns), are kept as separate visible string columns, none of them in the
        ' grid.
        With MainBusinessAddress
            .ColEngName = "MainBusinessAddress"
            .ColFrsName = "آدرس"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MainHouseAddress
            .ColEngName = "MainHouseAddress"
            .ColFrsName = "آدرس منزل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MainBusinessPostCard
            .ColEngName = "MainBusinessPostCard"
            .ColFrsName = "کد پستی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MainHousePostCard
            .ColEngName = "MainHousePostCard"
            .ColFrsName = "کد پستی منزل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Mobile
            .ColEngName = "Mobile"
            .ColFrsName = "شماره موبایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FaxNo
            .ColEngName = "FaxNo"
            .ColFrsName = "شماره فکس"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' BI_City is captioned as the city of residence. It is a hidden numeric foreign key,
        ' distinct from BI_CityBirth above and BI_CityGraduate below.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهراقامت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Graduation details are spread over GraduatePlace, degree, field, GraduateDate,
        ' SubjectFinalEducation, Academicorientation, province, city, country and
        ' GraduateStartDate. Of these, only degree, field and city are foreign keys.
        With GraduatePlace
            .ColEngName = "GraduatePlace"
            .ColFrsName = "محل فارق التحصیل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With BI_EducationDegree
            .ColEngName = "BI_EducationDegree"
            .ColFrsName = "مدرک تحصیلی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True

        End With

        With BI_EducationField
            .ColEngName = "BI_EducationField"
            .ColFrsName = "رشته تحصیلی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True

        End With

        With GraduateDate
            .ColEngName = "GraduateDate"
            .ColFrsName = "تاریخ فارق التحصیلی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' EPhoneNumber is captioned as the emergency phone. It sits among the graduation columns
        ' in this constructor, but nothing here groups columns by position.
        With EPhoneNumber
            .ColEngName = "EPhoneNumber"
            .ColFrsName = "تلفن اضطراری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With SubjectFinalEducation
            .ColEngName = "SubjectFinalEducation"
            .ColFrsName = "موضوع پایان نامه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The request-status column is a visible numeric foreign key placed in the grid, like
        ' MW_ProfileType.
        With MW_ProfileStatuse
            .ColEngName = "MW_ProfileStatuse"
            .ColFrsName = "وضعیت درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' RefNOPayment is captioned as the payment identifier and typed "string". It is visible
        ' but not placed in the grid, unlike PaymentValue and PaymentDate.
        With RefNOPayment
            .ColEngName = "RefNOPayment"
            .ColFrsName = "شناسه پرداخت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' PaymentValue and OwnMoneyValue are the only amount columns, and both are numeric. Only
        ' PaymentValue is placed in the grid.
        With PaymentValue
            .ColEngName = "PaymentValue"
            .ColFrsName = "مبلغ پرداخت شده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With PaymentDate
            .ColEngName = "PaymentDate"
            .ColFrsName = "تاریخ پرداخت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' MW_MemberCoreGroupType is captioned as the legal type. It is the only column flagged as
        ' a foreign key whose DefineType is "string"; every other foreign key in this class is
        ' numeric.
        With MW_MemberCoreGroupType
            .ColEngName = "MW_MemberCoreGroupType"
            .ColFrsName = "نوع حقوقی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With


        ' The payment date and payment time are held in two separate string columns, so the time
        ' is not part of PaymentDate.
        With PaymentTime
            .ColEngName = "PaymentTime"
            .ColFrsName = "زمان پرداخت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' LetterToUniNo is captioned as the letter number and is a visible string column.
        With LetterToUniNo
            .ColEngName = "LetterToUniNo"
            .ColFrsName = "شماره نامه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The user and the administrator each get a comment column here, plus an edit-timestamp
        ' column just below. All four are visible strings without a grid flag.
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح کاربر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AdminComment
            .ColEngName = "AdminComment"
            .ColFrsName = "توضیح مدیر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With UserEditDateTime
            .ColEngName = "UserEditDateTime"
            .ColFrsName = "تاریخ و ساعت کاربر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AdminEditDateTime
            .ColEngName = "AdminEditDateTime"
            .ColFrsName = "تاریخ و ساعت مدیر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' OwnMoneyValue is captioned as the amount of debt paid. It is numeric and not a key.
        With OwnMoneyValue
            .ColEngName = "OwnMoneyValue"
            .ColFrsName = "مبلغ بدهی پرداخت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' LicenseNO is captioned as the licence number and placed in the grid. ExpireDate below,
        ' captioned as the validity date, is visible but has no grid flag.
        With LicenseNO
            .ColEngName = "LicenseNO"
            .ColFrsName = "شماره پروانه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "تاریخ اعتبار"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' BI_ProvinceGraduate and BI_CountryGraduate are numeric, visible and not flagged as
        ' foreign keys. BI_CityGraduate between them is a hidden foreign key.
        With BI_ProvinceGraduate
            .ColEngName = "BI_ProvinceGraduate"
            .ColFrsName = "استان فارق التحصیلی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_CityGraduate
            .ColEngName = "BI_CityGraduate"
            .ColFrsName = "شهر فارق التحصیلی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With Academicorientation
            .ColEngName = "Academicorientation"
            .ColFrsName = "گرایش تحصیلی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With BI_CountryGraduate
            .ColEngName = "BI_CountryGraduate"
            .ColFrsName = "کشور فارق التحصیلی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With GraduateStartDate
            .ColEngName = "GraduateStartDate"
            .ColFrsName = "تاریخ شروع تحصیل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' SetSetting must stay after every With block because it rewrites ID's flags. If it ran
        ' earlier, the With ID block would set Visible back to False.
        SetSetting()
    End Sub

#End Region

#Region "Properies"

    ''' <summary>
    ''' Each property in this region is a plain get/set over a private ClsColumn field. The getter
    ''' returns the same object the constructor configured, so changing its members changes this
    ''' profile's metadata. The setter swaps in a whole new object and drops the captions and flags
    ''' set in the constructor.
    ''' </summary>
    Public Property ID As ClsColumn
        Set(value As ClsColumn)
            M_ID = value
        End Set
        Get
            Return M_ID
        End Get
    End Property
    ''' <summary>
    ''' This initializer, like every M_ field below, runs before the constructor body, which is what
    ''' lets the constructor configure the column without creating it first.
    ''' </summary>
    Private M_ID As New ClsColumn


    Public Property MemberCore As ClsColumn
        Set(value As ClsColumn)
            M_MemberCore = value
        End Set
        Get
            Return M_MemberCore
        End Get
    End Property
    ''' <summary>
    ''' MemberCore's column object is hidden and flagged as a foreign key by the constructor.
    ''' </summary>
    Private M_MemberCore As New ClsColumn

    Public Property FollowCode As ClsColumn
        Set(value As ClsColumn)
            M_FollowCode = value
        End Set
        Get
            Return M_FollowCode
        End Get
    End Property
    Private M_FollowCode As New ClsColumn

    Public Property MW_ProfileType As ClsColumn
        Set(value As ClsColumn)
            M_MW_ProfileType = value
        End Set
        Get
            Return M_MW_ProfileType
        End Get
    End Property
    Private M_MW_ProfileType As New ClsColumn

    Public Property FullName As ClsColumn
        Set(value As ClsColumn)
            M_FullName = value
        End Set
        Get
            Return M_FullName
        End Get
    End Property
    Private M_FullName As New ClsColumn

    Public Property FirstName As ClsColumn
        Set(value As ClsColumn)
            M_FirstName = value
        End Set
        Get
            Return M_FirstName
        End Get
    End Property
    Private M_FirstName As New ClsColumn

    Public Property LastName As ClsColumn
        Set(value As ClsColumn)
            M_LastName = value
        End Set
        Get
            Return M_LastName
        End Get
    End Property
    Private M_LastName As New ClsColumn
    Public Property MW_Marital As ClsColumn
        Set(value As ClsColumn)
            M_MW_Marital = value
        End Set
        Get
            Return M_MW_Marital
        End Get
    End Property
    Private M_MW_Marital As New ClsColumn
    Public Property FatherName As ClsColumn
        Set(value As ClsColumn)
            M_FatherName = value
        End Set
        Get
            Return M_FatherName
        End Get
    End Property
    ''' <summary>
    ''' The constructor gives this column the company-name caption and places it in the grid.
    ''' </summary>
    Private M_FatherName As New ClsColumn

    Public Property LatinFirstName As ClsColumn
        Set(value As ClsColumn)
            M_LatinFirstName = value
        End Set
        Get
            Return M_LatinFirstName
        End Get
    End Property
    Private M_LatinFirstName As New ClsColumn

    Public Property LatinLastName As ClsColumn
        Set(value As ClsColumn)
            M_LatinLastName = value
        End Set
        Get
            Return M_LatinLastName
        End Get
    End Property
    Private M_LatinLastName As New ClsColumn

    Public Property IdentityNo As ClsColumn
        Set(value As ClsColumn)
            M_IdentityNo = value
        End Set
        Get
            Return M_IdentityNo
        End Get
    End Property
    Private M_IdentityNo As New ClsColumn

    Public Property IdentityNoSerial As ClsColumn
        Set(value As ClsColumn)
            M_IdentityNoSerial = value
        End Set
        Get
            Return M_IdentityNoSerial
        End Get
    End Property
    Private M_IdentityNoSerial As New ClsColumn

    Public Property NationalCode As ClsColumn
        Set(value As ClsColumn)
            M_NationalCode = value
        End Set
        Get
            Return M_NationalCode
        End Get
    End Property
    Private M_NationalCode As New ClsColumn


    Public Property IdentityIssuancePlace As ClsColumn
        Set(value As ClsColumn)
            M_IdentityIssuancePlace = value
        End Set
        Get
            Return M_IdentityIssuancePlace
        End Get
    End Property
    Private M_IdentityIssuancePlace As New ClsColumn

    Public Property Nationality As ClsColumn
        Set(value As ClsColumn)
            M_Nationality = value
        End Set
        Get
            Return M_Nationality
        End Get
    End Property
    ''' <summary>
    ''' The constructor captions this column as the membership number, not as nationality.
    ''' </summary>
    Private M_Nationality As New ClsColumn
    Public Property MW_Gender As ClsColumn
        Set(value As ClsColumn)
            M_MW_Gender = value
        End Set
        Get
            Return M_MW_Gender
        End Get
    End Property
    Private M_MW_Gender As New ClsColumn
    Public Property BirthDate As ClsColumn
        Set(value As ClsColumn)
            M_BirthDate = value
        End Set
        Get
            Return M_BirthDate
        End Get
    End Property
    ''' <summary>
    ''' The constructor captions this column as the registration date and places it in the grid.
    ''' </summary>
    Private M_BirthDate As New ClsColumn

    Public Property BirthPlace As ClsColumn
        Set(value As ClsColumn)
            M_BirthPlace = value
        End Set
        Get
            Return M_BirthPlace
        End Get
    End Property
    Private M_BirthPlace As New ClsColumn

    Public Property MW_Duty As ClsColumn
        Set(value As ClsColumn)
            M_MW_Duty = value
        End Set
        Get
            Return M_MW_Duty
        End Get
    End Property
    Private M_MW_Duty As New ClsColumn

    Public Property Email As ClsColumn
        Set(value As ClsColumn)
            M_Email = value
        End Set
        Get
            Return M_Email
        End Get
    End Property
    Private M_Email As New ClsColumn

    Public Property BI_ReligonSub As ClsColumn
        Set(value As ClsColumn)
            M_BI_ReligonSub = value
        End Set
        Get
            Return M_BI_ReligonSub
        End Get
    End Property
    ''' <summary>
    ''' The constructor leaves this column visible and not a foreign key, unlike BI_Religon.
    ''' </summary>
    Private M_BI_ReligonSub As New ClsColumn


    Public Property BI_Religon As ClsColumn
        Set(value As ClsColumn)
            M_BI_Religon = value
        End Set
        Get
            Return M_BI_Religon
        End Get
    End Property
    Private M_BI_Religon As New ClsColumn

    Public Property BI_CityBirth As ClsColumn
        Set(value As ClsColumn)
            M_BI_CityBirth = value
        End Set
        Get
            Return M_BI_CityBirth
        End Get
    End Property
    Private M_BI_CityBirth As New ClsColumn

    Public Property MainBusinessPhoneNumber As ClsColumn
        Set(value As ClsColumn)
            M_MainBusinessPhoneNumber = value
        End Set
        Get
            Return M_MainBusinessPhoneNumber
        End Get
    End Property
    Private M_MainBusinessPhoneNumber As New ClsColumn


    Public Property MainHousePhoneNumber As ClsColumn
        Set(value As ClsColumn)
            M_MainHousePhoneNumber = value
        End Set
        Get
            Return M_MainHousePhoneNumber
        End Get
    End Property
    Private M_MainHousePhoneNumber As New ClsColumn


    Public Property MainBusinessAddress As ClsColumn
        Set(value As ClsColumn)
            M_MainBusinessAddress = value
        End Set
        Get
            Return M_MainBusinessAddress
        End Get
    End Property
    Private M_MainBusinessAddress As New ClsColumn


    Public Property MainHouseAddress As ClsColumn
        Set(value As ClsColumn)
            M_MainHouseAddress = value
        End Set
        Get
            Return M_MainHouseAddress
        End Get
    End Property
    Private M_MainHouseAddress As New ClsColumn


    Public Property MainBusinessPostCard As ClsColumn
        Set(value As ClsColumn)
            M_MainBusinessPostCard = value
        End Set
        Get
            Return M_MainBusinessPostCard
        End Get
    End Property
    Private M_MainBusinessPostCard As New ClsColumn


    Public Property MainHousePostCard As ClsColumn
        Set(value As ClsColumn)
            M_MainHousePostCard = value
        End Set
        Get
            Return M_MainHousePostCard
        End Get
    End Property
    Private M_MainHousePostCard As New ClsColumn


    Public Property Mobile As ClsColumn
        Set(value As ClsColumn)
            M_Mobile = value
        End Set
        Get
            Return M_Mobile
        End Get
    End Property
    Private M_Mobile As New ClsColumn


    Public Property FaxNo As ClsColumn
        Set(value As ClsColumn)
            M_FaxNo = value
        End Set
        Get
            Return M_FaxNo
        End Get
    End Property
    Private M_FaxNo As New ClsColumn

    Public Property BI_City As ClsColumn
        Set(value As ClsColumn)
            M_BI_City = value
        End Set
        Get
            Return M_BI_City
        End Get
    End Property
    Private M_BI_City As New ClsColumn


    Public Property GraduatePlace As ClsColumn
        Set(value As ClsColumn)
            M_GraduatePlace = value
        End Set
        Get
            Return M_GraduatePlace
        End Get
    End Property
    Private M_GraduatePlace As New ClsColumn

    Public Property BI_EducationDegree As ClsColumn
        Set(value As ClsColumn)
            M_BI_EducationDegree = value
        End Set
        Get
            Return M_BI_EducationDegree
        End Get
    End Property
    Private M_BI_EducationDegree As New ClsColumn

    Public Property BI_EducationField As ClsColumn
        Set(value As ClsColumn)
            M_BI_EducationField = value
        End Set
        Get
            Return M_BI_EducationField
        End Get
    End Property
    Private M_BI_EducationField As New ClsColumn

    Public Property GraduateDate As ClsColumn
        Set(value As ClsColumn)
            M_GraduateDate = value
        End Set
        Get
            Return M_GraduateDate
        End Get
    End Property
    Private M_GraduateDate As New ClsColumn


    Public Property EPhoneNumber As ClsColumn
        Set(value As ClsColumn)
            M_EPhoneNumber = value
        End Set
        Get
            Return M_EPhoneNumber
        End Get
    End Property
    Private M_EPhoneNumber As New ClsColumn


    Public Property SubjectFinalEducation As ClsColumn
        Set(value As ClsColumn)
            M_SubjectFinalEducation = value
        End Set
        Get
            Return M_SubjectFinalEducation
        End Get
    End Property
    Private M_SubjectFinalEducation As New ClsColumn

    Public Property MW_ProfileStatuse As ClsColumn
        Set(value As ClsColumn)
            M_MW_ProfileStatuse = value
        End Set
        Get
            Return M_MW_ProfileStatuse
        End Get
    End Property
    ''' <summary>
    ''' The constructor makes this request-status column a visible foreign key placed in the grid.
    ''' </summary>
    Private M_MW_ProfileStatuse As New ClsColumn


    Public Property RefNOPayment As ClsColumn
        Set(value As ClsColumn)
            M_RefNOPayment = value
        End Set
        Get
            Return M_RefNOPayment
        End Get
    End Property
    Private M_RefNOPayment As New ClsColumn


    Public Property PaymentValue As ClsColumn
        Set(value As ClsColumn)
            M_PaymentValue = value
        End Set
        Get
            Return M_PaymentValue
        End Get
    End Property
    Private M_PaymentValue As New ClsColumn

    Public Property PaymentDate As ClsColumn
        Set(value As ClsColumn)
            M_PaymentDate = value
        End Set
        Get
            Return M_PaymentDate
        End Get
    End Property
    Private M_PaymentDate As New ClsColumn


    Public Property MW_MemberCoreGroupType As ClsColumn
        Set(value As ClsColumn)
            M_MW_MemberCoreGroupType = value
        End Set
        Get
            Return M_MW_MemberCoreGroupType
        End Get
    End Property
    ''' <summary>
    ''' The constructor types this foreign key as "string", unlike every other foreign key in the
    ''' class.
    ''' </summary>
    Private M_MW_MemberCoreGroupType As New ClsColumn


    Public Property PaymentTime As ClsColumn
        Set(value As ClsColumn)
            M_PaymentTime = value
        End Set
        Get
            Return M_PaymentTime
        End Get
    End Property
    Private M_PaymentTime As New ClsColumn

    Public Property LetterToUniNo As ClsColumn
        Set(value As ClsColumn)
            M_LetterToUniNo = value
        End Set
        Get
            Return M_LetterToUniNo
        End Get
    End Property
    Private M_LetterToUniNo As New ClsColumn


    Public Property UserComment As ClsColumn
        Set(value As ClsColumn)
            M_UserComment = value
        End Set
        Get
            Return M_UserComment
        End Get
    End Property
    Private M_UserComment As New ClsColumn

    Public Property AdminComment As ClsColumn
        Set(value As ClsColumn)
            M_AdminComment = value
        End Set
        Get
            Return M_AdminComment
        End Get
    End Property
    Private M_AdminComment As New ClsColumn

    Public Property UserEditDateTime As ClsColumn
        Set(value As ClsColumn)
            M_UserEditDateTime = value
        End Set
        Get
            Return M_UserEditDateTime
        End Get
    End Property
    Private M_UserEditDateTime As New ClsColumn

    Public Property AdminEditDateTime As ClsColumn
        Set(value As ClsColumn)
            M_AdminEditDateTime = value
        End Set
        Get
            Return M_AdminEditDateTime
        End Get
    End Property
    Private M_AdminEditDateTime As New ClsColumn


    Public Property OwnMoneyValue As ClsColumn
        Set(value As ClsColumn)
            M_OwnMoneyValue = value
        End Set
        Get
            Return M_OwnMoneyValue
        End Get
    End Property
    ''' <summary>
    ''' The constructor makes this column numeric, visible and not a key, with no grid flag.
    ''' </summary>
    Private M_OwnMoneyValue As New ClsColumn


    Public Property LicenseNO As ClsColumn
        Set(value As ClsColumn)
            M_LicenseNO = value
        End Set
        Get
            Return M_LicenseNO
        End Get
    End Property
    Private M_LicenseNO As New ClsColumn

    Public Property ExpireDate As ClsColumn
        Set(value As ClsColumn)
            M_ExpireDate = value
        End Set
        Get
            Return M_ExpireDate
        End Get
    End Property
    Private M_ExpireDate As New ClsColumn


    Public Property BI_ProvinceGraduate As ClsColumn
        Set(value As ClsColumn)
            M_BI_ProvinceGraduate = value
        End Set
        Get
            Return M_BI_ProvinceGraduate
        End Get
    End Property
    Private M_BI_ProvinceGraduate As New ClsColumn


    Public Property BI_CityGraduate As ClsColumn
        Set(value As ClsColumn)
            M_BI_CityGraduate = value
        End Set
        Get
            Return M_BI_CityGraduate
        End Get
    End Property
    ''' <summary>
    ''' The constructor makes this graduation-city column a hidden numeric foreign key.
    ''' </summary>
    Private M_BI_CityGraduate As New ClsColumn


    Public Property Academicorientation As ClsColumn
        Set(value As ClsColumn)
            M_Academicorientation = value
        End Set
        Get
            Return M_Academicorientation
        End Get
    End Property
    Private M_Academicorientation As New ClsColumn

    Public Property BI_CountryGraduate As ClsColumn
        Set(value As ClsColumn)
            M_BI_CountryGraduate = value
        End Set
        Get
            Return M_BI_CountryGraduate
        End Get
    End Property
    Private M_BI_CountryGraduate As New ClsColumn


    Public Property GraduateStartDate As ClsColumn
        Set(value As ClsColumn)
            M_GraduateStartDate = value
        End Set
        Get
            Return M_GraduateStartDate
        End Get
    End Property
    ''' <summary>
    ''' This is the last column field. The constructor configures it as a visible string without a
    ''' grid flag.
    ''' </summary>
    Private M_GraduateStartDate As New ClsColumn

#End Region

#Region "Method"
    ''' <summary>
    ''' SetSetting is private and is called only from the constructor, after all columns are
    ''' configured. It leaves ID with Visible True and ShowInGrid False, whatever the With ID block
    ''' set.
    ''' </summary>
    Private Sub SetSetting()

        ' ID is kept out of the grid even though SetSetting makes it visible.
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

#End Region


End Class
