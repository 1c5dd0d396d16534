''' <summary>
''' موجودیت انواع فروشگاهها
''' </summary>
Public Class BI_ShoppingTypeforOffEntity
    ''' <summary>
    ''' Same default table name as BI_ShoppingTypeEntity. On top of the shared fields, this entity
    ''' adds UserComment, MW_ShoppingType, BeginContractDate, EndContractDate and
    ''' BI_ShoppingGroupOffType.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_ShoppingType"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads 0 until assigned, the same as any unset Integer.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Integer)
            M_ID = Value
        End Set
    End Property

    Private M_Description As String
    ''' <summary>
    ''' عنوان
    ''' </summary>
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal Value As String)
            M_Description = Value
        End Set
    End Property

    Private M_AddessPlace As String
    ''' <summary>
    ''' آدرس
    ''' </summary>
    Public Property AddessPlace() As String
        Get
            Return M_AddessPlace
        End Get
        Set(ByVal Value As String)
            M_AddessPlace = Value
        End Set
    End Property

    Private M_PhonePlace As String
    ''' <summary>
    ''' تلفن فروشگاه
    ''' </summary>
    Public Property PhonePlace() As String
        Get
            Return M_PhonePlace
        End Get
        Set(ByVal Value As String)
            M_PhonePlace = Value
        End Set
    End Property

    ''' <summary>
    ''' Short field: it reads 0 when unassigned, and converting a value above 32767 throws an
    ''' OverflowException.
    ''' </summary>
    Private M_MW_Validation As Short
    ''' <summary>
    ''' اعتبار
    ''' </summary>
    Public Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As Short)
            M_MW_Validation = Value
        End Set
    End Property

    Private M_CityName As String
    ''' <summary>
    ''' شهر
    ''' </summary>
    Public Property CityName() As String
        Get
            Return M_CityName
        End Get
        Set(ByVal Value As String)
            M_CityName = Value
        End Set
    End Property

    Private M_HLink As String
    ''' <summary>
    ''' آدرس سایت
    ''' </summary>
    Public Property HLink() As String
        Get
            Return M_HLink
        End Get
        Set(ByVal Value As String)
            M_HLink = Value
        End Set
    End Property

    Private M_CreatedDate As String
    ''' <summary>
    ''' CreatedDate
    ''' </summary>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property

    Private M_Modifier As Integer
    ''' <summary>
    ''' Modifier
    ''' </summary>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Integer)
            M_Modifier = Value
        End Set
    End Property

    Private M_ModifiedDate As String
    ''' <summary>
    ''' ModifiedDate
    ''' </summary>
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As Integer
    ''' <summary>
    ''' Creator
    ''' </summary>
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Integer)
            M_Creator = Value
        End Set
    End Property

    ''' <summary>
    ''' UserComment is a free String with no length or content check. Its metadata column below is
    ''' visible and shown in the grid.
    ''' </summary>
    Private M_UserComment As String
    ''' <summary>
    ''' توضیحات
    ''' </summary>
    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal Value As String)
            M_UserComment = Value
        End Set
    End Property

    ''' <summary>
    ''' MW_ShoppingType is a Short here, while BI_ShoppingGroupOffType is an Integer. Both are
    ''' numeric foreign-key columns in the metadata class, but 40000 fits only the Integer one.
    ''' </summary>
    Private M_MW_ShoppingType As Short
    ''' <summary>
    ''' نوع
    ''' </summary>
    Public Property MW_ShoppingType() As Short
        Get
            Return M_MW_ShoppingType
        End Get
        Set(ByVal Value As Short)
            M_MW_ShoppingType = Value
        End Set
    End Property

    ''' <summary>
    ''' The contract dates are Strings with no format or ordering check. Nothing here keeps
    ''' BeginContractDate on or before EndContractDate.
    ''' </summary>
    Private M_BeginContractDate As String
    ''' <summary>
    ''' تاریخ شروع قرارداد
    ''' </summary>
    Public Property BeginContractDate() As String
        Get
            Return M_BeginContractDate
        End Get
        Set(ByVal Value As String)
            M_BeginContractDate = Value
        End Set
    End Property

    Private M_EndContractDate As String
    ''' <summary>
    ''' تاریخ پایان قرارداد
    ''' </summary>
    Public Property EndContractDate() As String
        Get
            Return M_EndContractDate
        End Get
        Set(ByVal Value As String)
            M_EndContractDate = Value
        End Set
    End Property

    ''' <summary>
    ''' An Integer field named after the BI_ShoppingGroupOffType class in this document. Its
    ''' metadata column is a visible, grid-shown foreign key, and it reads 0 until assigned.
    ''' </summary>
    Private M_BI_ShoppingGroupOffType As Integer
    Public Property BI_ShoppingGroupOffType() As Integer
        Get
            Return M_BI_ShoppingGroupOffType
        End Get
        Set(ByVal Value As Integer)
            M_BI_ShoppingGroupOffType = Value
        End Set
    End Property
End Class

''' <summary>
''' Column metadata counterpart of BI_ShoppingTypeforOffEntity, with one ClsColumn per entity field
''' except TbName. New configures every column in turn and then calls SetSetting, which fixes the
''' final state of ID. Compared with BI_ShoppingType, it hides CreatedDate, MW_ShoppingType and both
''' contract dates, and adds a visible BI_ShoppingGroupOffType column.
''' </summary>
Public Class BI_ShoppingTypeforOff
    Inherits BaseDataInfo

#Region "properties"

#Region "ID"

    ''' <summary>
    ''' Initialised along with the object, so each With block in New configures a live ClsColumn.
    ''' The setter drops that configuration if it is given a new object.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Overloads Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Description, AddessPlace, PhonePlace, CityName and HLink are all "string" columns that are
    ''' both visible and shown in the grid.
    ''' </summary>
    Private M_Description As New ClsColumn
    ''' <summary>
    ''' عنوان
    ''' </summary>
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal Value As ClsColumn)
            M_Description = Value
        End Set
    End Property

    Private M_AddessPlace As New ClsColumn
    ''' <summary>
    ''' آدرس
    ''' </summary>
    Public Property AddessPlace() As ClsColumn
        Get
            Return M_AddessPlace
        End Get
        Set(ByVal Value As ClsColumn)
            M_AddessPlace = Value
        End Set
    End Property

    Private M_PhonePlace As New ClsColumn
    ''' <summary>
    ''' تلفن فروشگاه
    ''' </summary>
    Public Property PhonePlace() As ClsColumn
        Get
            Return M_PhonePlace
        End Get
        Set(ByVal Value As ClsColumn)
            M_PhonePlace = Value
        End Set
    End Property

    Private M_MW_Validation As New ClsColumn
    ''' <summary>
    ''' اعتبار
    ''' </summary>
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_Validation = Value
        End Set
    End Property

    Private M_CityName As New ClsColumn
    ''' <summary>
    ''' شهر
    ''' </summary>
    Public Property CityName() As ClsColumn
        Get
            Return M_CityName
        End Get
        Set(ByVal Value As ClsColumn)
            M_CityName = Value
        End Set
    End Property

    Private M_HLink As New ClsColumn
    ''' <summary>
    ''' آدرس سایت
    ''' </summary>
    Public Property HLink() As ClsColumn
        Get
            Return M_HLink
        End Get
        Set(ByVal Value As ClsColumn)
            M_HLink = Value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    ''' <summary>
    ''' CreatedDate
    ''' </summary>
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    ''' <summary>
    ''' Modifier
    ''' </summary>
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    ''' <summary>
    ''' ModifiedDate
    ''' </summary>
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    ''' <summary>
    ''' Creator
    ''' </summary>
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property

    Private M_UserComment As New ClsColumn
    ''' <summary>
    ''' توضیحات
    ''' </summary>
    Public Property UserComment() As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserComment = Value
        End Set
    End Property

    Private M_MW_ShoppingType As New ClsColumn
    ''' <summary>
    ''' نوع
    ''' </summary>
    Public Property MW_ShoppingType() As ClsColumn
        Get
            Return M_MW_ShoppingType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_ShoppingType = Value
        End Set
    End Property

    Private M_BeginContractDate As New ClsColumn
    ''' <summary>
    ''' تاریخ شروع
    ''' </summary>
    Public Property BeginContractDate() As ClsColumn
        Get
            Return M_BeginContractDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_BeginContractDate = Value
        End Set
    End Property

    Private M_EndContractDate As New ClsColumn
    ''' <summary>
    ''' تاریخ پایان قرارداد
    ''' </summary>
    Public Property EndContractDate() As ClsColumn
        Get
            Return M_EndContractDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_EndContractDate = Value
        End Set
    End Property

    Private M_BI_ShoppingGroupOffType As New ClsColumn
    Public Property BI_ShoppingGroupOffType() As ClsColumn
        Get
            Return M_BI_ShoppingGroupOffType
        End Get
        Set(ByVal Value As ClsColumn)
            M_BI_ShoppingGroupOffType = Value
        End Set
    End Property


