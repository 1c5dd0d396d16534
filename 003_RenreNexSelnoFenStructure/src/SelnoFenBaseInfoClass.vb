''' <summary>
''' Declares, for a set of database views, a class that holds one row and a class that describes the
''' view's columns. Each ...Entity class keeps a default schema-qualified view name in TbName and
''' holds one row in typed properties backed by private fields. Each BaseDataInfo subclass exposes
''' one ClsColumn per described column. Its constructor sets that column's view name (ColEngName),
''' display label (ColFrsName), DefineType, foreign-key flag and grid or Ajax flags. Every
''' descriptor constructor ends by calling SetSetting, whose assignments to the ID column are
''' therefore the values that remain after construction. Vw_MemberCorePersonelFinderAll at the top
''' is the one descriptor with no entity class beside it.
''' </summary>
Public Class Vw_MemberCorePersonelFinderAll
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each ClsColumn is created by the auto-property's New initializer during instance
    ''' construction, before the constructor body runs. The With blocks below therefore configure an
    ''' existing object instead of dereferencing Nothing.
    ''' </summary>
    Public Property ID() As New ClsColumn
    Public Property Description() As New ClsColumn
    Public Property NationalCode() As New ClsColumn
    Public Property MemberShipESNo() As New ClsColumn
    Public Property MW_Validation() As New ClsColumn
    Public Property MW_Gender() As New ClsColumn
    Public Property RegisterCompanyNo() As New ClsColumn
    Public Property EsRegion() As New ClsColumn
    Public Property LicenseNO() As New ClsColumn
    ''' <summary>
    ''' ColEngName is the view's column name and ColFrsName the label shown for it. DefineType is
    ''' either "numeric" or "string" in this file. The order of the blocks does not matter, but
    ''' SetSetting must stay the final call.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            ' ID is described as numeric; the matching entity classes hold it as Decimal for the
            ' finder views and as Integer for the later Gas views.
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کدملی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        With MemberShipESNo
            .ColEngName = "MemberShipESNo"
            .ColFrsName = "ش.عضویت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        ' MW_Validation never assigns ShowInAjaxLoad, so it keeps whatever value ClsColumn starts
        ' with. RegisterCompanyNo below is left the same way.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .DefineType = "numeric"
            ' Columns prefixed MW_ are the ones marked as foreign keys with numeric type. The
            ' entity class for the Gas view stores their values as Short.
            .IsForignKey = True
        End With
        With MW_Gender
            .ColEngName = "MW_Gender"
            .ColFrsName = "جنسیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            ' MW_Gender is also a foreign key but, unlike MW_Validation, is explicitly excluded
            ' from the Ajax load.
            .ShowInAjaxLoad = False
        End With

        With RegisterCompanyNo
            .ColEngName = "RegisterCompanyNo"
            .ColFrsName = "شماره ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EsRegion
            .ColEngName = "EsRegion"
            .ColFrsName = "محدود فعالیت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            ' EsRegion is a plain string column and is the only non-key column here explicitly
            ' left out of the Ajax load.
            .ShowInAjaxLoad = False
        End With

        With LicenseNO
            .ColEngName = "LicenseNO"
            .ColFrsName = "ش.پروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With
        ' Runs after every With block, so the ID flags it sets cannot be overwritten by the
        ' constructor. If it moved earlier, the ID block's Visible value would win instead.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Keeps ID out of the grid while leaving it Visible. These two lines are the final values of
    ''' ID.ShowInGrid and ID.Visible for the instance.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub
