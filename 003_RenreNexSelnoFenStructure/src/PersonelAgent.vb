''' <summary>
''' Describes each of the 47 columns of the personnel-agent record as ClsColumn metadata, including
''' mobile login, live-location and file-name columns. The constructor gives every column its
''' English name, caption, visibility, type tag and foreign-key flag, then calls SetSetting.
''' SetSetting adjusts ID and then calls CustomeColumn. CustomeColumn runs last, so the visibility,
''' grid and report flags it sets win over the constructor's; for example, it makes CreatedDate
''' visible after its block hid it. Columns given no ShowInGrid in either place keep ClsColumn's own
''' starting value.
''' </summary>
Public Class PersonelAgent
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each property gets its own ClsColumn created with the instance. The constructor can
    ''' therefore set members on it directly, and no two PersonelAgent objects share column
    ''' metadata.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property OfficeBase As New ClsColumn
    Public Property FullName As New ClsColumn
    Public Property FirstName As New ClsColumn
    Public Property LastName As New ClsColumn
    Public Property PersoneliCode As New ClsColumn
    Public Property MW_Gender As New ClsColumn
    Public Property IdentityNo As New ClsColumn
    Public Property NationalCode As New ClsColumn
    Public Property BirthDate As New ClsColumn
    Public Property BirthPlace As New ClsColumn
    Public Property Mobile As New ClsColumn
    Public Property Tell As New ClsColumn
    Public Property FatherName As New ClsColumn
    Public Property ContractNumber As New ClsColumn
    Public Property ContractDate As New ClsColumn
    Public Property CarNumber As New ClsColumn
    Public Property MW_Validation As New ClsColumn
    Public Property MW_ValidatePersonelComment As New ClsColumn
    Public Property MW_MaritalType As New ClsColumn
    Public Property BI_EducationDegree As New ClsColumn
    Public Property ThumbUrl As New ClsColumn
    Public Property EntityCode As New ClsColumn
    Public Property EmployementDate As New ClsColumn
    Public Property Address As New ClsColumn
    Public Property MW_EmployementType As New ClsColumn
    Public Property NationalCodeFileName As New ClsColumn
    Public Property Comment As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property MW_PersonelAgentRole As New ClsColumn

    ''' <summary>
    ''' These are the mobile login and live-position columns. UserNameMobile and PasswordMobile are
    ''' set not Visible in the constructor, and no later step changes that.
    ''' </summary>
    Public Property UserNameMobile As New ClsColumn
    Public Property PasswordMobile As New ClsColumn
    Public Property IMEIMobile As New ClsColumn
    Public Property MW_CarType As New ClsColumn
    Public Property MW_Live As New ClsColumn
    Public Property LatLive As New ClsColumn
    Public Property LonLive As New ClsColumn
    Public Property LogDateTimeLive As New ClsColumn
    Public Property EngLogDateTimeLive As New ClsColumn
    Public Property PDFFileName As New ClsColumn
    Public Property TelegramId As New ClsColumn


    ''' <summary>
    ''' These three are declared apart from the rest but configured the same way.
    ''' MW_PersonelAgentController is set right after MW_Validation, and ChargePersonel and BI_City
    ''' are set at the end. Declaration order does not affect the result.
    ''' </summary>
    Public Property ChargePersonel As New ClsColumn
    Public Property BI_City As New ClsColumn
    Public Property MW_PersonelAgentController As New ClsColumn
    ''' <summary>
    ''' This is the final flag pass, reached only through SetSetting after the constructor's blocks.
    ''' FullName, NationalCode, PersoneliCode, MW_PersonelAgentRole, EntityCode, CreatedDate, Mobile
    ''' and MW_Validation all become Visible and ShowInGrid. EntityCode, CreatedDate, Mobile and
    ''' MW_Validation also become ReportVisible, a flag set nowhere else in this class.
    ''' </summary>
    Private Sub CustomeColumn()
        Me.FullName.ShowInGrid = True
        Me.NationalCode.ShowInGrid = True
        Me.PersoneliCode.ShowInGrid = True
        Me.PersoneliCode.Visible = True
        Me.MW_PersonelAgentRole.ShowInGrid = True

        ' EntityCode was only made Visible in its constructor block. These lines add it to the
        ' grid and to reports.
        Me.EntityCode.ShowInGrid = True
        Me.EntityCode.Visible = True
        Me.EntityCode.ReportVisible = True

        ' CreatedDate's constructor block sets Visible = False. Because this runs afterwards, the
        ' column ends up visible, in the grid and in reports. Moving these lines ahead of the
        ' constructor blocks would hide it again.
        Me.CreatedDate.ShowInGrid = True
        Me.CreatedDate.Visible = True
        Me.CreatedDate.ReportVisible = True

        ' These columns are already Visible from their constructor blocks. These lines only matter
        ' if those blocks change.
        Me.FullName.Visible = True
        Me.NationalCode.Visible = True
        Me.PersoneliCode.Visible = True
        Me.MW_PersonelAgentRole.Visible = True

        Me.Mobile.ShowInGrid = True
        Me.Mobile.Visible = True
        Me.Mobile.ReportVisible = True

        ' MW_Validation already has Visible and ShowInGrid from its constructor block.
        ' ReportVisible is the only new flag here.
        Me.MW_Validation.ShowInGrid = True
        Me.MW_Validation.Visible = True
        Me.MW_Validation.ReportVisible = True
    End Sub
    ''' <summary>
    ''' Sets up the columns one block at a time. The block order only matters relative to
    ''' SetSetting, which must come after all of them.
    ''' </summary>
    Public Sub New()
        ' ID starts hidden here. SetSetting later makes it Visible but keeps it out of the grid.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' OfficeBase is a foreign key, but it is neither Visible nor shown in the grid, and no
        ' later step changes that.
        With Me.OfficeBase
            .ColEngName = "OfficeBase"
            .ColFrsName = "دفتر/نمایندگی"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' FullName gets ShowInGrid only later, from CustomeColumn. FirstName and LastName are
        ' never put in the grid by this class.
        With Me.FullName
            .ColEngName = "FullName"
            .ColFrsName = "نام و نام خانوادگی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.FirstName
            .ColEngName = "FirstName"
            .ColFrsName = "نام"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.LastName
            .ColEngName = "LastName"
            .ColFrsName = "نام خانوادگی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' PersoneliCode is tagged numeric, while NationalCode and IdentityNo below are tagged
        ' string.
        With Me.PersoneliCode
            .ColEngName = "PersoneliCode"
            .ColFrsName = "کد پرسنلی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.MW_Gender
            .ColEngName = "MW_Gender"
            .ColFrsName = "جنسیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.IdentityNo
            .ColEngName = "IdentityNo"
            .ColFrsName = "شماره شناسنامه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کد ملی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.BirthDate
            .ColEngName = "BirthDate"
            .ColFrsName = "تاریخ تولد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.BirthPlace
            .ColEngName = "BirthPlace"
            .ColFrsName = "محل تولد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Mobile
            .ColEngName = "Mobile"
            .ColFrsName = "تلفن همراه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Tell
            .ColEngName = "Tell"
            .ColFrsName = "تلفن"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.FatherName
            .ColEngName = "FatherName"
            .ColFrsName = "نام پدر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ContractNumber
            .ColEngName = "ContractNumber"
            .ColFrsName = "شماره قرارداد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ContractDate
            .ColEngName = "ContractDate"
            .ColFrsName = "تاریخ قرارداد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.CarNumber
            .ColEngName = "CarNumber"
            .ColFrsName = "شماره ماشین"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_Validation and MW_PersonelAgentController are foreign keys shown in the grid from the
        ' start. MW_ValidatePersonelComment, also a foreign key, is left not Visible.
        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_PersonelAgentController
            .ColEngName = "MW_PersonelAgentController"
            .ColFrsName = "کاربرکنترلر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_ValidatePersonelComment
            .ColEngName = "MW_ValidatePersonelComment"
            .ColFrsName = "توضیحات اعتبار"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MaritalType
            .ColEngName = "MW_MaritalType"
            .ColFrsName = "وضعیت تاهل"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_EducationDegree
            .ColEngName = "BI_EducationDegree"
            .ColFrsName = "مدرک تحصیلی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ThumbUrl
            .ColEngName = "ThumbUrl"
            .ColFrsName = "نام عکس پرسنلی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد کاربری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EmployementDate
            .ColEngName = "EmployementDate"
            .ColFrsName = "تاریخ استخدامی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Address
            .ColEngName = "Address"
            .ColFrsName = "آدرس"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MW_EmployementType
            .ColEngName = "MW_EmployementType"
            .ColFrsName = "نوع استخدامی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.NationalCodeFileName
            .ColEngName = "NationalCodeFileName"
            .ColFrsName = "عکس کدملی پرسنل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Comment
            .ColEngName = "Comment"
            .ColFrsName = "Comment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "ت.ثبت"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_PersonelAgentRole is already a Visible foreign key in the grid here. CustomeColumn
        ' sets the same flags again.
        With Me.MW_PersonelAgentRole
            .ColEngName = "MW_PersonelAgentRole"
            .ColFrsName = "نقش پرسنل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.UserNameMobile
            .ColEngName = "UserNameMobile"
            .ColFrsName = "UserNameMobile"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.PasswordMobile
            .ColEngName = "PasswordMobile"
            .ColFrsName = "PasswordMobile"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' From IMEIMobile through TelegramId the columns are Visible but get no ShowInGrid, so
        ' their grid state comes from ClsColumn's starting value.
        With Me.IMEIMobile
            .ColEngName = "IMEIMobile"
            .ColFrsName = "IMEIMobile"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MW_CarType
            .ColEngName = "MW_CarType"
            .ColFrsName = "MW_CarType"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.MW_Live
            .ColEngName = "MW_Live"
            .ColFrsName = "MW_Live"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' LatLive and LonLive are tagged numeric. LogDateTimeLive is tagged string, like the other
        ' date columns.
        With Me.LatLive
            .ColEngName = "LatLive"
            .ColFrsName = "LatLive"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.LonLive
            .ColEngName = "LonLive"
            .ColFrsName = "LonLive"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.LogDateTimeLive
            .ColEngName = "LogDateTimeLive"
            .ColFrsName = "LogDateTimeLive"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EngLogDateTimeLive
            .ColEngName = "EngLogDateTimeLive"
            .ColFrsName = "EngLogDateTimeLive"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.PDFFileName
            .ColEngName = "PDFFileName"
            .ColFrsName = "PDFFileName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.TelegramId
            .ColEngName = "TelegramId"
            .ColFrsName = "TelegramId"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ChargePersonel is Visible and not a foreign key. BI_City below is a foreign key shown in
        ' the grid, as in AccountNumberCity.
        With Me.ChargePersonel
            .ColEngName = "ChargePersonel"
            .ColFrsName = "ChargePersonel"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_City
            .ColEngName = "BI_City"
            .ColFrsName = " شهر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        ' This must stay the constructor's last step, so the overrides in SetSetting and
        ' CustomeColumn replace the values set above.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Adjusts ID first and then runs CustomeColumn. Both steps only assign fixed flag values, so a
    ''' second call would leave the same state.
    ''' </summary>
    Private Sub SetSetting()

        ' ID ends Visible but out of the grid, replacing the Visible = False from its constructor
        ' block. CustomeColumn does not touch ID.
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

        Me.CustomeColumn()

    End Sub
End Class
