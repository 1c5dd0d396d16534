''' <summary>
''' Describes the columns of an office record as ClsColumn descriptors, one per field, each held in
''' a private field and exposed through a read/write property, on top of BaseDataInfo. Every
''' descriptor is created by its field initializer before the constructor body runs. The constructor
''' then fills in each one's English column name, a Persian-script ColFrsName, Visible, DefineType
''' ("numeric" or "string") and IsForignKey, and for some also ShowInGrid. SetSetting is called last
''' and overrides what the ID block set, so the final state of ID depends on that order.
''' </summary>
Public Class OfficeBase
    Inherits BaseDataInfo

    ''' <summary>
    ''' Field initializers like this run before the constructor body, so the With blocks in New
    ''' always find a ready object; a getter returns Nothing only if a caller has first assigned
    ''' Nothing through the setter.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' Returns the stored ClsColumn object itself, not a copy of its settings, so a caller that
    ''' changes its members changes this instance's column description directly. The setter swaps in
    ''' a whole new descriptor, and the settings New gave the old one are lost with it. Every other
    ''' column property below follows the same pattern.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_BI_OfficeBaseType As New ClsColumn
    Public Property BI_OfficeBaseType() As ClsColumn
        Get
            Return M_BI_OfficeBaseType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_OfficeBaseType = value
        End Set
    End Property

    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Private M_EntityCode As New ClsColumn
    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
        End Set
    End Property

    Private M_Perfix As New ClsColumn
    ''' <summary>
    ''' The property name is used exactly as spelled, and the constructor repeats that spelling in
    ''' ColEngName, so renaming one without the other leaves them out of step.
    ''' </summary>
    Public Property Perfix() As ClsColumn
        Get
            Return M_Perfix
        End Get
        Set(ByVal value As ClsColumn)
            M_Perfix = value
        End Set
    End Property

    Private M_ManagerOffice As New ClsColumn
    Public Property ManagerOffice() As ClsColumn
        Get
            Return M_ManagerOffice
        End Get
        Set(ByVal value As ClsColumn)
            M_ManagerOffice = value
        End Set
    End Property

    Private M_AddressOfOffice As New ClsColumn
    Public Property AddressOfOffice() As ClsColumn
        Get
            Return M_AddressOfOffice
        End Get
        Set(ByVal value As ClsColumn)
            M_AddressOfOffice = value
        End Set
    End Property

    Private M_Tell As New ClsColumn
    Public Property Tell() As ClsColumn
        Get
            Return M_Tell
        End Get
        Set(ByVal value As ClsColumn)
            M_Tell = value
        End Set
    End Property

    Private M_Mobile As New ClsColumn
    Public Property Mobile() As ClsColumn
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As ClsColumn)
            M_Mobile = value
        End Set
    End Property

    Private M_RegionCityCore As New ClsColumn
    Public Property RegionCityCore() As ClsColumn
        Get
            Return M_RegionCityCore
        End Get
        Set(ByVal value As ClsColumn)
            M_RegionCityCore = value
        End Set
    End Property

    Private M_ChargeValue As New ClsColumn
    Public Property ChargeValue() As ClsColumn
        Get
            Return M_ChargeValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ChargeValue = value
        End Set
    End Property

    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

    Private M_BI_ValidationComment As New ClsColumn
    Public Property BI_ValidationComment() As ClsColumn
        Get
            Return M_BI_ValidationComment
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ValidationComment = value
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

    Private M_Lat As New ClsColumn
    Public Property Lat() As ClsColumn
        Get
            Return M_Lat
        End Get
        Set(ByVal value As ClsColumn)
            M_Lat = value
        End Set
    End Property

    Private M_Lon As New ClsColumn
    Public Property Lon() As ClsColumn
        Get
            Return M_Lon
        End Get
        Set(ByVal value As ClsColumn)
            M_Lon = value
        End Set
    End Property

    Private M_TwoFirstDigit As New ClsColumn
    Public Property TwoFirstDigit() As ClsColumn
        Get
            Return M_TwoFirstDigit
        End Get
        Set(ByVal value As ClsColumn)
            M_TwoFirstDigit = value
        End Set
    End Property

    Private M_TwoSecondDigit As New ClsColumn
    Public Property TwoSecondDigit() As ClsColumn
        Get
            Return M_TwoSecondDigit
        End Get
        Set(ByVal value As ClsColumn)
            M_TwoSecondDigit = value
        End Set
    End Property

    Private M_OfficeCode As New ClsColumn
    Public Property OfficeCode() As ClsColumn
        Get
            Return M_OfficeCode
        End Get
        Set(ByVal value As ClsColumn)
            M_OfficeCode = value
        End Set
    End Property

    Private M_EconemincCode As New ClsColumn
    Public Property EconemincCode() As ClsColumn
        Get
            Return M_EconemincCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EconemincCode = value
        End Set
    End Property

    Private M_PostCode As New ClsColumn
    Public Property PostCode() As ClsColumn
        Get
            Return M_PostCode
        End Get
        Set(ByVal value As ClsColumn)
            M_PostCode = value
        End Set
    End Property

    Private M_RegisterationCode As New ClsColumn
    Public Property RegisterationCode() As ClsColumn
        Get
            Return M_RegisterationCode
        End Get
        Set(ByVal value As ClsColumn)
            M_RegisterationCode = value
        End Set
    End Property

    Private M_IsSmsEnabled As New ClsColumn
    Public Property IsSmsEnabled() As ClsColumn
        Get
            Return M_IsSmsEnabled
        End Get
        Set(ByVal value As ClsColumn)
            M_IsSmsEnabled = value
        End Set
    End Property

    Private M_SmsUserName As New ClsColumn
    Public Property SmsUserName() As ClsColumn
        Get
            Return M_SmsUserName
        End Get
        Set(ByVal value As ClsColumn)
            M_SmsUserName = value
        End Set
    End Property

    Private M_SmsPass As New ClsColumn
    ''' <summary>
    ''' Like every other column here, this holds only column metadata; no value of the record is
    ''' stored in the descriptor by this class.
    ''' </summary>
    Public Property SmsPass() As ClsColumn
        Get
            Return M_SmsPass
        End Get
        Set(ByVal value As ClsColumn)
            M_SmsPass = value
        End Set
    End Property

    Private M_SmsNumber As New ClsColumn
    Public Property SmsNumber() As ClsColumn
        Get
            Return M_SmsNumber
        End Get
        Set(ByVal value As ClsColumn)
            M_SmsNumber = value
        End Set
    End Property

    Private M_ChargePercentWork As New ClsColumn
    Public Property ChargePercentWork() As ClsColumn
        Get
            Return M_ChargePercentWork
        End Get
        Set(ByVal value As ClsColumn)
            M_ChargePercentWork = value
        End Set
    End Property

    Private M_DateOfMonthly As New ClsColumn
    Public Property DateOfMonthly() As ClsColumn
        Get
            Return M_DateOfMonthly
        End Get
        Set(ByVal value As ClsColumn)
            M_DateOfMonthly = value
        End Set
    End Property

    Private M_MW_IsManulaCost As New ClsColumn
    Public Property MW_IsManulaCost() As ClsColumn
        Get
            Return M_MW_IsManulaCost
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_IsManulaCost = value
        End Set
    End Property

    Private M_BI_Province As New ClsColumn
    Public Property BI_Province() As ClsColumn
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Province = value
        End Set
    End Property

    ''' <summary>
    ''' Configures every descriptor in declaration order through With blocks, each of which edits
    ''' the object returned by the property getter in place. In every block ColEngName is the same
    ''' text as the property name. Where a block sets no ShowInGrid, that column keeps whatever
    ''' default ClsColumn gives it, since nothing here assigns one.
    ''' </summary>
    Public Sub New()
        ' ID is made hidden here, but SetSetting at the end of New sets Visible back to True, so
        ' this False never survives construction.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' One of only two columns in this class flagged IsForignKey = True; the other is
        ' BI_Province at the end of the constructor.
        With BI_OfficeBaseType
            .ColEngName = "BI_OfficeBaseType"
            .ColFrsName = "نوع دفتر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        ' Description and EntityCode are both visible, shown in the grid and typed as strings.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "نام دفتر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Hidden, and its ColFrsName just repeats the English name because no separate label is
        ' given.
        With Perfix
            .ColEngName = "Perfix"
            .ColFrsName = "Perfix"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' From here to Mobile, all but AddressOfOffice are both visible and shown in the grid.
        With ManagerOffice
            .ColEngName = "ManagerOffice"
            .ColFrsName = "مدیریت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Visible but, unlike its neighbours, given no ShowInGrid value, so its grid setting is
        ' whatever ClsColumn defaults to.
        With AddressOfOffice
            .ColEngName = "AddressOfOffice"
            .ColFrsName = "آدرس دفتر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Tell
            .ColEngName = "Tell"
            .ColFrsName = "تلفن"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Mobile
            .ColEngName = "Mobile"
            .ColFrsName = "موبایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' RegionCityCore through BI_ValidationComment are all hidden numeric columns whose
        ' ColFrsName repeats the English name.
        With RegionCityCore
            .ColEngName = "RegionCityCore"
            .ColFrsName = "RegionCityCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ChargeValue
            .ColEngName = "ChargeValue"
            .ColFrsName = "ChargeValue"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "MW_Validation"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_ValidationComment
            .ColEngName = "BI_ValidationComment"
            .ColFrsName = "BI_ValidationComment"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' CreatedDate, Modifier, ModifiedDate and Creator are all visible with no ShowInGrid set
        ' and a ColFrsName equal to the English name; the two dates are typed "string" and
        ' Modifier and Creator "numeric".
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Lat and Lon are hidden numeric columns, but unlike other hidden columns they carry their
        ' own Persian-script labels.
        With Lat
            .ColEngName = "Lat"
            .ColFrsName = "طول جغرافیایی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Lon
            .ColEngName = "Lon"
            .ColFrsName = "عرض جغرافیایی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' TwoFirstDigit, TwoSecondDigit and OfficeCode are hidden numeric columns labelled with
        ' their English names.
        With TwoFirstDigit
            .ColEngName = "TwoFirstDigit"
            .ColFrsName = "TwoFirstDigit"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With TwoSecondDigit
            .ColEngName = "TwoSecondDigit"
            .ColFrsName = "TwoSecondDigit"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With OfficeCode
            .ColEngName = "OfficeCode"
            .ColFrsName = "OfficeCode"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' EconemincCode and RegisterationCode are hidden strings with Persian-script labels, while
        ' PostCode between them is both visible and shown in the grid.
        With EconemincCode
            .ColEngName = "EconemincCode"
            .ColFrsName = "کداقتصادی"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With PostCode
            .ColEngName = "PostCode"
            .ColFrsName = "کدپستی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With RegisterationCode
            .ColEngName = "RegisterationCode"
            .ColFrsName = "شماره ثبت"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' IsSmsEnabled is numeric while SmsUserName, SmsPass and SmsNumber are strings; all four
        ' are hidden and none sets ShowInGrid.
        With IsSmsEnabled
            .ColEngName = "IsSmsEnabled"
            .ColFrsName = "سرویس پیامک"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With SmsUserName
            .ColEngName = "SmsUserName"
            .ColFrsName = "SmsUserName"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With SmsPass
            .ColEngName = "SmsPass"
            .ColFrsName = "SmsPass"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With SmsNumber
            .ColEngName = "SmsNumber"
            .ColFrsName = "SmsNumber"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' ChargePercentWork and MW_IsManulaCost are hidden numeric columns; DateOfMonthly between
        ' them is a hidden string.
        With ChargePercentWork
            .ColEngName = "ChargePercentWork"
            .ColFrsName = "ChargePercentWork"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With DateOfMonthly
            .ColEngName = "DateOfMonthly"
            .ColFrsName = "DateOfMonthly"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_IsManulaCost
            .ColEngName = "MW_IsManulaCost"
            .ColFrsName = "MW_IsManulaCost"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The last column configured: visible, shown in the grid, numeric and flagged as a foreign
        ' key, matching BI_OfficeBaseType.
        With BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "استان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Must stay after all With blocks because it overwrites values the ID block set; called
        ' before them, the ID block would set Visible back to False.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Final adjustment to ID: after construction ID.Visible is True and ID.ShowInGrid is False,
    ''' even though the ID block set Visible = False and never touched ShowInGrid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