End Class
#Region "Vw_MemberCorePersonelFinderGas"
''' <summary>
''' Holds one row of the Gas member-finder view as properties with explicit backing fields. With no
''' constructor, a new instance has every numeric field at zero and every string at Nothing, so an
''' unset value and an explicit zero look the same.
''' </summary>
Public Class Vw_MemberCorePersonelFinderGasEntity
    ''' <summary>
    ''' Default includes the dbo schema prefix. The public setter lets a caller point the same row
    ''' shape at a different source name for this instance only.
    ''' </summary>
    Private M_TbName As String = "dbo.Vw_MemberCorePersonelFinderGas"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' ID is Decimal here and in the Sanad entity, but Integer in the six entity classes after it.
    ''' Code that copies IDs between these types must convert explicitly.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_NationalCode As String
    Public Property NationalCode() As String
        Get
            Return M_NationalCode
        End Get
        Set(ByVal value As String)
            M_NationalCode = value
        End Set
    End Property

    Private M_MemberShipESNo As String
    Public Property MemberShipESNo() As String
        Get
            Return M_MemberShipESNo
        End Get
        Set(ByVal value As String)
            M_MemberShipESNo = value
        End Set
    End Property

    ''' <summary>
    ''' Short matches the numeric, foreign-key MW_Validation descriptor. A value outside the Short
    ''' range raises an overflow when converted on assignment.
    ''' </summary>
    Private M_MW_Validation As Short
    Public Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Short)
            M_MW_Validation = value
        End Set
    End Property

    ''' <summary>
    ''' Same Short storage as MW_Validation, mirroring the numeric foreign-key MW_Gender descriptor.
    ''' </summary>
    Private M_MW_Gender As Short
    Public Property MW_Gender() As Short
        Get
            Return M_MW_Gender
        End Get
        Set(ByVal value As Short)
            M_MW_Gender = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as String, matching the string DefineType of the RegisterCompanyNo descriptor.
    ''' </summary>
    Private M_RegisterCompanyNo As String
    Public Property RegisterCompanyNo() As String
        Get
            Return M_RegisterCompanyNo
        End Get
        Set(ByVal value As String)
            M_RegisterCompanyNo = value
        End Set
    End Property

    ''' <summary>
    ''' EsRegion is free text here; in the Sanad view the comparable field is BI_EsRegion, also a
    ''' String.
    ''' </summary>
    Private M_EsRegion As String
    Public Property EsRegion() As String
        Get
            Return M_EsRegion
        End Get
        Set(ByVal value As String)
            M_EsRegion = value
        End Set
    End Property

