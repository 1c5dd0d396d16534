''' <summary>
''' Column metadata for dbo.OwnerComplainant. DocNo, FirstName and LastName appear here but have no
''' property in OwnerComplainantEntity.
''' </summary>
Public Class OwnerComplainant
    Inherits BaseDataInfo
    ''' <summary>
    ''' Every ClsColumn is built when its field is initialised. Replacing one through its setter
    ''' discards what Sub New configured.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The getter returns the backing field itself, with no check or lazy creation. Sub New and
    ''' SetSetting both go through it to fill in metadata, so what a caller reads afterwards is the
    ''' object those With blocks configured.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            ' The incoming value, Nothing included, is stored as given. Nothing calls SetSetting
            ' or the constructor logic again, so no flag is re-applied to the new object.
            M_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is created by its initialiser, like every column here. The property
    ''' therefore never returns Nothing unless its setter has been given Nothing.
    ''' </summary>
    Private M_OwnerRegisterInfo As New ClsColumn
    Public Property OwnerRegisterInfo() As ClsColumn
        Get
            Return M_OwnerRegisterInfo
        End Get
        Set(ByVal Value As ClsColumn)
            M_OwnerRegisterInfo = Value
        End Set
    End Property
    ''' <summary>
    ''' DocNo shares its label with ID. SetSetting removes ID from the grid, so only DocNo shows
    ''' that header there.
    ''' </summary>
    Private M_DocNo As New ClsColumn
    ''' <summary>
    ''' DocNo keeps the same shape as ID (numeric, not a foreign key, visible). After construction,
    ''' the two differ only in ShowInGrid.
    ''' </summary>
    Public Property DocNo() As ClsColumn
        Get
            Return M_DocNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_DocNo = Value
        End Set
    End Property
    Private M_MW_MemberCoreType As New ClsColumn
    Public Property MW_MemberCoreType() As ClsColumn
        Get
            Return M_MW_MemberCoreType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberCoreType = Value
        End Set
    End Property
    Private M_MW_PostComplainant As New ClsColumn
    Public Property MW_PostComplainant() As ClsColumn
        Get
            Return M_MW_PostComplainant
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_PostComplainant = Value
        End Set
    End Property
    Private M_Mobile As New ClsColumn
    Public Property Mobile() As ClsColumn
        Get
            Return M_Mobile
        End Get
        Set(ByVal Value As ClsColumn)
            M_Mobile = Value
        End Set
    End Property
    Private M_FirstName As New ClsColumn
    Public Property FirstName() As ClsColumn
        Get
            Return M_FirstName
        End Get
        Set(ByVal Value As ClsColumn)
            M_FirstName = Value
        End Set
    End Property
    Private M_LastName As New ClsColumn
    Public Property LastName() As ClsColumn
        Get
            Return M_LastName
        End Get
        Set(ByVal Value As ClsColumn)
            M_LastName = Value
        End Set
    End Property
    Private M_PhoneNumber As New ClsColumn
    Public Property PhoneNumber() As ClsColumn
        Get
            Return M_PhoneNumber
        End Get
        Set(ByVal Value As ClsColumn)
            M_PhoneNumber = Value
        End Set
    End Property
    Private M_NationalCode As New ClsColumn
    Public Property NationalCode() As ClsColumn
        Get
            Return M_NationalCode
        End Get
        Set(ByVal Value As ClsColumn)
            M_NationalCode = Value
        End Set
    End Property
    Private M_AddressComplainant As New ClsColumn
    Public Property AddressComplainant() As ClsColumn
        Get
            Return M_AddressComplainant
        End Get
        Set(ByVal Value As ClsColumn)
            M_AddressComplainant = Value
        End Set
    End Property
    Private M_ComplainantComment As New ClsColumn
    Public Property ComplainantComment() As ClsColumn
        Get
            Return M_ComplainantComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_ComplainantComment = Value
        End Set
    End Property
    Private M_ViolationDate As New ClsColumn
    Public Property ViolationDate() As ClsColumn
        Get
            Return M_ViolationDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ViolationDate = Value
        End Set
    End Property

    Private M_ViolationPlace As New ClsColumn
    Public Property ViolationPlace() As ClsColumn
        Get
            Return M_ViolationPlace
        End Get
        Set(ByVal Value As ClsColumn)
            M_ViolationPlace = Value
        End Set
    End Property
    Private M_ComplainantDateTime As New ClsColumn
    Public Property ComplainantDateTime() As ClsColumn
        Get
            Return M_ComplainantDateTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_ComplainantDateTime = Value
        End Set
    End Property

    Private M_FileUrl As New ClsColumn
    Public Property FileUrl() As ClsColumn
        Get
            Return M_FileUrl
        End Get
        Set(ByVal Value As ClsColumn)
            M_FileUrl = Value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property
    Private M_ESNo As New ClsColumn
    Public Property ESNo() As ClsColumn
        Get
            Return M_ESNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_ESNo = Value
        End Set
    End Property
    Private M_LicNo As New ClsColumn
    Public Property LicNo() As ClsColumn
        Get
            Return M_LicNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_LicNo = Value
        End Set
    End Property
    Private M_ReasonForViolation As New ClsColumn
    Public Property ReasonForViolation() As ClsColumn
        Get
            Return M_ReasonForViolation
        End Get
        Set(ByVal Value As ClsColumn)
            M_ReasonForViolation = Value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property
    Private M_MW_ComplainantType As New ClsColumn
    Public Property MW_ComplainantType() As ClsColumn
        Get
            Return M_MW_ComplainantType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_ComplainantType = Value
        End Set
    End Property
    Private M_MW_ComplainantStatuse As New ClsColumn
    Public Property MW_ComplainantStatuse() As ClsColumn
        Get
            Return M_MW_ComplainantStatuse
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_ComplainantStatuse = Value
        End Set
    End Property
    ''' <summary>
    ''' Fills in the metadata for every column and calls SetSetting last, so SetSetting's values
    ''' take precedence.
    ''' </summary>
    Sub New()
        ' Field initialisers run before this body, so each With block below writes onto a
        ' ClsColumn that already exists. It reads the object once through the property getter and
        ' sets its members in place. For every column, ColEngName repeats the property name
        ' exactly, and ColFrsName is the label used for display.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "شماره پرونده"
            ' SetSetting later sets ShowInGrid to False, so this True does not last past
            ' construction.
            .Visible = True
            .ShowInGrid = True
            ' DefineType takes only two values in this class: "numeric" and "string". Ten columns
            ' use "numeric": ID, OwnerRegisterInfo, DocNo, the four MW_ columns, MemberCore,
            ' Modifier and Creator. The other sixteen use "string".
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' A hidden foreign key whose label is its database name.
        With OwnerRegisterInfo
            .ColEngName = "OwnerRegisterInfo"
            .ColFrsName = "OwnerRegisterInfo"
            .Visible = False
            .DefineType = "numeric"
            ' OwnerRegisterInfo is one of five columns with IsForignKey = True. The other four are
            ' MW_MemberCoreType, MW_PostComplainant, MW_ComplainantType and MW_ComplainantStatuse.
            ' OwnerRegisterInfo also sets no ShowInGrid, so its grid flag is whatever ClsColumn
            ' starts with.
            .IsForignKey = True
        End With
        ' The With blocks do not follow field declaration order: DocNo and the MW_ columns come
        ' before Mobile and FirstName. This is harmless, because each block touches only its own
        ' column. The only ordering that matters is that SetSetting runs after all of them.
        With DocNo
            .ColEngName = "DocNo"
            .ColFrsName = "شماره پرونده"
            .Visible = True
            .DefineType = "numeric"
            .ShowInGrid = True
            .IsForignKey = False
        End With
        With MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "نوع شخصیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' MW_MemberCoreType is a foreign key that is both visible and in the grid. Anything
            ' that renders IsForignKey columns differently will treat it that way in both places.
            .IsForignKey = True
        End With
        ' Both Visible and ShowInGrid are False, so this column is not displayed as configured
        ' here.
        With MW_PostComplainant
            .ColEngName = "MW_PostComplainant"
            .ColFrsName = "نوع سمت"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With FirstName
            .ColEngName = "FirstName"
            .ColFrsName = "نام شاکی/سازمان"
            .Visible = True
            .ShowInGrid = True
            ' Name, contact, national code and address columns are all typed "string". This also
            ' covers values that look numeric, such as phone numbers and the national code, so
            ' code that branches on DefineType handles them as text.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LastName
            .ColEngName = "LastName"
            .ColFrsName = "نام خانوادگی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Mobile
            .ColEngName = "Mobile"
            .ColFrsName = "همراه شاکی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhoneNumber
            .ColEngName = "PhoneNumber"
            .ColFrsName = "تلفن شاکی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کدملی شاکی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AddressComplainant
            .ColEngName = "AddressComplainant"
            .ColFrsName = "آدرس شاکی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The complaint text is hidden from both display and grid as set here.
        With ComplainantComment
            .ColEngName = "ComplainantComment"
            .ColFrsName = "شرح شکایت"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ViolationDate
            .ColEngName = "ViolationDate"
            .ColFrsName = "تاریخ وقوع تخلف"
            .Visible = True
            .ShowInGrid = True
            ' ViolationDate is typed "string" rather than given a date type. Code that acts on
            ' DefineType will therefore compare or format it as text, not as a date.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ViolationPlace
            .ColEngName = "ViolationPlace"
            .ColFrsName = "محل وقوع تخلف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ComplainantDateTime
            .ColEngName = "ComplainantDateTime"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            ' ComplainantDateTime follows the same convention as ViolationDate: the date is
            ' carried with DefineType "string".
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Sets no ShowInGrid, so grid display follows ClsColumn's default.
        With FileUrl
            .ColEngName = "FileUrl"
            ' FileUrl, like OwnerRegisterInfo, uses its database name as its display label.
            .ColFrsName = "FileUrl"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Unlike MemberCore in OtherMemberCoreActivity, this column is not flagged as a foreign
        ' key, so code acting on that flag treats it as a plain number.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "متشاکی"
            ' MemberCore is hidden from both display and grid here. It is numeric and not flagged
            ' as a foreign key, so anything showing it must rely on other code.
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ESNo, LicNo and ReasonForViolation are all hidden. ReasonForViolation sets no ShowInGrid
        ' and keeps the default.
        With ESNo
            .ColEngName = "ESNo"
            .ColFrsName = "شماره عضویت متشاکی"
            ' Seven columns end construction with Visible = False: OwnerRegisterInfo,
            ' MW_PostComplainant, ComplainantComment, MemberCore, ESNo, LicNo and
            ' ReasonForViolation.
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LicNo
            .ColEngName = "LicNo"
            .ColFrsName = "ش.پروانه"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ReasonForViolation
            .ColEngName = "ReasonForViolation"
            .ColFrsName = "ادله وقوع تخلف"
            ' ReasonForViolation is one of seven columns that never set ShowInGrid. The others are
            ' OwnerRegisterInfo, FileUrl and the four audit columns.
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The four audit columns are visible but set no ShowInGrid, so their grid display follows
        ' ClsColumn's default.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            ' The user columns (Modifier, Creator) are numeric and the date columns (ModifiedDate,
            ' CreatedDate) are strings. The same split applies to the other date-like columns
            ' here.
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Creator is not flagged as a foreign key here, while the column of the same name in
        ' OtherMemberCoreActivity is.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربر ایجاد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Type and status are both shown and flagged as foreign keys. Their entity fields are
        ' Short.
        With MW_ComplainantType
            .ColEngName = "MW_ComplainantType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' MW_ComplainantType and MW_ComplainantStatuse are the last two columns set. Together
            ' with MW_MemberCoreType they are the only foreign keys that are visible.
            .IsForignKey = True
        End With
        With MW_ComplainantStatuse
            .ColEngName = "MW_ComplainantStatuse"
            .ColFrsName = "وضعیت درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        SetSetting()
    End Sub

    ''' <summary>
    ''' Runs last in Sub New. ID stays visible but leaves the grid, and any override added here
    ''' beats the With blocks above.
    ''' </summary>
    Private Sub SetSetting()
        ' Worked through: ID starts with Visible = True and ShowInGrid = True from its With block.
        ' This line changes only ShowInGrid, so the finished object has Visible = True and
        ' ShowInGrid = False.
        ID.ShowInGrid = False
        ' This assigns the same True that the With block already set, so construction leaves
        ' Visible unchanged. It only fixes ID as visible even if the block above is edited later.
        ID.Visible = True

    End Sub


End Class
