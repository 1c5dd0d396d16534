''' <summary>
''' Defines three record shapes for one member-form model. MemberCoreFormEntity and
''' MemberCoreInfoEntity are plain value holders: each private field is read and written only
''' through a matching public property that does no checking or conversion, and each class carries a
''' settable TbName that starts as a schema-qualified table name. MemberCoreForm holds no values. It
''' holds one ClsColumn descriptor per column, and its constructor fills in each descriptor's names,
''' label text, visibility, grid flag, type tag and foreign-key flag, then calls SetSetting last so
''' its ID overrides win. Nothing in these classes links an entity instance to a MemberCoreForm
''' instance, so callers must copy or match values between them themselves.
''' </summary>
Public Class MemberCoreFormEntity
    ''' <summary>
    ''' Default table name for this entity. The setter can replace it on a single instance, while
    ''' every new instance starts again from this literal.
    ''' </summary>
    Dim M_TbName As String = "dbo.MemberCoreForm"
    ''' <summary>
    ''' ID, MemberCore and BaseFormTemplate are Decimal, the same type MemberCoreInfoEntity uses for
    ''' its ID and MemberCore, so these values compare or copy across the two entities without
    ''' conversion.
    ''' </summary>
    Dim M_ID As Decimal
    Dim M_MemberCore As Decimal
    Dim M_BaseFormTemplate As Decimal
    ''' <summary>
    ''' Int16 status code. Storing a larger Integer here does not truncate: the conversion to Int16
    ''' overflows outside -32768..32767 and the assignment fails.
    ''' </summary>
    Dim M_MW_MemberFormStatuse As Int16
    Dim M_AdminComment As String
    ''' <summary>
    ''' Dates and times are Strings, so no format or calendar is enforced. Whatever text a caller
    ''' sets comes back unchanged, and a field never set reads Nothing.
    ''' </summary>
    Dim M_StatuseDateAndTime As String
    Dim M_FromDate As String
    Dim M_FormTime As String
    Dim M_MemberComment As String
    Dim M_OprationPersonelAgent As String
    Dim M_FormNumber As String
    Dim M_FileFormUrl As String
    ''' <summary>
    ''' CounterDay starts at 0, so a count that was never set cannot be told apart from an explicit
    ''' zero.
    ''' </summary>
    Dim M_CounterDay As Integer
    ''' <summary>
    ''' NID is a String here, although MemberCoreForm tags its NID column "numeric". Moving a value
    ''' between the two needs an explicit conversion by the caller.
    ''' </summary>
    Dim M_NID As String
    ''' <summary>
    ''' Integer, unlike the Int16 status field above. Both read 0 until assigned.
    ''' </summary>
    Dim M_MW_MemberFormArchive As Integer

    ''' <summary>
    ''' Exposes the table name. Setting it changes only this instance's copy; other instances keep
    ''' their own value.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property

    ''' <summary>
    ''' From here down every property is a pass-through: Get returns the field and Set stores the
    ''' value as given, with no range, null or format check. Numeric properties read 0 and String
    ''' properties read Nothing until assigned.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property
    Public Property BaseFormTemplate() As Decimal
        Get
            Return M_BaseFormTemplate
        End Get
        Set(ByVal Value As Decimal)
            M_BaseFormTemplate = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed Int16 to match its field, so callers passing Integer values are bound by the same
    ''' -32768..32767 range.
    ''' </summary>
    Public Property MW_MemberFormStatuse() As Int16
        Get
            Return M_MW_MemberFormStatuse
        End Get
        Set(ByVal Value As Int16)
            M_MW_MemberFormStatuse = Value
        End Set
    End Property
    Public Property AdminComment() As String
        Get
            Return M_AdminComment
        End Get
        Set(ByVal Value As String)
            M_AdminComment = Value
        End Set
    End Property
    Public Property StatuseDateAndTime() As String
        Get
            Return M_StatuseDateAndTime
        End Get
        Set(ByVal Value As String)
            M_StatuseDateAndTime = Value
        End Set
    End Property
    Public Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal Value As String)
            M_FromDate = Value
        End Set
    End Property
    Public Property FormTime() As String
        Get
            Return M_FormTime
        End Get
        Set(ByVal Value As String)
            M_FormTime = Value
        End Set
    End Property
    Public Property MemberComment() As String
        Get
            Return M_MemberComment
        End Get
        Set(ByVal Value As String)
            M_MemberComment = Value
        End Set
    End Property
    Public Property OprationPersonelAgent() As String
        Get
            Return M_OprationPersonelAgent
        End Get
        Set(ByVal Value As String)
            M_OprationPersonelAgent = Value
        End Set
    End Property
    Public Property FormNumber() As String
        Get
            Return M_FormNumber
        End Get
        Set(ByVal Value As String)
            M_FormNumber = Value
        End Set
    End Property
    Public Property FileFormUrl() As String
        Get
            Return M_FileFormUrl
        End Get
        Set(ByVal Value As String)
            M_FileFormUrl = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns whatever was last stored, with no lower bound, so a negative day count is kept as
    ''' is.
    ''' </summary>
    Public Property CounterDay() As Integer
        Get
            Return M_CounterDay
        End Get
        Set(ByVal Value As Integer)
            M_CounterDay = Value
        End Set
    End Property
    Public Property NID() As String
        Get
            Return M_NID
        End Get
        Set(ByVal Value As String)
            M_NID = Value
        End Set
    End Property
    Public Property MW_MemberFormArchive() As Integer
        Get
            Return M_MW_MemberFormArchive
        End Get
        Set(ByVal Value As Integer)
            M_MW_MemberFormArchive = Value
        End Set
    End Property

End Class
''' <summary>
''' Column metadata for the member-form record: each property is a ClsColumn describing a column
''' rather than holding a value. It describes the same columns as MemberCoreFormEntity plus eight
''' more: ProjectNID, Mobile, MemberShipESNo, OwnerFullName, Course, MemberCoreActivitySanad,
''' MemberCoreReciever and UserControllerAssign. It also has no TbName. It derives from
''' BaseDataInfo, and no member of that base is used in this class.
''' </summary>
Public Class MemberCoreForm
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each descriptor is created by its field initializer, which runs before the constructor body,
    ''' so New can set members on every property without a null check.
    ''' </summary>
    Dim M_ID As New ClsColumn
    Dim M_NID As New ClsColumn
    Dim M_ProjectNID As New ClsColumn
    Dim M_MemberCore As New ClsColumn
    Dim M_Mobile As New ClsColumn
    Dim M_MemberShipESNo As New ClsColumn

    ''' <summary>
    ''' OwnerFullName and Course get dotted ColEngName values in the constructor.
    ''' MemberCoreActivitySanad is the foreign-key column whose name forms Course's prefix.
    ''' </summary>
    Dim M_OwnerFullName As New ClsColumn
    Dim M_Course As New ClsColumn
    Dim M_MemberCoreActivitySanad As New ClsColumn

    Dim M_BaseFormTemplate As New ClsColumn
    Dim M_MW_MemberFormStatuse As New ClsColumn
    Dim M_AdminComment As New ClsColumn
    Dim M_StatuseDateAndTime As New ClsColumn
    Dim M_FromDate As New ClsColumn
    Dim M_FormTime As New ClsColumn
    Dim M_MemberComment As New ClsColumn
    Dim M_OprationPersonelAgent As New ClsColumn
    Dim M_FormNumber As New ClsColumn
    Dim M_FileFormUrl As New ClsColumn
    Dim M_CounterDay As New ClsColumn
    Dim M_MW_MemberFormArchive As New ClsColumn
    Dim M_MemberCoreReciever As New ClsColumn
    Dim M_UserControllerAssign As New ClsColumn
    ''' <summary>
    ''' Every setter in this class replaces the whole ClsColumn object. The replacement does not
    ''' carry over the names, flags and type tag the constructor set on the old one, so a caller
    ''' that swaps a column must configure the new descriptor itself.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

    Public Property NID() As ClsColumn
        Get
            Return M_NID
        End Get
        Set(ByVal Value As ClsColumn)
            M_NID = Value
        End Set
    End Property
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNID = Value
        End Set
    End Property
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property
    Public Property Mobile() As ClsColumn
        Get
            Return M_Mobile
        End Get
        Set(ByVal Value As ClsColumn)
            M_Mobile = Value
        End Set
    End Property
    Public Property MemberShipESNo() As ClsColumn
        Get
            Return M_MemberShipESNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberShipESNo = Value
        End Set
    End Property
    Public Property OwnerFullName() As ClsColumn
        Get
            Return M_OwnerFullName
        End Get
        Set(ByVal Value As ClsColumn)
            M_OwnerFullName = Value
        End Set
    End Property
    Public Property Course() As ClsColumn
        Get
            Return M_Course
        End Get
        Set(ByVal Value As ClsColumn)
            M_Course = Value
        End Set
    End Property
    Public Property MemberCoreActivitySanad() As ClsColumn
        Get
            Return M_MemberCoreActivitySanad
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreActivitySanad = Value
        End Set
    End Property
    Public Property BaseFormTemplate() As ClsColumn
        Get
            Return M_BaseFormTemplate
        End Get
        Set(ByVal Value As ClsColumn)
            M_BaseFormTemplate = Value
        End Set
    End Property
    Public Property MW_MemberFormStatuse() As ClsColumn
        Get
            Return M_MW_MemberFormStatuse
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberFormStatuse = Value
        End Set
    End Property
    Public Property AdminComment() As ClsColumn
        Get
            Return M_AdminComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_AdminComment = Value
        End Set
    End Property
    Public Property StatuseDateAndTime() As ClsColumn
        Get
            Return M_StatuseDateAndTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_StatuseDateAndTime = Value
        End Set
    End Property
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_FromDate = Value
        End Set
    End Property
    Public Property FormTime() As ClsColumn
        Get
            Return M_FormTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_FormTime = Value
        End Set
    End Property
    Public Property MemberComment() As ClsColumn
        Get
            Return M_MemberComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberComment = Value
        End Set
    End Property
    Public Property OprationPersonelAgent() As ClsColumn
        Get
            Return M_OprationPersonelAgent
        End Get
        Set(ByVal Value As ClsColumn)
            M_OprationPersonelAgent = Value
        End Set
    End Property
    Public Property FormNumber() As ClsColumn
        Get
            Return M_FormNumber
        End Get
        Set(ByVal Value As ClsColumn)
            M_FormNumber = Value
        End Set
    End Property
    Public Property FileFormUrl() As ClsColumn
        Get
            Return M_FileFormUrl
        End Get
        Set(ByVal Value As ClsColumn)
            M_FileFormUrl = Value
        End Set
    End Property
    Public Property CounterDay() As ClsColumn
        Get
            Return M_CounterDay
        End Get
        Set(ByVal Value As ClsColumn)
            M_CounterDay = Value
        End Set
    End Property
    Public Property MW_MemberFormArchive() As ClsColumn
        Get
            Return M_MW_MemberFormArchive
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberFormArchive = Value
        End Set
    End Property
    Public Property MemberCoreReciever() As ClsColumn
        Get
            Return M_MemberCoreReciever
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreReciever = Value
        End Set
    End Property
    Public Property UserControllerAssign() As ClsColumn
        Get
            Return M_UserControllerAssign
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserControllerAssign = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets the same group of members on each descriptor: ColEngName, a ColFrsName text, Visible,
    ''' usually ShowInGrid, a DefineType tag ("numeric" or "string", the only two used in this
    ''' class) and IsForignKey. Blocks for different columns are independent, so their order among
    ''' themselves has no effect. Only the final SetSetting call overwrites anything, and only for
    ''' ID.
    ''' </summary>
    Public Sub New()
        ' ID starts with Visible False and no ShowInGrid value. SetSetting later makes it Visible
        ' True with ShowInGrid False, and that pair is what a new instance ends up with.
        ID.ColEngName = "ID"
        ID.ColFrsName = "ID"
        ID.Visible = False
        ID.DefineType = "numeric"
        ID.IsForignKey = False

        ' Tagged "numeric" although MemberCoreFormEntity stores NID as a String.
        NID.ColEngName = "NID"
        NID.ColFrsName = "کدنوسازی"
        NID.Visible = True
        NID.ShowInGrid = True
        NID.DefineType = "numeric"
        NID.IsForignKey = False

        ' Six columns are flagged IsForignKey True in this constructor: ProjectNID, MemberCore,
        ' MemberCoreReciever, BaseFormTemplate, MemberCoreActivitySanad and MW_MemberFormStatuse.
        ' Every other column is False.
        ProjectNID.ColEngName = "ProjectNID"
        ProjectNID.ColFrsName = "بنا"
        ProjectNID.Visible = True
        ProjectNID.ShowInGrid = True
        ProjectNID.DefineType = "numeric"
        ProjectNID.IsForignKey = True

        MemberCore.ColEngName = "MemberCore"
        MemberCore.ColFrsName = "فرستنده"
        MemberCore.Visible = True
        MemberCore.ShowInGrid = True
        MemberCore.DefineType = "numeric"
        MemberCore.IsForignKey = True

        ' Dotted name whose prefix names no column of this class. The prefix does match the
        ' unqualified part of MemberCoreInfoEntity's default TbName, which has a Mobile property.
        ' That entity keeps Mobile as a String, while this descriptor is tagged "numeric".
        Mobile.ColEngName = "MemberCoreInfo.Mobile"
        Mobile.ColFrsName = "موبایل فرستنده"
        Mobile.Visible = True
        Mobile.ShowInGrid = True
        Mobile.DefineType = "numeric"
        Mobile.IsForignKey = False

        ' Dotted name whose prefix, MemberCore, is the ColEngName of a column flagged IsForignKey
        ' above. OwnerFullName uses the same pattern through ProjectNID, and Course through
        ' MemberCoreActivitySanad. The prefix and the foreign-key column match only as text, so
        ' renaming one without the other loses the match.
        MemberShipESNo.ColEngName = "MemberCore.MemberShipESNo"
        MemberShipESNo.ColFrsName = "شماره عضویت"
        MemberShipESNo.Visible = True
        MemberShipESNo.ShowInGrid = True
        MemberShipESNo.DefineType = "numeric"
        MemberShipESNo.IsForignKey = False

        ' The prefix is the ProjectNID column configured above. The descriptor is tagged "numeric"
        ' like every other non-string column here.
        OwnerFullName.ColEngName = "ProjectNID.OwnerFullName"
        OwnerFullName.ColFrsName = "نام مالک"
        OwnerFullName.Visible = True
        OwnerFullName.ShowInGrid = True
        OwnerFullName.DefineType = "numeric"
        OwnerFullName.IsForignKey = False

        ' The prefix is MemberCoreActivitySanad, whose own block comes further down. Each block
        ' only sets members on an existing descriptor, so the later position of that block does
        ' not matter here.
        Course.ColEngName = "MemberCoreActivitySanad.Course"
        Course.ColFrsName = "رشته"
        Course.Visible = True
        Course.ShowInGrid = True
        Course.DefineType = "numeric"
        Course.IsForignKey = False

        ' MemberCoreReciever is configured here even though its field and property are declared
        ' last. Declaration order and configuration order are unrelated in this class.
        MemberCoreReciever.ColEngName = "MemberCoreReciever"
        MemberCoreReciever.ColFrsName = "عضوگیرنده/کنترلر"
        MemberCoreReciever.Visible = True
        MemberCoreReciever.ShowInGrid = True
        MemberCoreReciever.DefineType = "numeric"
        MemberCoreReciever.IsForignKey = True

        ' Flagged as a foreign key, while MemberCoreFormEntity keeps the same column as a Decimal
        ' value.
        BaseFormTemplate.ColEngName = "BaseFormTemplate"
        BaseFormTemplate.ColFrsName = "نوع نامه"
        BaseFormTemplate.Visible = True
        BaseFormTemplate.ShowInGrid = True
        BaseFormTemplate.DefineType = "numeric"
        BaseFormTemplate.IsForignKey = True

        MemberCoreActivitySanad.ColEngName = "MemberCoreActivitySanad"
        MemberCoreActivitySanad.ColFrsName = "سند"
        MemberCoreActivitySanad.Visible = True
        MemberCoreActivitySanad.ShowInGrid = True
        MemberCoreActivitySanad.DefineType = "numeric"
        MemberCoreActivitySanad.IsForignKey = True

        ' Flagged as a foreign key, while MemberCoreFormEntity keeps this column as Int16. Key
        ' values copied into that entity must therefore fit in -32768..32767.
        MW_MemberFormStatuse.ColEngName = "MW_MemberFormStatuse"
        MW_MemberFormStatuse.ColFrsName = "وضعیت نامه"
        MW_MemberFormStatuse.Visible = True
        MW_MemberFormStatuse.ShowInGrid = True
        MW_MemberFormStatuse.DefineType = "numeric"
        MW_MemberFormStatuse.IsForignKey = True


        ' The string-tagged run starts here: AdminComment through FileFormUrl are all DefineType
        ' "string". Each matches a String field in MemberCoreFormEntity.
        AdminComment.ColEngName = "AdminComment"
        AdminComment.ColFrsName = "توضیحات کارشناس"
        AdminComment.Visible = True
        AdminComment.ShowInGrid = True
        AdminComment.DefineType = "string"
        AdminComment.IsForignKey = False

        StatuseDateAndTime.ColEngName = "StatuseDateAndTime"
        StatuseDateAndTime.ColFrsName = "تاریخ و ساعت اقدام"
        StatuseDateAndTime.Visible = True
        StatuseDateAndTime.ShowInGrid = True
        StatuseDateAndTime.DefineType = "string"
        StatuseDateAndTime.IsForignKey = False

        FromDate.ColEngName = "FromDate"
        FromDate.ColFrsName = "تاریخ ثبت"
        FromDate.Visible = True
        FromDate.ShowInGrid = True
        FromDate.DefineType = "string"
        FromDate.IsForignKey = False

        FormTime.ColEngName = "FormTime"
        FormTime.ColFrsName = "زمان ثبت"
        FormTime.Visible = True
        FormTime.ShowInGrid = True
        FormTime.DefineType = "string"
        FormTime.IsForignKey = False

        ' Hidden, and never given a ShowInGrid value, so its grid flag keeps whatever ClsColumn
        ' defaults to. Its ColFrsName simply repeats the English name. FileFormUrl below has both
        ' traits. CounterDay is also hidden without ShowInGrid, but it has its own label.
        MemberComment.ColEngName = "MemberComment"
        MemberComment.ColFrsName = "MemberComment"
        MemberComment.Visible = False
        MemberComment.DefineType = "string"
        MemberComment.IsForignKey = False

        ' Visible and shown in the grid like most string columns. Its values come only from
        ' callers, since nothing in this class fills them.
        OprationPersonelAgent.ColEngName = "OprationPersonelAgent"
        OprationPersonelAgent.ColFrsName = "کارشناس اقدامگر"
        OprationPersonelAgent.Visible = True
        OprationPersonelAgent.ShowInGrid = True
        OprationPersonelAgent.DefineType = "string"
        OprationPersonelAgent.IsForignKey = False

        FormNumber.ColEngName = "FormNumber"
        FormNumber.ColFrsName = "شماره پیگیری"
        FormNumber.Visible = True
        FormNumber.ShowInGrid = True
        FormNumber.DefineType = "string"
        FormNumber.IsForignKey = False

        ' Same shape as MemberComment: hidden, no ShowInGrid, and a ColFrsName equal to its
        ' English name.
        FileFormUrl.ColEngName = "FileFormUrl"
        FileFormUrl.ColFrsName = "FileFormUrl"
        FileFormUrl.Visible = False
        FileFormUrl.DefineType = "string"
        FileFormUrl.IsForignKey = False

        ' Tagged "numeric" and hidden. MemberCoreFormEntity holds the matching value as an
        ' Integer.
        CounterDay.ColEngName = "CounterDay"
        CounterDay.ColFrsName = "تعداد روز"
        CounterDay.Visible = False
        CounterDay.DefineType = "numeric"
        CounterDay.IsForignKey = False

        ' The only column that the constructor body itself makes Visible but keeps out of the
        ' grid. ID ends in the same state only because SetSetting runs afterwards.
        MW_MemberFormArchive.ColEngName = "MW_MemberFormArchive"
        MW_MemberFormArchive.ColFrsName = "وضعیت آرشیو"
        MW_MemberFormArchive.Visible = True
        MW_MemberFormArchive.ShowInGrid = False
        MW_MemberFormArchive.DefineType = "numeric"
        MW_MemberFormArchive.IsForignKey = False

        ' Tagged "numeric" but, unlike MemberCoreReciever, not flagged as a foreign key.
        UserControllerAssign.ColEngName = "UserControllerAssign"
        UserControllerAssign.ColFrsName = "سرگروه"
        UserControllerAssign.Visible = True
        UserControllerAssign.ShowInGrid = True
        UserControllerAssign.DefineType = "numeric"
        UserControllerAssign.IsForignKey = False
        ' Must stay the final statement. It overwrites the ID values set at the top of this
        ' constructor; called any earlier, its settings would be overwritten or joined by later
        ' ones, so the ID outcome depends on this placement.
        SetSetting()
    End Sub


    ''' <summary>
    ''' Holds the ID display overrides. It is private and called only from New, so a new instance
    ''' always has ID Visible True and ShowInGrid False unless a caller edits or replaces ID
    ''' afterwards.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class

''' <summary>
''' Value holder for a member's personal, contact, job and company details. Like
''' MemberCoreFormEntity, it stores only what callers assign and derives nothing.
''' </summary>
Public Class MemberCoreInfoEntity
    ''' <summary>
    ''' Default table name. It can be replaced per instance through TbName in the same way as in
    ''' MemberCoreFormEntity.
    ''' </summary>
    Dim M_TbName As String = "dbo.MemberCoreInfo"
    Dim M_ID As Decimal
    ''' <summary>
    ''' Same Decimal type as MemberCoreFormEntity.MemberCore, so the two compare without conversion.
    ''' </summary>
    Dim M_MemberCore As Decimal
    ''' <summary>
    ''' FullName is stored on its own. Nothing here builds it from FirstName and LastName or keeps
    ''' it in step with them, so changing one part leaves FullName as it was.
    ''' </summary>
    Dim M_FirstName As String
    Dim M_LastName As String
    Dim M_FullName As String
    Dim M_FatherName As String
    Dim M_LatinFirstName As String
    Dim M_LatinLastName As String
    ''' <summary>
    ''' Identity numbers and codes are Strings, so leading zeros are kept and no length or digit
    ''' check applies.
    ''' </summary>
    Dim M_IdentityNo As String
    Dim M_IdentityNoSerial As String
    Dim M_NationalCode As String
    Dim M_MunicipalityCode As String
    Dim M_IdentityIssuancePlace As String
    Dim M_Nationality As String
    ''' <summary>
    ''' The MW_ and BI_ fields are numeric codes whose meanings are not defined in this class. An
    ''' unset code reads 0, which cannot be told apart from a real code 0.
    ''' </summary>
    Dim M_MW_Gender As Int16
    Dim M_MW_Marital As Int16
    ''' <summary>
    ''' Dates in this class are Strings with no parsing. Any ordering or comparison on them is a
    ''' text comparison unless the caller converts them first.
    ''' </summary>
    Dim M_BirthDate As String
    Dim M_BirthPlace As String
    Dim M_MW_Brio As Int16
    Dim M_DeathDate As String
    Dim M_MW_Duty As Int16
    Dim M_DutyCardDate As String
    Dim M_BI_EducationDegree As Int16
    Dim M_BI_EducationField As Int16
    Dim M_GraduateDate As String
    Dim M_GraduatePlace As String
    ''' <summary>
    ''' The BI_ city and job codes are Int32, while the education and religion codes are Int16. Each
    ''' field's type sets the range of values it accepts.
    ''' </summary>
    Dim M_BI_CityBirth As Int32
    ''' <summary>
    ''' Int16 with a default of 0, so an unset count reads as zero children.
    ''' </summary>
    Dim M_KidsCount As Int16
    Dim M_MainBusinessPhoneNumber As String
    Dim M_MainHousePhoneNumber As String
    Dim M_MainBusinessAddress As String
    Dim M_MainHouseAddress As String
    Dim M_MainBusinessPostCard As String
    Dim M_MainHousePostCard As String
    ''' <summary>
    ''' A String here, while MemberCoreForm tags its "MemberCoreInfo.Mobile" column "numeric".
    ''' Non-digit text stored here would not fit that tag.
    ''' </summary>
    Dim M_Mobile As String
    Dim M_FaxNo As String
    Dim M_Email As String
    Dim M_BI_City As Int32
    Dim M_EPhoneNumber As String
    ''' <summary>
    ''' Modifier/ModifiedDate and Creator/CreatedDate are independent fields. No property here
    ''' stamps them, so a caller that sets one half of a pair must also set the other.
    ''' </summary>
    Dim M_Modifier As Int32
    Dim M_ModifiedDate As String
    Dim M_Creator As Int32
    Dim M_CreatedDate As String
    Dim M_BI_JobKind As Int32
    Dim M_OrganName As String
    Dim M_BeginJobDate As String
    Dim M_BI_JobPostType As Int32
    Dim M_PhoneJob As String
    Dim M_AddressJob As String
    ''' <summary>
    ''' Company registration, national and economic numbers are Strings with no format check, like
    ''' the personal identity numbers above.
    ''' </summary>
    Dim M_RegisterCompanyNo As String
    Dim M_NationalCompanyNo As String
    Dim M_EconemicCompanyNo As String
    Dim M_RegisterCompanyDate As String
    Dim M_CompanyAddress As String
    ''' <summary>
    ''' Main code and sub-code are separate Int16 fields. Nothing ties the sub-code to the main
    ''' code.
    ''' </summary>
    Dim M_BI_Religon As Int16
    Dim M_BI_ReligonSub As Int16

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property

    ''' <summary>
    ''' Properties from here down follow the same pass-through shape as MemberCoreFormEntity's: no
    ''' validation, trimming or defaulting beyond each field's initial value.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return M_FirstName
        End Get
        Set(ByVal Value As String)
            M_FirstName = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return M_LastName
        End Get
        Set(ByVal Value As String)
            M_LastName = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns only the stored value and is not computed from the name parts. For example, after
    ''' FirstName and LastName are set, this still reads Nothing unless it was assigned too.
    ''' </summary>
    Public Property FullName() As String
        Get
            Return M_FullName
        End Get
        Set(ByVal Value As String)
            M_FullName = Value
        End Set
    End Property
    Public Property FatherName() As String
        Get
            Return M_FatherName
        End Get
        Set(ByVal Value As String)
            M_FatherName = Value
        End Set
    End Property
    Public Property LatinFirstName() As String
        Get
            Return M_LatinFirstName
        End Get
        Set(ByVal Value As String)
            M_LatinFirstName = Value
        End Set
    End Property
    Public Property LatinLastName() As String
        Get
            Return M_LatinLastName
        End Get
        Set(ByVal Value As String)
            M_LatinLastName = Value
        End Set
    End Property
    Public Property IdentityNo() As String
        Get
            Return M_IdentityNo
        End Get
        Set(ByVal Value As String)
            M_IdentityNo = Value
        End Set
    End Property
    Public Property IdentityNoSerial() As String
        Get
            Return M_IdentityNoSerial
        End Get
        Set(ByVal Value As String)
            M_IdentityNoSerial = Value
        End Set
    End Property
    Public Property NationalCode() As String
        Get
            Return M_NationalCode
        End Get
        Set(ByVal Value As String)
            M_NationalCode = Value
        End Set
    End Property
    Public Property MunicipalityCode() As String
        Get
            Return M_MunicipalityCode
        End Get
        Set(ByVal Value As String)
            M_MunicipalityCode = Value
        End Set
    End Property
    Public Property IdentityIssuancePlace() As String
        Get
            Return M_IdentityIssuancePlace
        End Get
        Set(ByVal Value As String)
            M_IdentityIssuancePlace = Value
        End Set
    End Property
    Public Property Nationality() As String
        Get
            Return M_Nationality
        End Get
        Set(ByVal Value As String)
            M_Nationality = Value
        End Set
    End Property
    ''' <summary>
    ''' Accepts any Int16 value. Nothing limits it to a known set of codes.
    ''' </summary>
    Public Property MW_Gender() As Int16
        Get
            Return M_MW_Gender
        End Get
        Set(ByVal Value As Int16)
            M_MW_Gender = Value
        End Set
    End Property
    Public Property MW_Marital() As Int16
        Get
            Return M_MW_Marital
        End Get
        Set(ByVal Value As Int16)
            M_MW_Marital = Value
        End Set
    End Property
    Public Property BirthDate() As String
        Get
            Return M_BirthDate
        End Get
        Set(ByVal Value As String)
            M_BirthDate = Value
        End Set
    End Property
    Public Property BirthPlace() As String
        Get
            Return M_BirthPlace
        End Get
        Set(ByVal Value As String)
            M_BirthPlace = Value
        End Set
    End Property
    Public Property MW_Brio() As Int16
        Get
            Return M_MW_Brio
        End Get
        Set(ByVal Value As Int16)
            M_MW_Brio = Value
        End Set
    End Property
    Public Property DeathDate() As String
        Get
            Return M_DeathDate
        End Get
        Set(ByVal Value As String)
            M_DeathDate = Value
        End Set
    End Property
    Public Property MW_Duty() As Int16
        Get
            Return M_MW_Duty
        End Get
        Set(ByVal Value As Int16)
            M_MW_Duty = Value
        End Set
    End Property
    Public Property DutyCardDate() As String
        Get
            Return M_DutyCardDate
        End Get
        Set(ByVal Value As String)
            M_DutyCardDate = Value
        End Set
    End Property
    Public Property BI_EducationDegree() As Int16
        Get
            Return M_BI_EducationDegree
        End Get
        Set(ByVal Value As Int16)
            M_BI_EducationDegree = Value
        End Set
    End Property
    Public Property BI_EducationField() As Int16
        Get
            Return M_BI_EducationField
        End Get
        Set(ByVal Value As Int16)
            M_BI_EducationField = Value
        End Set
    End Property
    Public Property GraduateDate() As String
        Get
            Return M_GraduateDate
        End Get
        Set(ByVal Value As String)
            M_GraduateDate = Value
        End Set
    End Property
    Public Property GraduatePlace() As String
        Get
            Return M_GraduatePlace
        End Get
        Set(ByVal Value As String)
            M_GraduatePlace = Value
        End Set
    End Property
    ''' <summary>
    ''' Int32 like BI_City. A value set here is not checked against BI_City or against BirthPlace.
    ''' </summary>
    Public Property BI_CityBirth() As Int32
        Get
            Return M_BI_CityBirth
        End Get
        Set(ByVal Value As Int32)
            M_BI_CityBirth = Value
        End Set
    End Property
    Public Property KidsCount() As Int16
        Get
            Return M_KidsCount
        End Get
        Set(ByVal Value As Int16)
            M_KidsCount = Value
        End Set
    End Property
    Public Property MainBusinessPhoneNumber() As String
        Get
            Return M_MainBusinessPhoneNumber
        End Get
        Set(ByVal Value As String)
            M_MainBusinessPhoneNumber = Value
        End Set
    End Property
    Public Property MainHousePhoneNumber() As String
        Get
            Return M_MainHousePhoneNumber
        End Get
        Set(ByVal Value As String)
            M_MainHousePhoneNumber = Value
        End Set
    End Property
    Public Property MainBusinessAddress() As String
        Get
            Return M_MainBusinessAddress
        End Get
        Set(ByVal Value As String)
            M_MainBusinessAddress = Value
        End Set
    End Property
    Public Property MainHouseAddress() As String
        Get
            Return M_MainHouseAddress
        End Get
        Set(ByVal Value As String)
            M_MainHouseAddress = Value
        End Set
    End Property
    Public Property MainBusinessPostCard() As String
        Get
            Return M_MainBusinessPostCard
        End Get
        Set(ByVal Value As String)
            M_MainBusinessPostCard = Value
        End Set
    End Property
    Public Property MainHousePostCard() As String
        Get
            Return M_MainHousePostCard
        End Get
        Set(ByVal Value As String)
            M_MainHousePostCard = Value
        End Set
    End Property
    ''' <summary>
    ''' Text is stored exactly as given, with no digit or length check.
    ''' </summary>
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal Value As String)
            M_Mobile = Value
        End Set
    End Property
    Public Property FaxNo() As String
        Get
            Return M_FaxNo
        End Get
        Set(ByVal Value As String)
            M_FaxNo = Value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return M_Email
        End Get
        Set(ByVal Value As String)
            M_Email = Value
        End Set
    End Property
    Public Property BI_City() As Int32
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As Int32)
            M_BI_City = Value
        End Set
    End Property
    Public Property EPhoneNumber() As String
        Get
            Return M_EPhoneNumber
        End Get
        Set(ByVal Value As String)
            M_EPhoneNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' Int32, unlike the Decimal used for ID and MemberCore. The two kinds of identifiers need
    ''' conversion to compare.
    ''' </summary>
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property
    ''' <summary>
    ''' A plain String set by the caller. It is not filled automatically when an instance is
    ''' created.
    ''' </summary>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
    Public Property BI_JobKind() As Int32
        Get
            Return M_BI_JobKind
        End Get
        Set(ByVal Value As Int32)
            M_BI_JobKind = Value
        End Set
    End Property
    Public Property OrganName() As String
        Get
            Return M_OrganName
        End Get
        Set(ByVal Value As String)
            M_OrganName = Value
        End Set
    End Property
    Public Property BeginJobDate() As String
        Get
            Return M_BeginJobDate
        End Get
        Set(ByVal Value As String)
            M_BeginJobDate = Value
        End Set
    End Property
    Public Property BI_JobPostType() As Int32
        Get
            Return M_BI_JobPostType
        End Get
        Set(ByVal Value As Int32)
            M_BI_JobPostType = Value
        End Set
    End Property
    Public Property PhoneJob() As String
        Get
            Return M_PhoneJob
        End Get
        Set(ByVal Value As String)
            M_PhoneJob = Value
        End Set
    End Property
    Public Property AddressJob() As String
        Get
            Return M_AddressJob
        End Get
        Set(ByVal Value As String)
            M_AddressJob = Value
        End Set
    End Property
    Public Property RegisterCompanyNo() As String
        Get
            Return M_RegisterCompanyNo
        End Get
        Set(ByVal Value As String)
            M_RegisterCompanyNo = Value
        End Set
    End Property
    Public Property NationalCompanyNo() As String
        Get
            Return M_NationalCompanyNo
        End Get
        Set(ByVal Value As String)
            M_NationalCompanyNo = Value
        End Set
    End Property
    Public Property EconemicCompanyNo() As String
        Get
            Return M_EconemicCompanyNo
        End Get
        Set(ByVal Value As String)
            M_EconemicCompanyNo = Value
        End Set
    End Property
    Public Property RegisterCompanyDate() As String
        Get
            Return M_RegisterCompanyDate
        End Get
        Set(ByVal Value As String)
            M_RegisterCompanyDate = Value
        End Set
    End Property
    Public Property CompanyAddress() As String
        Get
            Return M_CompanyAddress
        End Get
        Set(ByVal Value As String)
            M_CompanyAddress = Value
        End Set
    End Property
    ''' <summary>
    ''' Set independently of BI_ReligonSub. Changing this code leaves the sub-code as it was, so a
    ''' caller changing one must decide whether to reset the other.
    ''' </summary>
    Public Property BI_Religon() As Int16
        Get
            Return M_BI_Religon
        End Get
        Set(ByVal Value As Int16)
            M_BI_Religon = Value
        End Set
    End Property
    Public Property BI_ReligonSub() As Int16
        Get
            Return M_BI_ReligonSub
        End Get
        Set(ByVal Value As Int16)
            M_BI_ReligonSub = Value
        End Set
    End Property
End Class