End Class
''' <summary>
''' Describes the same view as the entity above, plus LicenseNO, MunicipalityCode and CompanyCode,
''' for which the entity has no property. A column that must be both described and held in a row
''' needs a member in each class.
''' </summary>
Public Class Vw_MemberCorePersonelFinderGas
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Property Description() As New ClsColumn
    Public Property NationalCode() As New ClsColumn
    Public Property LicenseNO() As New ClsColumn
    Public Property MemberShipESNo() As New ClsColumn
    Public Property MW_Validation() As New ClsColumn
    Public Property MW_Gender() As New ClsColumn
    Public Property RegisterCompanyNo() As New ClsColumn
    Public Property EsRegion() As New ClsColumn
    Public Property MunicipalityCode() As New ClsColumn
    Public Property CompanyCode() As New ClsColumn
    ''' <summary>
    ''' Same pattern as the finder above: configure each column, then let SetSetting fix the ID
    ''' flags last.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کدملی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        ' LicenseNO sits right after NationalCode here, matching its place in the property list
        ' above the constructor.
        With LicenseNO
            .ColEngName = "LicenseNO"
            .ColFrsName = "پروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With
        With MemberShipESNo
            .ColEngName = "MemberShipESNo"
            .ColFrsName = "عضویت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        ' Like its counterpart in the All descriptor, MW_Validation leaves ShowInAjaxLoad at the
        ' ClsColumn starting value, as does RegisterCompanyNo further down.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_Gender
            .ColEngName = "MW_Gender"
            .ColFrsName = "جنسیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInAjaxLoad = False
        End With

        With RegisterCompanyNo
            .ColEngName = "RegisterCompanyNo"
            .ColFrsName = "شماره ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EsRegion
            .ColEngName = "EsRegion"
            .ColFrsName = "محدود فعالیت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = False
        End With

        ' MunicipalityCode and CompanyCode are string, non-key columns that are included in the
        ' Ajax load.
        With MunicipalityCode
            .ColEngName = "MunicipalityCode"
            .ColFrsName = "شهرداری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With

        With CompanyCode
            .ColEngName = "CompanyCode"
            .ColFrsName = "کدشرکت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInAjaxLoad = True
        End With
        ' Final step of construction; the ID flags it applies override anything set on ID in the
        ' blocks above.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Same two ID assignments as every other SetSetting in this file, so all descriptors end with
    ''' ID hidden from the grid and marked Visible.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
#Region "Vw_ProjectNIDFinderForSanad"
''' <summary>
''' Holds one row of dbo.Vw_ProjectNIDFinderForSanad. MW_MemberTask, MW_MemberCourse, LeftTaskCount
''' and LeftCapacity exist only here and have no descriptor in the class below. BI_City has a
''' descriptor below but no property here.
''' </summary>
Public Class Vw_ProjectNIDFinderForSanadEntity
    ''' <summary>
    ''' Default source name; like the other entities, it can be reassigned through TbName.
    ''' </summary>
    Private M_TbName As String = "dbo.Vw_ProjectNIDFinderForSanad"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' BI_ and MW_ code fields are Short, matching the numeric foreign-key descriptors for the same
    ''' names.
    ''' </summary>
    Private M_BI_ProjectLicType As Short
    Public Property BI_ProjectLicType() As Short
        Get
            Return M_BI_ProjectLicType
        End Get
        Set(ByVal value As Short)
            M_BI_ProjectLicType = value
        End Set
    End Property

    Private M_BI_ProjectReqType As Short
    Public Property BI_ProjectReqType() As Short
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As Short)
            M_BI_ProjectReqType = value
        End Set
    End Property

    Private M_MW_BaseGroupProjectType As Short
    Public Property MW_BaseGroupProjectType() As Short
        Get
            Return M_MW_BaseGroupProjectType
        End Get
        Set(ByVal value As Short)
            M_MW_BaseGroupProjectType = value
        End Set
    End Property

    ''' <summary>
    ''' BI_EsRegion is a String, consistent with its descriptor being a string non-key column.
    ''' </summary>
    Private M_BI_EsRegion As String
    Public Property BI_EsRegion() As String
        Get
            Return M_BI_EsRegion
        End Get
        Set(ByVal value As String)
            M_BI_EsRegion = value
        End Set
    End Property

    ''' <summary>
    ''' MW_FloorType is a String although the other MW_ fields are Short. Its descriptor likewise
    ''' uses DefineType "string" and IsForignKey False.
    ''' </summary>
    Private M_MW_FloorType As String
    Public Property MW_FloorType() As String
        Get
            Return M_MW_FloorType
        End Get
        Set(ByVal value As String)
            M_MW_FloorType = value
        End Set
    End Property

    ''' <summary>
    ''' MW_MemberTask and MW_MemberCourse are Short codes with no ClsColumn describing them.
    ''' </summary>
    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            M_MW_MemberTask = value
        End Set
    End Property

    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property

    ''' <summary>
    ''' LeftTaskCount is Decimal and keeps fractional values. LeftCapacity just below is Integer and
    ''' holds whole numbers only.
    ''' </summary>
    Private M_LeftTaskCount As Decimal
    Public Property LeftTaskCount() As Decimal
        Get
            Return M_LeftTaskCount
        End Get
        Set(ByVal value As Decimal)
            M_LeftTaskCount = value
        End Set
    End Property

    Private M_LeftCapacity As Integer
    Public Property LeftCapacity() As Integer
        Get
            Return M_LeftCapacity
        End Get
        Set(ByVal value As Integer)
            M_LeftCapacity = value
        End Set
    End Property

End Class
''' <summary>
''' Column descriptor for the Sanad view. It sets ShowInGrid explicitly on each column and never
''' assigns ShowInAjaxLoad, unlike the member-finder descriptors.
''' </summary>
Public Class Vw_ProjectNIDFinderForSanad
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Property BI_ProjectLicType() As New ClsColumn
    Public Property BI_ProjectReqType() As New ClsColumn
    Public Property MW_BaseGroupProjectType() As New ClsColumn
    Public Property BI_City() As New ClsColumn
    Public Property BI_EsRegion() As New ClsColumn
    Public Property MW_FloorType() As New ClsColumn

    ''' <summary>
    ''' Each non-ID column is explicitly put in the grid. ID's grid flag is decided only by
    ''' SetSetting at the end.
    ''' </summary>
    Public Sub New()
        ' The ID block sets no grid flag; SetSetting later sets ShowInGrid to False and Visible to
        ' True.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_ProjectLicType
            .ColEngName = "BI_ProjectLicType"
            .ColFrsName = "تســهیلات"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With BI_ProjectReqType
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        ' BI_City is a numeric foreign-key column that appears only in this descriptor; the entity
        ' above has no matching property.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With MW_BaseGroupProjectType
            .ColEngName = "MW_BaseGroupProjectType"
            .ColFrsName = "گروه ساختمانی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        ' BI_EsRegion is described as a string and not a foreign key, the same shape as EsRegion
        ' in the member views.
        With BI_EsRegion
            .ColEngName = "BI_EsRegion"
            .ColFrsName = "محدوده"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With

        With MW_FloorType
            .ColEngName = "MW_FloorType"
            .ColFrsName = "نوع زیر زمین"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' Must remain after the With blocks so its ID settings are the last ones applied.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region

#Region "VwGasMemberCoreStartToEdit"
''' <summary>
''' Holds one row of dbo.VwGasMemberCoreStartToEdit. The same nine properties with the same types
''' appear in each of the five entity classes that follow, which differ only in their default
''' TbName.
''' </summary>
Public Class VwGasMemberCoreStartToEditEntity
    ''' <summary>
    ''' Only this string distinguishes the class from the other Gas entities that share its member
    ''' list.
    ''' </summary>
    Private M_TbName As String = "dbo.VwGasMemberCoreStartToEdit"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' ID is Integer here, unlike the Decimal ID of the finder entities above.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_Agent As Integer
    Public Property Agent() As Integer
        Get
            Return M_Agent
        End Get
        Set(ByVal value As Integer)
            M_Agent = value
        End Set
    End Property

    ''' <summary>
    ''' Mobile and Address are plain strings with no format or length checks; whatever is assigned
    ''' is stored as is.
    ''' </summary>
    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As String)
            M_Mobile = value
        End Set
    End Property

    Private M_Address As String
    Public Property Address() As String
        Get
            Return M_Address
        End Get
        Set(ByVal value As String)
            M_Address = value
        End Set
    End Property

    Private M_ManagmentName As String
    Public Property ManagmentName() As String
        Get
            Return M_ManagmentName
        End Get
        Set(ByVal value As String)
            M_ManagmentName = value
        End Set
    End Property

    ''' <summary>
    ''' CustomerAccount is Decimal, so it holds exact base-10 values, unlike the Integer fields
    ''' around it.
    ''' </summary>
    Private M_CustomerAccount As Decimal
    Public Property CustomerAccount() As Decimal
        Get
            Return M_CustomerAccount
        End Get
        Set(ByVal value As Decimal)
            M_CustomerAccount = value
        End Set
    End Property

    ''' <summary>
    ''' FollowOrderDay and TimerForLive start at 0 on a new instance, which cannot be told apart
    ''' from an explicit 0.
    ''' </summary>
    Private M_FollowOrderDay As Integer
    Public Property FollowOrderDay() As Integer
        Get
            Return M_FollowOrderDay
        End Get
        Set(ByVal value As Integer)
            M_FollowOrderDay = value
        End Set
    End Property

    Private M_TimerForLive As Integer
    Public Property TimerForLive() As Integer
        Get
            Return M_TimerForLive
        End Get
        Set(ByVal value As Integer)
            M_TimerForLive = value
        End Set
    End Property

