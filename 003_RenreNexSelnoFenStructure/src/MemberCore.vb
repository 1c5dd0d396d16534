''' <summary>
''' MemberCoreInfo holds column metadata for a member record, one ClsColumn per column. For each
''' column, the constructor sets an English column name, a Persian caption, grid visibility, a
''' "numeric" or "string" type tag and a foreign-key flag, and sometimes report visibility. The
''' constructor works through every column in order and then calls SetSetting, which overwrites part
''' of what the ID block set, so SetSetting must stay the final step.
''' MemberCoreInMissionDetailEntity is separate: a plain holder of typed values plus a table name,
''' with no column metadata. Nothing in this file connects the two classes.
''' </summary>
Public Class MemberCoreInfo : Inherits BaseDataInfo
    ''' <summary>
    ''' Visual Basic runs the "As New ClsColumn" initializers on the properties after the base
    ''' constructor and before this body. That means every With block below changes an object that
    ''' already exists. A property declared without New would be Nothing here, and its With block
    ''' would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        ' The ID column starts out hidden, but SetSetting later makes it Visible and sets
        ' ShowInGrid to False. Its final state is therefore not the one this block sets.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' This is a hidden numeric foreign key, and it is one of the few blocks that sets
        ' ReportVisible, here to False. Blocks that never touch ReportVisible keep whatever
        ' ClsColumn gives them by default.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            .ReportVisible = False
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
            .ColFrsName = "نام خانوادگی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' FullName is set up as its own stored column. Nothing in this class builds it from
        ' FirstName and LastName, so it can drift from them unless the code that writes it keeps
        ' them together.
        With FullName
            .ColEngName = "FullName"
            .ColFrsName = "نام و نام خانوادگی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FatherName
            .ColEngName = "FatherName"
            .ColFrsName = "نام پدر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' The Latin name columns follow the same visible "string" pattern as the native-script
        ' name columns above. Only the caption text and column name differ.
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

        ' Only five blocks set ReportVisible to True: IdentityNo, IdentityNoSerial, InsuranceNo,
        ' AccountNumber and BI_InsuranceType. Setting it on a new column is needed if that column
        ' must show in reports regardless of the ClsColumn default.
        With IdentityNo
            .ColEngName = "IdentityNo"
            .ColFrsName = "شماره شناسنامه"
            .Visible = True
            .DefineType = "string"
            .ReportVisible = True
            .IsForignKey = False
        End With
        With IdentityNoSerial
            .ColEngName = "IdentityNoSerial"
            .ColFrsName = "شماره سریال شناسنامه"
            .Visible = True
            .DefineType = "string"
            .ReportVisible = True
            .IsForignKey = False
        End With


        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کد ملی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With InsuranceNo
            .ColEngName = "InsuranceNo"
            .ColFrsName = "شماره بیمه"
            .Visible = True
            .ReportVisible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With AccountNumber
            .ColEngName = "AccountNumber"
            .ColFrsName = "شماره حساب"
            .Visible = True
            .ReportVisible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This is the only column flagged as a foreign key that is tagged "string" and left
        ' visible. Every other foreign key except Modifier and Creator is "numeric" and hidden.
        ' Code that branches on DefineType or IsForignKey will see this combination.
        With BI_InsuranceType
            .ColEngName = "BI_InsuranceType"
            .ColFrsName = "نوع بیمه"
            .Visible = True
            .ReportVisible = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        ' Codes, identity numbers and phone numbers are tagged "string" rather than "numeric".
        ' This keeps values such as leading zeros intact wherever the tag decides how a value is
        ' held.
        With MunicipalityCode
            .ColEngName = "MunicipalityCode"
            .ColFrsName = "کد شهرداری"
            .Visible = True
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
        ' MW_Gender is a hidden numeric foreign key. MW_Marital, MW_Brio, MW_Duty and the BI_
        ' lookups below follow the same shape: Visible False, "numeric", IsForignKey True.
        With MW_Gender
            .ColEngName = "MW_Gender"
            .ColFrsName = "جنسیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_Marital
            .ColEngName = "MW_Marital"
            .ColFrsName = "تاهل"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' All date columns here use DefineType "string". These are BirthDate, DeathDate,
        ' DutyCardDate, GraduateDate, ModifiedDate, CreatedDate, BeginJobDate and
        ' RegisterCompanyDate. Anything that compares or sorts them works on text, not on date
        ' values.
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
        With MW_Brio
            .ColEngName = "MW_Brio"
            .ColFrsName = "قیدحیات"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With DeathDate
            .ColEngName = "DeathDate"
            .ColFrsName = "تاریخ فوت"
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

        With DutyCardDate
            .ColEngName = "DutyCardDate"
            .ColFrsName = "تاریخ کارت پایان خدمت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The education degree and field columns are hidden numeric foreign keys. GraduateDate and
        ' GraduatePlace next to them are plain visible strings, not keys.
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
        With GraduatePlace
            .ColEngName = "GraduatePlace"
            .ColFrsName = "محل فارق التحصیل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_CityBirth
            .ColEngName = "BI_CityBirth"
            .ColFrsName = "شهر تولد"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' KidsCount and ID are the only "numeric" columns not flagged as foreign keys. Every other
        ' numeric column here is a key.
        With KidsCount
            .ColEngName = "KidsCount"
            .ColFrsName = "تعداد فرزند"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' The business and house variants of phone, address and post-code each get their own
        ' column and caption. All of them are visible strings.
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
        ' The square brackets only escape the identifier. [Email] is the same Email property
        ' declared below.
        With [Email]
            .ColEngName = "Email"
            .ColFrsName = "پست الکترونیک"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' BI_City is another hidden numeric foreign key, even though its caption text differs from
        ' the other city column, BI_CityBirth.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شعبه مهندس"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With EPhoneNumber
            .ColEngName = "EPhoneNumber"
            .ColFrsName = "تلفن اضطراری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier and Creator are numeric foreign keys that, unlike the other numeric keys, stay
        ' Visible. Their paired ModifiedDate and CreatedDate columns are visible strings.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربر ایجاد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The current-job block follows the same pattern as the others. BI_JobKind and
        ' BI_JobPostType are hidden numeric keys, while the organisation name, start date, phone
        ' and address are visible strings.
        With BI_JobKind
            .ColEngName = "BI_JobKind"
            .ColFrsName = "نوع شغل فعلی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With OrganName
            .ColEngName = "OrganName"
            .ColFrsName = "نام سازمان شغل فعلی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With BeginJobDate
            .ColEngName = "BeginJobDate"
            .ColFrsName = "تاریخ شروع شغل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With BI_JobPostType
            .ColEngName = "BI_JobPostType"
            .ColFrsName = "سمت شغل فعلی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With PhoneJob
            .ColEngName = "PhoneJob"
            .ColFrsName = "تلفن شغل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With AddressJob
            .ColEngName = "AddressJob"
            .ColFrsName = "آدرس شغل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The company registration, national ID, economic code, date and address columns are all
        ' visible strings with no foreign keys.
        With RegisterCompanyNo
            .ColEngName = "RegisterCompanyNo"
            .ColFrsName = "شماره ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With NationalCompanyNo
            .ColEngName = "NationalCompanyNo"
            .ColFrsName = "شناسه ملی شرکت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Every ColEngName in this constructor repeats its property name exactly, including
        ' spellings such as EconemicCompanyNo and BI_Religon. If a property is renamed, keep the
        ' string in step so the two names still match.
        With EconemicCompanyNo
            .ColEngName = "EconemicCompanyNo"
            .ColFrsName = "کد اقتصادی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RegisterCompanyDate
            .ColEngName = "RegisterCompanyDate"
            .ColFrsName = "تاریخ ثبت شرکت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With CompanyAddress
            .ColEngName = "CompanyAddress"
            .ColFrsName = "آدرس شرکت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The religion pair are hidden numeric foreign keys, set up the same way as the other BI_
        ' lookups.
        With BI_Religon
            .ColEngName = "BI_Religon"
            .ColFrsName = "دین"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_ReligonSub
            .ColEngName = "BI_ReligonSub"
            .ColFrsName = "مذهب"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This call must come after all the With blocks. Moving it earlier would let the ID block
        ' put ID back to hidden and cancel ShowInGrid's companion settings.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Each auto-property creates its own ClsColumn for every MemberCoreInfo instance. Changing a
    ''' column on one instance therefore has no effect on another instance.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property FirstName As New ClsColumn
    Public Property LastName As New ClsColumn
    Public Property FullName As New ClsColumn
    Public Property FatherName As New ClsColumn
    Public Property LatinFirstName As New ClsColumn
    Public Property LatinLastName As New ClsColumn
    Public Property IdentityNo As New ClsColumn
    Public Property IdentityNoSerial As New ClsColumn
    Public Property NationalCode As New ClsColumn
    Public Property InsuranceNo As New ClsColumn
    Public Property AccountNumber As New ClsColumn
    Public Property BI_InsuranceType As New ClsColumn
    Public Property MunicipalityCode As New ClsColumn
    Public Property IdentityIssuancePlace As New ClsColumn
    Public Property Nationality As New ClsColumn
    Public Property MW_Gender As New ClsColumn
    Public Property MW_Marital As New ClsColumn
    Public Property BirthDate As New ClsColumn
    Public Property BirthPlace As New ClsColumn
    Public Property MW_Brio As New ClsColumn
    Public Property DeathDate As New ClsColumn
    Public Property MW_Duty As New ClsColumn
    Public Property DutyCardDate As New ClsColumn
    Public Property BI_EducationDegree As New ClsColumn
    Public Property BI_EducationField As New ClsColumn
    Public Property GraduateDate As New ClsColumn
    Public Property GraduatePlace As New ClsColumn
    Public Property BI_CityBirth As New ClsColumn
    Public Property KidsCount As New ClsColumn
    Public Property MainBusinessPhoneNumber As New ClsColumn
    Public Property MainHousePhoneNumber As New ClsColumn
    Public Property MainBusinessAddress As New ClsColumn
    Public Property MainHouseAddress As New ClsColumn
    Public Property MainBusinessPostCard As New ClsColumn
    Public Property MainHousePostCard As New ClsColumn
    Public Property Mobile As New ClsColumn
    Public Property FaxNo As New ClsColumn
    Public Property Email As New ClsColumn
    Public Property BI_City As New ClsColumn
    Public Property EPhoneNumber As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property BI_JobKind As New ClsColumn
    Public Property OrganName As New ClsColumn
    Public Property BeginJobDate As New ClsColumn
    Public Property BI_JobPostType As New ClsColumn
    Public Property PhoneJob As New ClsColumn
    Public Property AddressJob As New ClsColumn
    Public Property RegisterCompanyNo As New ClsColumn
    Public Property NationalCompanyNo As New ClsColumn
    Public Property EconemicCompanyNo As New ClsColumn
    Public Property RegisterCompanyDate As New ClsColumn
    Public Property CompanyAddress As New ClsColumn
    Public Property BI_Religon As New ClsColumn
    Public Property BI_ReligonSub As New ClsColumn

    ''' <summary>
    ''' The final state of ID is Visible True with ShowInGrid False. The column is marked visible
    ''' yet kept out of the grid, a combination no With block in the constructor produces on its
    ''' own.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class


''' <summary>
''' This is a plain data holder for a mission-detail row. Unlike MemberCoreInfo, it carries raw
''' typed values rather than ClsColumn metadata.
''' </summary>
Public Class MemberCoreInMissionDetailEntity
    ''' <summary>
    ''' The empty constructor leaves every value at its type default. Decimal and Short and Integer
    ''' values are 0, Double values are 0.0, and MemberComment is Nothing. TbName is the exception,
    ''' because it has its own initializer.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' TbName defaults to the schema-qualified table name. Because it is a settable property, a
    ''' caller can point one instance at a different table.
    ''' </summary>
    Public Property TbName As String = "dbo.MemberCoreInMissionDetail"
    ''' <summary>
    ''' The key-like values use different numeric types: Decimal for ID, MemberCoreInMissionInfo and
    ''' ProjectNID, Short for the MW_ values and Integer for BI_MissionType. Assigning a value
    ''' outside a type's range throws an OverflowException under Visual Basic's default checked
    ''' conversion.
    ''' </summary>
    Public Property ID As Decimal
    Public Property MemberCoreInMissionInfo As Decimal
    Public Property MW_MemberCourse As Short
    Public Property MW_MissionStatuse As Short
    Public Property BI_MissionType As Integer
    Public Property ProjectNID As Decimal
    ''' <summary>
    ''' Lat and Lon are Doubles that default to 0. An unset position therefore reads as coordinate
    ''' 0,0 and cannot be told apart from a real point at that spot.
    ''' </summary>
    Public Property Lat As Double
    Public Property Lon As Double
    ''' <summary>
    ''' MemberComment stays Nothing until it is assigned. Code that reads it has to allow for
    ''' Nothing as well as an empty string.
    ''' </summary>
    Public Property MemberComment As String

End Class