#End Region
    Public Sub New()

        ' init
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Later overwritten by SetSetting, which leaves ID visible but out of the grid.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AddessPlace
            .ColEngName = "AddessPlace"
            .ColFrsName = "آدرس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhonePlace
            .ColEngName = "PhonePlace"
            .ColFrsName = "تلفن فروشگاه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' One of three foreign-key columns here, with MW_ShoppingType and BI_ShoppingGroupOffType.
        ' All three are "numeric".
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CityName
            .ColEngName = "CityName"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With HLink
            .ColEngName = "HLink"
            .ColFrsName = "آدرس سایت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' CreatedDate is hidden in this class and gets no ShowInGrid value. BI_ShoppingType, by
        ' contrast, shows it with a Persian label.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier, ModifiedDate and Creator are visible but get no ShowInGrid value, so their
        ' grid flag stays at the ClsColumn default.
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
        ' The only column added on top of the BI_ShoppingType set that is both visible and shown
        ' in the grid, apart from BI_ShoppingGroupOffType.
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_ShoppingType is hidden and given no ShowInGrid value, yet it stays a foreign key. The
        ' grid-shown grouping column here is BI_ShoppingGroupOffType.
        With MW_ShoppingType
            .ColEngName = "MW_ShoppingType"
            .ColFrsName = "نوع"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Both contract date columns set Visible and ShowInGrid to False explicitly, so they stay
        ' hidden whatever ClsColumn's defaults are.
        With BeginContractDate
            .ColEngName = "BeginContractDate"
            .ColFrsName = "تاریخ شروع"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EndContractDate
            .ColEngName = "EndContractDate"
            .ColFrsName = "تاریخ پایان قرارداد"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Together with MW_Validation, this is one of two foreign-key columns here that are both
        ' visible and shown in the grid. It is numeric, like the Integer field in the entity.
        With BI_ShoppingGroupOffType
            .ColEngName = "BI_ShoppingGroupOffType"
            .ColFrsName = "نوع فروشگاه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Must follow every With block so that its writes to ID are final.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Sets ID to ShowInGrid False and Visible True, overriding the Visible = False from New. Every
    ''' other column keeps its constructor settings.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