End Class
''' <summary>
''' Describes only the ID column of this view. The other entity fields have no ClsColumn, so only ID
''' carries descriptor settings.
''' </summary>
Public Class VwGasMemberCoreStartToEdit
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False does not survive construction: SetSetting runs afterwards and sets
            ' ID.Visible to True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Called last so its ID settings replace those of the With block above.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Leaves ID out of the grid and, overriding the constructor, Visible.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
#Region "VwGasMemberCoreStartToEditTwoPound"
''' <summary>
''' Holds one row of dbo.VwGasMemberCoreStartToEditTwoPound, with the same nine members and types as
''' the StartToEdit entity.
''' </summary>
Public Class VwGasMemberCoreStartToEditTwoPoundEntity
    ''' <summary>
    ''' Default view name, the one value that differs from the StartToEdit entity.
    ''' </summary>
    Private M_TbName As String = "dbo.VwGasMemberCoreStartToEditTwoPound"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_Agent As Integer
    Public Property Agent() As Integer
        Get
            Return M_Agent
        End Get
        Set(ByVal value As Integer)
            M_Agent = value
        End Set
    End Property

    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As String)
            M_Mobile = value
        End Set
    End Property

    Private M_Address As String
    Public Property Address() As String
        Get
            Return M_Address
        End Get
        Set(ByVal value As String)
            M_Address = value
        End Set
    End Property

    Private M_ManagmentName As String
    Public Property ManagmentName() As String
        Get
            Return M_ManagmentName
        End Get
        Set(ByVal value As String)
            M_ManagmentName = value
        End Set
    End Property

    ''' <summary>
    ''' CustomerAccount is Decimal like in the sibling entities, so values move between them without
    ''' conversion.
    ''' </summary>
    Private M_CustomerAccount As Decimal
    Public Property CustomerAccount() As Decimal
        Get
            Return M_CustomerAccount
        End Get
        Set(ByVal value As Decimal)
            M_CustomerAccount = value
        End Set
    End Property

    Private M_FollowOrderDay As Integer
    Public Property FollowOrderDay() As Integer
        Get
            Return M_FollowOrderDay
        End Get
        Set(ByVal value As Integer)
            M_FollowOrderDay = value
        End Set
    End Property

    Private M_TimerForLive As Integer
    Public Property TimerForLive() As Integer
        Get
            Return M_TimerForLive
        End Get
        Set(ByVal value As Integer)
            M_TimerForLive = value
        End Set
    End Property

End Class
''' <summary>
''' Single-column descriptor built the same way as VwGasMemberCoreStartToEdit.
''' </summary>
Public Class VwGasMemberCoreStartToEditTwoPound
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Overwritten to True by SetSetting, as in the other single-ID descriptors.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Final constructor step; its ID flags are the effective ones.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Same ID settings as every other descriptor: ShowInGrid False, Visible True.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
#Region "VwGasPackageRefHistoryTotal"
''' <summary>
''' Holds one row of dbo.VwGasPackageRefHistoryTotal using the same nine-member shape as the Gas
''' request entities.
''' </summary>
Public Class VwGasPackageRefHistoryTotalEntity
    ''' <summary>
    ''' Default source name for this row shape; reassignable per instance through TbName.
    ''' </summary>
    Private M_TbName As String = "dbo.VwGasPackageRefHistoryTotal"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_Agent As Integer
    Public Property Agent() As Integer
        Get
            Return M_Agent
        End Get
        Set(ByVal value As Integer)
            M_Agent = value
        End Set
    End Property

    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As String)
            M_Mobile = value
        End Set
    End Property

    Private M_Address As String
    Public Property Address() As String
        Get
            Return M_Address
        End Get
        Set(ByVal value As String)
            M_Address = value
        End Set
    End Property

    Private M_ManagmentName As String
    Public Property ManagmentName() As String
        Get
            Return M_ManagmentName
        End Get
        Set(ByVal value As String)
            M_ManagmentName = value
        End Set
    End Property

    Private M_CustomerAccount As Decimal
    Public Property CustomerAccount() As Decimal
        Get
            Return M_CustomerAccount
        End Get
        Set(ByVal value As Decimal)
            M_CustomerAccount = value
        End Set
    End Property

    ''' <summary>
    ''' Integer fields here default to 0 until assigned, like the other entities.
    ''' </summary>
    Private M_FollowOrderDay As Integer
    Public Property FollowOrderDay() As Integer
        Get
            Return M_FollowOrderDay
        End Get
        Set(ByVal value As Integer)
            M_FollowOrderDay = value
        End Set
    End Property

    Private M_TimerForLive As Integer
    Public Property TimerForLive() As Integer
        Get
            Return M_TimerForLive
        End Get
        Set(ByVal value As Integer)
            M_TimerForLive = value
        End Set
    End Property

