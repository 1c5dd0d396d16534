''' <summary>
''' Describes the columns of a member profile record: for each field it holds one ClsColumn carrying
''' the English column name, a Persian display label, a visibility flag, a grid flag, a type tag of
''' "numeric" or "string", and a foreign-key flag. The constructor fills in these settings one field
''' at a time. It then calls SetSetting as its last step, which changes the ID column after its own
''' block has run. Callers read the configured ClsColumn properties. No row values are stored in
''' this class.
''' </summary>
Public Class MemberProfile
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each property is created with As New, so every profile gets its own ClsColumn objects before
    ''' the constructor body runs and the With blocks below change those objects in place. The
    ''' setters are public, so a caller that assigns a new ClsColumn replaces the configured one and
    ''' its settings.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property FollowCode As New ClsColumn
    Public Property MW_ProfileType As New ClsColumn
    Public Property FullName As New ClsColumn
    Public Property FirstName As New ClsColumn
    Public Property LastName As New ClsColumn
    Public Property MW_Marital As New ClsColumn
    Public Property FatherName As New ClsColumn
    Public Property LatinFirstName As New ClsColumn
    Public Property LatinLastName As New ClsColumn
    Public Property IdentityNo As New ClsColumn
    Public Property IdentityNoSerial As New ClsColumn
    Public Property NationalCode As New ClsColumn
    Public Property IdentityIssuancePlace As New ClsColumn
    Public Property Nationality As New ClsColumn
    Public Property MW_Gender As New ClsColumn
    Public Property BirthDate As New ClsColumn
    Public Property BirthPlace As New ClsColumn
    Public Property MW_Duty As New ClsColumn
    Public Property Email As New ClsColumn
    Public Property BI_ReligonSub As New ClsColumn
    Public Property BI_Religon As New ClsColumn
    Public Property BI_CityBirth As New ClsColumn
    Public Property MainBusinessPhoneNumber As New ClsColumn
    Public Property MainHousePhoneNumber As New ClsColumn
    Public Property MainBusinessAddress As New ClsColumn
    Public Property MainHouseAddress As New ClsColumn
    Public Property MainBusinessPostCard As New ClsColumn
    Public Property MainHousePostCard As New ClsColumn
    Public Property Mobile As New ClsColumn
    Public Property FaxNo As New ClsColumn
    Public Property BI_City As New ClsColumn
    Public Property GraduatePlace As New ClsColumn
    Public Property BI_EducationDegree As New ClsColumn
    Public Property BI_EducationField As New ClsColumn
    Public Property GraduateDate As New ClsColumn
    Public Property EPhoneNumber As New ClsColumn
    Public Property SubjectFinalEducation As New ClsColumn
    Public Property MW_ProfileStatuse As New ClsColumn
    Public Property RefNOPayment As New ClsColumn
    Public Property PaymentValue As New ClsColumn
    Public Property PaymentDate As New ClsColumn
    ''' <summary>
    ''' ReferenceId is declared among the payment fields, but its settings are applied near the end
    ''' of the constructor, after GraduateStartDate. Declaration order and configuration order are
    ''' not the same here.
    ''' </summary>
    Public Property ReferenceId As New ClsColumn
    Public Property PaymentTime As New ClsColumn
    Public Property LetterToUniNo As New ClsColumn
    Public Property UserComment As New ClsColumn
    Public Property AdminComment As New ClsColumn
    Public Property UserEditDateTime As New ClsColumn
    Public Property AdminEditDateTime As New ClsColumn
    Public Property OwnMoneyValue As New ClsColumn
    Public Property LicenseNO As New ClsColumn
    Public Property ExpireDate As New ClsColumn
    Public Property BI_ProvinceGraduate As New ClsColumn
    Public Property BI_CityGraduate As New ClsColumn
    Public Property Academicorientation As New ClsColumn
    Public Property BI_CountryGraduate As New ClsColumn
    Public Property GraduateStartDate As New ClsColumn
    ''' <summary>
    ''' CreatedDate is the last property declared and the last column configured before SetSetting
    ''' runs.
    ''' </summary>
    Public Property CreatedDate As New ClsColumn
    ''' <summary>
    ''' Every block in the constructor sets ColEngName to exactly the property's own name. Anything
    ''' that matches these names against a data source depends on property name and ColEngName
    ''' staying the same. ShowInGrid is assigned only in the blocks that set it to True; every other
    ''' column keeps the value ClsColumn gives it when created.
    ''' </summary>
    Public Sub New()
        ' ID is marked hidden here, but SetSetting runs at the end of the constructor and sets
        ' Visible back to True. This False therefore never survives construction.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MemberCore is numeric, flagged as a foreign key and hidden. It is the only such column
        ' without a label distinct from its English name.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Without the Me. prefix the With block still targets the same instance property. From
        ' here on, blocks with and without Me. behave identically.
        With FollowCode
            .ColEngName = "FollowCode"
            .ColFrsName = "کدهگیری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MW_ProfileType and MW_ProfileStatuse are the only foreign-key columns that are both
        ' visible and shown in the grid. Every other column flagged as a foreign key is set
        ' Visible = False.
        With MW_ProfileType
            .ColEngName = "MW_ProfileType"
            .ColFrsName = "نوع فرم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' FullName is shown in the grid while FirstName and LastName below are visible but not
        ' grid columns. The grid therefore displays the combined name rather than its parts.
        With FullName
            .ColEngName = "FullName"
            .ColFrsName = "نام و نام خانوادگی متقاضی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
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
        ' Marital status, gender, duty status, religion, birth city, residence city, education
        ' degree, education field and graduation city follow one pattern: numeric, hidden and
        ' flagged as foreign keys.
        With Me.MW_Marital
            .ColEngName = "MW_Marital"
            .ColFrsName = "تاهل"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With FatherName
            .ColEngName = "FatherName"
            .ColFrsName = "نام پدر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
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
        With IdentityNo
            .ColEngName = "IdentityNo"
            .ColFrsName = "شماره شناسنامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With IdentityNoSerial
            .ColEngName = "IdentityNoSerial"
            .ColFrsName = "شماره سریال شناسنامه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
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
        With Nationality
            .ColEngName = "Nationality"
            .ColFrsName = "ملیت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MW_Gender
            .ColEngName = "MW_Gender"
            .ColFrsName = "جنسیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Dates and times in this class, such as BirthDate, GraduateDate, PaymentDate,
        ' PaymentTime, the edit timestamps, ExpireDate, GraduateStartDate and CreatedDate, all use
        ' DefineType "string". Any comparison or sorting on them works on text unless the consumer
        ' converts it.
        With BirthDate
            .ColEngName = "BirthDate"
            .ColFrsName = "تاریخ تولد"
            .Visible = True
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
        With Me.MW_Duty
            .ColEngName = "MW_Duty"
            .ColFrsName = "وضعیت نظام وظیفه"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Email
            .ColEngName = "Email"
            .ColFrsName = "پست الکترونیک"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' BI_ReligonSub is numeric and visible, but it is not flagged as a foreign key.
        With Me.BI_ReligonSub
            .ColEngName = "BI_ReligonSub"
            .ColFrsName = "مذهب"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_Religon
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
        With MainBusinessPhoneNumber
            .ColEngName = "MainBusinessPhoneNumber"
            .ColFrsName = "تلفن"
            .Visible = True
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
        With Me.BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهراقامت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With GraduatePlace
            .ColEngName = "GraduatePlace"
            .ColFrsName = "محل فارق التحصیل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.BI_EducationDegree
            .ColEngName = "BI_EducationDegree"
            .ColFrsName = "مدرک تحصیلی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_EducationField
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
        ' MW_ProfileStatuse is numeric, a foreign key, visible and in the grid.
        With MW_ProfileStatuse
            .ColEngName = "MW_ProfileStatuse"
            .ColFrsName = "وضعیت درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' RefNOPayment, PaymentValue, PaymentDate and ReferenceId are all grid columns, so the
        ' grid shows payment identifiers, amount and date. PaymentTime is visible but not in the
        ' grid.
        With RefNOPayment
            .ColEngName = "RefNOPayment"
            .ColFrsName = "شناسه پرداخت آنلاین"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' PaymentValue and OwnMoneyValue are the two amount columns, and both are typed "numeric".
        ' Of the two, only PaymentValue is shown in the grid.
        With PaymentValue
            .ColEngName = "PaymentValue"
            .ColFrsName = "مبلغ قابل پرداخت"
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
        With PaymentTime
            .ColEngName = "PaymentTime"
            .ColFrsName = "زمان پرداخت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LetterToUniNo
            .ColEngName = "LetterToUniNo"
            .ColFrsName = "شماره نامه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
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
        With OwnMoneyValue
            .ColEngName = "OwnMoneyValue"
            .ColFrsName = "مبلغ بدهی پرداخت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' LicenseNO is a grid column, while its companion ExpireDate below is only visible. A grid
        ' listing shows the license number without its validity date.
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
        ' BI_ProvinceGraduate and BI_CountryGraduate are numeric and visible without the
        ' foreign-key flag. BI_CityGraduate, configured between them, is hidden and flagged.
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
        ' ReferenceId is configured here rather than beside the other payment columns. Its
        ' settings match RefNOPayment: string, visible, in the grid, not a foreign key.
        With ReferenceId
            .ColEngName = "ReferenceId"
            .ColFrsName = "شناسه واریز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Counting every block that sets ShowInGrid = True gives fourteen grid columns, ending
        ' with CreatedDate: FollowCode, MW_ProfileType, FullName, FatherName, IdentityNo,
        ' NationalCode, Mobile, MW_ProfileStatuse, RefNOPayment, PaymentValue, PaymentDate,
        ' LicenseNO, ReferenceId and CreatedDate.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This call must stay after all the With blocks. SetSetting overwrites ID's Visible value,
        ' and if it ran before the ID block, that block would reset Visible to False.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Holds the ID overrides that apply after the per-column defaults. It is private and called
    ''' only from the constructor, so every new MemberProfile ends with these values.
    ''' </summary>
    Private Sub SetSetting()
        ' ShowInGrid is set explicitly to False for ID, so it no longer depends on ClsColumn's
        ' initial value. This keeps the key out of the grid even though it is made visible below.
        Me.ID.ShowInGrid = False
        ' Final value for ID: visible but not in the grid. This replaces the False set in the ID
        ' block at the start of the constructor.
        Me.ID.Visible = True
    End Sub
End Class
