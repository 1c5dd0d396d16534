''' <summary>
''' Describes the columns of a gas request record as a set of ClsColumn objects, one per public
''' property. Each column carries an English column name, a display label (mostly in Persian
''' script), Visible and ShowInGrid flags, a DefineType of "numeric" or "string", and a foreign-key
''' flag. The property initializers build every column when an instance is created. The constructor
''' then runs SetSetting, which adjusts the ID column afterwards, so ID's final flags differ from
''' its initializer. Each property is initialized with New, so every instance owns its own column
''' objects, and changing one instance's columns leaves other instances untouched.
''' </summary>
Public Class GasRequestCore
    Inherits BaseDataInfo

    ''' <summary>
    ''' In VB the implicit base constructor runs first, then these property initializers, then this
    ''' body. So SetSetting finds ID already created, while any code in BaseDataInfo's constructor
    ''' runs before the columns exist.
    ''' </summary>
    Public Sub New()
        SetSetting()
    End Sub

    ''' <summary>
    ''' Runs after the initializers, so its values win. ID ends with Visible True, although its
    ''' initializer sets False, and ShowInGrid False, a flag its initializer leaves unset.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

#Region "Dictionary"
    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = False, .DefineType = "numeric", .IsForignKey = False}
    ''' <summary>
    ''' ProjectNID and ProjectNIDCopy are both numeric foreign keys, with Visible and ShowInGrid
    ''' both False.
    ''' </summary>
    Public Property ProjectNID As New ClsColumn With {.ColEngName = "ProjectNID", .ColFrsName = "ProjectNID", .Visible = False, .ShowInGrid = False, .DefineType = "numeric", .IsForignKey = True}
    Public Property ProjectNIDCopy As New ClsColumn With {.ColEngName = "ProjectNIDCopy", .ColFrsName = "ProjectNIDCopy", .Visible = False, .ShowInGrid = False, .DefineType = "numeric", .IsForignKey = True}
    ''' <summary>
    ''' MW_Validation is the only foreign key in this class typed "string"; every other column
    ''' flagged IsForignKey is "numeric".
    ''' </summary>
    Public Property MW_Validation As New ClsColumn With {.ColEngName = "MW_Validation", .ColFrsName = "اعتبار", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = True}
    Public Property NID As New ClsColumn With {.ColEngName = "NID", .ColFrsName = "کد نوسازی", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    Public Property BuildingNo As New ClsColumn With {.ColEngName = "BuildingNo", .ColFrsName = "شناسه ساختمان", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    Public Property OwnerFullName As New ClsColumn With {.ColEngName = "OwnerFullName", .ColFrsName = "مالک", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    Public Property OwnerNationalcode As New ClsColumn With {.ColEngName = "OwnerNationalcode", .ColFrsName = "کدملی مالک", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    Public Property UnitCount As New ClsColumn With {.ColEngName = "UnitCount", .ColFrsName = "تعداد واحد", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property MainMetraj As New ClsColumn With {.ColEngName = "MainMetraj", .ColFrsName = "متراژاصلی", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property MobileProject As New ClsColumn With {.ColEngName = "MobileProject", .ColFrsName = "شماره همراه", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    ''' <summary>
    ''' From here on, several columns such as PhoneProject and AddressProject set Visible but not
    ''' ShowInGrid, so that flag keeps whatever default ClsColumn gives it.
    ''' </summary>
    Public Property PhoneProject As New ClsColumn With {.ColEngName = "PhoneProject", .ColFrsName = "تلفن", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property AddressProject As New ClsColumn With {.ColEngName = "AddressProject", .ColFrsName = "آدرس پروژه", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property CountFloor As New ClsColumn With {.ColEngName = "CountFloor", .ColFrsName = "تعدادسقف", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property PayValueMoney As New ClsColumn With {.ColEngName = "PayValueMoney", .ColFrsName = "مبلغ", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}

    ''' <summary>
    ''' The BI_ columns are all numeric foreign keys. BI_StepEvvilinCoreSystemType, BI_GasRegion and
    ''' BI_GasPipeType are both Visible and ShowInGrid, while BI_GasRegionDetail, BI_GasConsumeType
    ''' and BI_GasResponseType are Visible = False.
    ''' </summary>
    Public Property BI_StepEvvilinCoreSystemType As New ClsColumn With {.ColEngName = "BI_StepEvvilinCoreSystemType", .ColFrsName = "نوع درخواست", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = True}
    Public Property BI_GasRegion As New ClsColumn With {.ColEngName = "BI_GasRegion", .ColFrsName = "ناحیه گاز", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = True}
    Public Property BI_GasRegionDetail As New ClsColumn With {.ColEngName = "BI_GasRegionDetail", .ColFrsName = "ناحیه وابسته", .Visible = False, .DefineType = "numeric", .IsForignKey = True}
    Public Property BI_GasConsumeType As New ClsColumn With {.ColEngName = "BI_GasConsumeType", .ColFrsName = "نوع مصرفی", .Visible = False, .DefineType = "numeric", .IsForignKey = True}
    Public Property RequestCount As New ClsColumn With {.ColEngName = "RequestCount", .ColFrsName = "تعدادکنتور", .Visible = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property GasUsageType As New ClsColumn With {.ColEngName = "GasUsageType", .ColFrsName = "کاربری", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property BI_GasResponseType As New ClsColumn With {.ColEngName = "BI_GasResponseType", .ColFrsName = "مسولیت", .Visible = False, .DefineType = "numeric", .IsForignKey = True}
    Public Property BI_GasPipeType As New ClsColumn With {.ColEngName = "BI_GasPipeType", .ColFrsName = "نوع لوله کشی", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = True}
    ''' <summary>
    ''' Audit columns: Modifier and Creator are typed "numeric", while ModifiedDate and CreatedDate
    ''' are typed "string", so the dates are described as text rather than as a date type.
    ''' </summary>
    Public Property Modifier As New ClsColumn With {.ColEngName = "Modifier", .ColFrsName = "ویرایشگر", .Visible = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property ModifiedDate As New ClsColumn With {.ColEngName = "ModifiedDate", .ColFrsName = "تاریخ ویرایش", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property Creator As New ClsColumn With {.ColEngName = "Creator", .ColFrsName = "کاربرثبت", .Visible = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property CreatedDate As New ClsColumn With {.ColEngName = "CreatedDate", .ColFrsName = "تاریخ ثبت", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property MemberCoreAgent As New ClsColumn With {.ColEngName = "MemberCoreAgent", .ColFrsName = "مجری", .Visible = True, .DefineType = "numeric", .IsForignKey = True}
    ''' <summary>
    ''' MemberCoreAgentFullName and MemberCoreAgentESNo reuse their ColEngName as ColFrsName, so
    ''' their label is the English name itself, unlike the Persian label of MemberCoreAgent above.
    ''' </summary>
    Public Property MemberCoreAgentFullName As New ClsColumn With {.ColEngName = "MemberCoreAgentFullName", .ColFrsName = "MemberCoreAgentFullName", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property MemberCoreAgentESNo As New ClsColumn With {.ColEngName = "MemberCoreAgentESNo", .ColFrsName = "MemberCoreAgentESNo", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property IP As New ClsColumn With {.ColEngName = "IP", .ColFrsName = "IP", .Visible = True, .DefineType = "string", .IsForignKey = False}
    Public Property RegisterTime As New ClsColumn With {.ColEngName = "RegisterTime", .ColFrsName = "RegisterTime", .Visible = True, .DefineType = "string", .IsForignKey = False}
    ''' <summary>
    ''' MW_GasDistanseType closes the list as a numeric foreign key with Visible = False and no
    ''' ShowInGrid setting.
    ''' </summary>
    Public Property MW_GasDistanseType As New ClsColumn With {.ColEngName = "MW_GasDistanseType", .ColFrsName = "نوع مسافت", .Visible = False, .DefineType = "numeric", .IsForignKey = True}
#End Region

End Class