End Class
''' <summary>
''' Describes only ID for this view, using the same constructor-then-SetSetting sequence.
''' </summary>
Public Class VwGasPackageRefHistoryTotal
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Replaced by True when SetSetting runs after this block.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Runs after the ID block, so its values take precedence.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Hides ID from the grid and marks it Visible.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class

#End Region
#Region "VwGasRequestCoreAdmin"
''' <summary>
''' Holds one row of dbo.VwGasRequestCoreAdmin, with the same member list and types as the other Gas
''' entities.
''' </summary>
Public Class VwGasRequestCoreAdminEntity
    ''' <summary>
    ''' Default source name; the public TbName setter can replace it per instance.
    ''' </summary>
    Private M_TbName As String = "dbo.VwGasRequestCoreAdmin"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_Agent As Integer
    Public Property Agent() As Integer
        Get
            Return M_Agent
        End Get
        Set(ByVal value As Integer)
            M_Agent = value
        End Set
    End Property

    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As String)
            M_Mobile = value
        End Set
    End Property

    Private M_Address As String
    Public Property Address() As String
        Get
            Return M_Address
        End Get
        Set(ByVal value As String)
            M_Address = value
        End Set
    End Property

    Private M_ManagmentName As String
    Public Property ManagmentName() As String
        Get
            Return M_ManagmentName
        End Get
        Set(ByVal value As String)
            M_ManagmentName = value
        End Set
    End Property

    Private M_CustomerAccount As Decimal
    Public Property CustomerAccount() As Decimal
        Get
            Return M_CustomerAccount
        End Get
        Set(ByVal value As Decimal)
            M_CustomerAccount = value
        End Set
    End Property

    Private M_FollowOrderDay As Integer
    Public Property FollowOrderDay() As Integer
        Get
            Return M_FollowOrderDay
        End Get
        Set(ByVal value As Integer)
            M_FollowOrderDay = value
        End Set
    End Property

    Private M_TimerForLive As Integer
    Public Property TimerForLive() As Integer
        Get
            Return M_TimerForLive
        End Get
        Set(ByVal value As Integer)
            M_TimerForLive = value
        End Set
    End Property

