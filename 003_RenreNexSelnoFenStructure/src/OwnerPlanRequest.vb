''' <summary>
''' Describes the columns of an owner plan request record, with one ClsColumn object per property.
''' Each object carries an internal column name, a display label, a data type tag, and visibility
''' and foreign-key flags. The constructor fills in that metadata for every column in property
''' order. It then calls SetSetting, whose assignments overwrite what the constructor set for ID, so
''' any per-column override has to come after the With blocks. The values and flags live in the
''' ClsColumn instances, not in this class. Two columns use dotted names to reach fields through
''' columns that are flagged as foreign keys.
''' </summary>
Public Class OwnerPlanRequest
    Inherits BaseDataInfo

#Region "ControlProperty"

    ''' <summary>
    ''' Each backing field starts as a fresh ClsColumn, so every getter returns a usable object from
    ''' construction onward. A setter can replace it with another instance or with Nothing. The
    ''' metadata the constructor assigned stays with the old instance and does not carry over to the
    ''' replacement.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_OwnerRegisterInfo As New ClsColumn
    Public Property OwnerRegisterInfo() As ClsColumn
        Get
            Return M_OwnerRegisterInfo
        End Get
        Set(ByVal value As ClsColumn)
            M_OwnerRegisterInfo = value
        End Set
    End Property
    Private M_FullName As New ClsColumn
    Public Property FullName() As ClsColumn
        Get
            Return M_FullName
        End Get
        Set(ByVal value As ClsColumn)
            M_FullName = value
        End Set
    End Property
    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property
    Private M_NID As New ClsColumn
    Public Property NID() As ClsColumn
        Get
            Return M_NID
        End Get
        Set(ByVal value As ClsColumn)
            M_NID = value
        End Set
    End Property
    Private M_PreNID As New ClsColumn
    Public Property PreNID() As ClsColumn
        Get
            Return M_PreNID
        End Get
        Set(ByVal value As ClsColumn)
            M_PreNID = value
        End Set
    End Property
    Private M_StructureType As New ClsColumn
    Public Property StructureType() As ClsColumn
        Get
            Return M_StructureType
        End Get
        Set(ByVal value As ClsColumn)
            M_StructureType = value
        End Set
    End Property
    Private M_OwnerFullName As New ClsColumn
    Public Property OwnerFullName() As ClsColumn
        Get
            Return M_OwnerFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_OwnerFullName = value
        End Set
    End Property
    Private M_RequestDate As New ClsColumn
    Public Property RequestDate() As ClsColumn
        Get
            Return M_RequestDate
        End Get
        Set(ByVal value As ClsColumn)
            M_RequestDate = value
        End Set
    End Property
    Private M_RequestTime As New ClsColumn
    Public Property RequestTime() As ClsColumn
        Get
            Return M_RequestTime
        End Get
        Set(ByVal value As ClsColumn)
            M_RequestTime = value
        End Set
    End Property
    ''' <summary>
    ''' The field name differs from the property name, but the property and its ColEngName are both
    ''' ConfirmPayDateTime. The field can therefore be renamed without touching the column name set
    ''' in the constructor.
    ''' </summary>
    Private M_GasRequestCoreDateTime As New ClsColumn
    Public Property ConfirmPayDateTime() As ClsColumn
        Get
            Return M_GasRequestCoreDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_GasRequestCoreDateTime = value
        End Set
    End Property
    Private M_MW_PlanOwnerProjectType As New ClsColumn
    Public Property MW_PlanOwnerProjectType() As ClsColumn
        Get
            Return M_MW_PlanOwnerProjectType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_PlanOwnerProjectType = value
        End Set
    End Property
    Private M_OwnerCount As New ClsColumn
    Public Property OwnerCount() As ClsColumn
        Get
            Return M_OwnerCount
        End Get
        Set(ByVal value As ClsColumn)
            M_OwnerCount = value
        End Set
    End Property
    Private M_RegMainPlak As New ClsColumn
    Public Property RegMainPlak() As ClsColumn
        Get
            Return M_RegMainPlak
        End Get
        Set(ByVal value As ClsColumn)
            M_RegMainPlak = value
        End Set
    End Property
    Private M_RegSubPlak As New ClsColumn
    Public Property RegSubPlak() As ClsColumn
        Get
            Return M_RegSubPlak
        End Get
        Set(ByVal value As ClsColumn)
            M_RegSubPlak = value
        End Set
    End Property
    Private M_Plak As New ClsColumn
    Public Property Plak() As ClsColumn
        Get
            Return M_Plak
        End Get
        Set(ByVal value As ClsColumn)
            M_Plak = value
        End Set
    End Property
    Private M_OrganNO As New ClsColumn
    Public Property OrganNO() As ClsColumn
        Get
            Return M_OrganNO
        End Get
        Set(ByVal value As ClsColumn)
            M_OrganNO = value
        End Set
    End Property
    Private M_CountOfUnitExtra As New ClsColumn
    Public Property CountOfUnitExtra() As ClsColumn
        Get
            Return M_CountOfUnitExtra
        End Get
        Set(ByVal value As ClsColumn)
            M_CountOfUnitExtra = value
        End Set
    End Property
    Private M_ParkingFloorCount As New ClsColumn
    Public Property ParkingFloorCount() As ClsColumn
        Get
            Return M_ParkingFloorCount
        End Get
        Set(ByVal value As ClsColumn)
            M_ParkingFloorCount = value
        End Set
    End Property
    Private M_StoreCount As New ClsColumn
    Public Property StoreCount() As ClsColumn
        Get
            Return M_StoreCount
        End Get
        Set(ByVal value As ClsColumn)
            M_StoreCount = value
        End Set
    End Property
    Private M_RefNO As New ClsColumn
    Public Property RefNO() As ClsColumn
        Get
            Return M_RefNO
        End Get
        Set(ByVal value As ClsColumn)
            M_RefNO = value
        End Set
    End Property
    Private M_BI_City As New ClsColumn
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property
    Private M_SMetraj As New ClsColumn
    Public Property SMetraj() As ClsColumn
        Get
            Return M_SMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_SMetraj = value
        End Set
    End Property
    Private M_PhoneProject As New ClsColumn
    Public Property PhoneProject() As ClsColumn
        Get
            Return M_PhoneProject
        End Get
        Set(ByVal value As ClsColumn)
            M_PhoneProject = value
        End Set
    End Property
    Private M_AddressProject As New ClsColumn
    Public Property AddressProject() As ClsColumn
        Get
            Return M_AddressProject
        End Get
        Set(ByVal value As ClsColumn)
            M_AddressProject = value
        End Set
    End Property
    Private M_MainMetraj As New ClsColumn
    Public Property MainMetraj() As ClsColumn
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_MainMetraj = value
        End Set
    End Property
    Private M_CountFloor As New ClsColumn
    Public Property CountFloor() As ClsColumn
        Get
            Return M_CountFloor
        End Get
        Set(ByVal value As ClsColumn)
            M_CountFloor = value
        End Set
    End Property
    Private M_UnitCount As New ClsColumn
    Public Property UnitCount() As ClsColumn
        Get
            Return M_UnitCount
        End Get
        Set(ByVal value As ClsColumn)
            M_UnitCount = value
        End Set
    End Property
    Private M_MobileProjectSecond As New ClsColumn
    Public Property MobileProjectSecond() As ClsColumn
        Get
            Return M_MobileProjectSecond
        End Get
        Set(ByVal value As ClsColumn)
            M_MobileProjectSecond = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Private M_MW_ProjectOwnerType As New ClsColumn
    Public Property MW_ProjectOwnerType() As ClsColumn
        Get
            Return M_MW_ProjectOwnerType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ProjectOwnerType = value
        End Set
    End Property
    Private M_PostalCode As New ClsColumn
    Public Property PostalCode() As ClsColumn
        Get
            Return M_PostalCode
        End Get
        Set(ByVal value As ClsColumn)
            M_PostalCode = value
        End Set
    End Property
#End Region

#Region "AllFun"
    ''' <summary>
    ''' Walks every column in property order, setting ColEngName, ColFrsName, Visible, DefineType
    ''' and IsForignKey. ShowInGrid is assigned only for some columns. Others, such as RequestTime,
    ''' Plak, OrganNO, AddressProject, PostalCode and the four audit columns, keep whatever
    ''' ShowInGrid default ClsColumn gives them.
    ''' </summary>
    Public Sub New()


        ' Visible = False here does not last: SetSetting runs at the end of the constructor and
        ' leaves ID with Visible True and ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' A numeric foreign key with both Visible and ShowInGrid False. FullName below names data
        ' reached through it.
        With OwnerRegisterInfo
            .ColEngName = "OwnerRegisterInfo"
            .ColFrsName = "OwnerRegisterInfo"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The dotted ColEngName names FullName as reached through the OwnerRegisterInfo column,
        ' which is flagged as a foreign key above. This column carries no foreign-key flag of its
        ' own. It is tagged string, while the key it goes through is numeric.
        With FullName
            .ColEngName = "OwnerRegisterInfo.FullName"
            .ColFrsName = "متقاضی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Visible is False but ShowInGrid is True, so the two flags are set independently and
        ' either can be on while the other is off.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بعد از پرداخت 5 تومنه"

            .Visible = False
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Every block follows the same pattern of ColEngName, ColFrsName, flags and DefineType. A
        ' new column therefore needs its own block here as well as a property and backing field
        ' above.
        With NID
            .ColEngName = "NID"
            .ColFrsName = "کدنوسازی"

            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With PreNID
            .ColEngName = "PreNID"
            .ColFrsName = "کد نوسازی قدیم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With StructureType
            .ColEngName = "StructureType"
            .ColFrsName = "کاربری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Like FullName, the dotted name starts with ProjectNID's ColEngName. The two names must
        ' be changed together to stay aligned.
        With OwnerFullName
            .ColEngName = "ProjectNID.OwnerFullName"
            .ColFrsName = "مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Dates and times are tagged string rather than a date type, as are RequestTime,
        ' ConfirmPayDateTime, ModifiedDate and CreatedDate. Any date handling has to work on the
        ' stored text.
        With RequestDate
            .ColEngName = "RequestDate"
            .ColFrsName = "تاریخ درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With RequestTime
            .ColEngName = "RequestTime"
            .ColFrsName = "زمان درخواست"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ConfirmPayDateTime
            .ColEngName = "ConfirmPayDateTime"
            .ColFrsName = "تاریخ و زمان بررسی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Five columns are flagged as foreign keys. This one, BI_City and MW_ProjectOwnerType are
        ' visible and numeric. OwnerRegisterInfo and ProjectNID are the other two, and both have
        ' Visible False.
        With MW_PlanOwnerProjectType
            .ColEngName = "MW_PlanOwnerProjectType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Counts and areas such as OwnerCount, SMetraj, MainMetraj and CountFloor are tagged
        ' numeric. The plate and reference columns that follow are tagged string even where they
        ' may hold digits.
        With OwnerCount
            .ColEngName = "OwnerCount"
            .ColFrsName = "تعدادمالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With RegMainPlak
            .ColEngName = "RegMainPlak"
            .ColFrsName = "پلاک اصلی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With RegSubPlak
            .ColEngName = "RegSubPlak"
            .ColFrsName = "پلاک فرعی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Plak and OrganNO reuse their English names as ColFrsName, as do CountOfUnitExtra,
        ' StoreCount, UnitCount, MobileProjectSecond and PostalCode. They appear untranslated
        ' wherever ColFrsName is displayed.
        With Plak
            .ColEngName = "Plak"
            .ColFrsName = "Plak"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With OrganNO
            .ColEngName = "OrganNO"
            .ColFrsName = "OrganNO"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With CountOfUnitExtra
            .ColEngName = "CountOfUnitExtra"
            .ColFrsName = "CountOfUnitExtra"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ParkingFloorCount
            .ColEngName = "ParkingFloorCount"
            .ColFrsName = "تعداد طبقات پارکینگ"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With StoreCount
            .ColEngName = "StoreCount"
            .ColFrsName = "StoreCount"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With RefNO
            .ColEngName = "RefNO"
            .ColFrsName = "شماره ارجاع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With SMetraj
            .ColEngName = "SMetraj"
            .ColFrsName = "مساحت ساخت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' PhoneProject is tagged string, which keeps leading zeros and any non-digit characters
        ' intact.
        With PhoneProject
            .ColEngName = "PhoneProject"
            .ColFrsName = "موبایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With AddressProject
            .ColEngName = "AddressProject"
            .ColFrsName = "آدرس پروژه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MainMetraj
            .ColEngName = "MainMetraj"
            .ColFrsName = "متراژاصلی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With CountFloor
            .ColEngName = "CountFloor"
            .ColFrsName = "تعدادسقف"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With UnitCount
            .ColEngName = "UnitCount"
            .ColFrsName = "UnitCount"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MobileProjectSecond
            .ColEngName = "MobileProjectSecond"
            .ColFrsName = "MobileProjectSecond"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier and Creator are tagged numeric, while their companions ModifiedDate and
        ' CreatedDate are strings. None of the four sets ShowInGrid.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"

            .Visible = True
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

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_ProjectOwnerType
            .ColEngName = "MW_ProjectOwnerType"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Last block before SetSetting. Like the other columns without a ShowInGrid assignment,
        ' PostalCode relies on the ClsColumn default for grid display.
        With PostalCode
            .ColEngName = "PostalCode"
            .ColFrsName = "PostalCode"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Called last so that its assignments override the ID settings made above. Moving it
        ' earlier would let ID's With block reset Visible to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Holds overrides applied after all column metadata is in place. It touches only ID, setting
    ''' ShowInGrid False and Visible True.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

#End Region


End Class