End Class
''' <summary>
''' Single ID descriptor for the admin request view.
''' </summary>
Public Class VwGasRequestCoreAdmin
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Not the final value; SetSetting below sets ID.Visible to True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Final constructor step, applying the shared ID settings.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Same ID settings as every other descriptor in the file.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class

#End Region
#Region "VwGasRequestCoreAdminForSupp"
''' <summary>
''' Holds one row of dbo.VwGasRequestCoreAdminForSupp. Its row shape is identical to
''' VwGasRequestCoreAdminEntity, including an ID property.
''' </summary>
Public Class VwGasRequestCoreAdminForSuppEntity
    ''' <summary>
    ''' Default source name; the rest of the class matches the admin entity member for member.
    ''' </summary>
    Private M_TbName As String = "dbo.VwGasRequestCoreAdminForSupp"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_Agent As Integer
    Public Property Agent() As Integer
        Get
            Return M_Agent
        End Get
        Set(ByVal value As Integer)
            M_Agent = value
        End Set
    End Property

    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As String)
            M_Mobile = value
        End Set
    End Property

    Private M_Address As String
    Public Property Address() As String
        Get
            Return M_Address
        End Get
        Set(ByVal value As String)
            M_Address = value
        End Set
    End Property

    Private M_ManagmentName As String
    Public Property ManagmentName() As String
        Get
            Return M_ManagmentName
        End Get
        Set(ByVal value As String)
            M_ManagmentName = value
        End Set
    End Property

    Private M_CustomerAccount As Decimal
    Public Property CustomerAccount() As Decimal
        Get
            Return M_CustomerAccount
        End Get
        Set(ByVal value As Decimal)
            M_CustomerAccount = value
        End Set
    End Property

    Private M_FollowOrderDay As Integer
    Public Property FollowOrderDay() As Integer
        Get
            Return M_FollowOrderDay
        End Get
        Set(ByVal value As Integer)
            M_FollowOrderDay = value
        End Set
    End Property

    Private M_TimerForLive As Integer
    Public Property TimerForLive() As Integer
        Get
            Return M_TimerForLive
        End Get
        Set(ByVal value As Integer)
            M_TimerForLive = value
        End Set
    End Property

End Class
''' <summary>
''' Single-column descriptor for the ForSupp view. Its ID property is bound to a differently named
''' view column.
''' </summary>
Public Class VwGasRequestCoreAdminForSupp
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Sub New()
        With ID
            ' ColEngName here is IDMix, while every other descriptor in the file uses ID for its
            ' ID property. Whatever is looked up by ColEngName for this view uses IDMix, even
            ' though the entity above exposes ID.
            .ColEngName = "IDMix"
            .ColFrsName = "IDMix"
            ' As elsewhere, SetSetting sets Visible back to True after this block.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Keeps the shared ID settings as the last ones applied.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Applies ShowInGrid False and Visible True to the ID column, which here is the IDMix column.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
#Region "VwGasRequestCoreAdvanced"
''' <summary>
''' Holds one row of dbo.VwGasRequestCoreAdvanced, with the same nine properties as the other Gas
''' request entities.
''' </summary>
Public Class VwGasRequestCoreAdvancedEntity
    ''' <summary>
    ''' Default source name, reassignable through TbName.
    ''' </summary>
    Private M_TbName As String = "dbo.VwGasRequestCoreAdvanced"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_Agent As Integer
    Public Property Agent() As Integer
        Get
            Return M_Agent
        End Get
        Set(ByVal value As Integer)
            M_Agent = value
        End Set
    End Property

    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As String)
            M_Mobile = value
        End Set
    End Property

    Private M_Address As String
    Public Property Address() As String
        Get
            Return M_Address
        End Get
        Set(ByVal value As String)
            M_Address = value
        End Set
    End Property

    Private M_ManagmentName As String
    Public Property ManagmentName() As String
        Get
            Return M_ManagmentName
        End Get
        Set(ByVal value As String)
            M_ManagmentName = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal, matching CustomerAccount in the sibling entities.
    ''' </summary>
    Private M_CustomerAccount As Decimal
    Public Property CustomerAccount() As Decimal
        Get
            Return M_CustomerAccount
        End Get
        Set(ByVal value As Decimal)
            M_CustomerAccount = value
        End Set
    End Property

    Private M_FollowOrderDay As Integer
    Public Property FollowOrderDay() As Integer
        Get
            Return M_FollowOrderDay
        End Get
        Set(ByVal value As Integer)
            M_FollowOrderDay = value
        End Set
    End Property

    Private M_TimerForLive As Integer
    Public Property TimerForLive() As Integer
        Get
            Return M_TimerForLive
        End Get
        Set(ByVal value As Integer)
            M_TimerForLive = value
        End Set
    End Property

End Class
''' <summary>
''' Last single-ID descriptor in the file, built like the others.
''' </summary>
Public Class VwGasRequestCoreAdvanced
    Inherits BaseDataInfo
    Public Property ID() As New ClsColumn
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Overridden to True by SetSetting after this block.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Must remain the final statement so the ID settings it applies are the effective ones.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Hides ID from the grid and leaves it Visible, as in every descriptor above.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
