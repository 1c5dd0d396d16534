''' <summary>
''' Holds one row's values as plain typed properties, with the same fields and types as
''' BI_ShoppingTypeforOffEntity and the same default table name. Each getter returns exactly what
''' its setter stored. There is no validation and no link between fields. Until assigned, Integer
''' and Short fields read 0 and String fields read Nothing.
''' </summary>
Public Class BI_ShoppingTypeforTourEntity
    ''' <summary>
    ''' Defaults to "dbo.BI_ShoppingType", the same name used by the two other shopping-type
    ''' entities. It can be changed per instance.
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
    ''' ID 0 means either a real zero or a value that was never set; the type cannot tell these
    ''' apart.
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
    ''' A Short between -32768 and 32767. Converting a larger number, such as 40000, throws an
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
    ''' <summary>
    ''' CreatedDate and ModifiedDate are stored as text. Any date format is accepted, because
    ''' nothing here parses the value.
    ''' </summary>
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
    ''' <summary>
    ''' Modifier and Creator are Integer values and read 0 when unassigned.
    ''' </summary>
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
    ''' A Short, while BI_ShoppingGroupOffType below is an Integer. A key above 32767 fits only the
    ''' latter.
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
    ''' BeginContractDate and EndContractDate are independent Strings. No order between them is
    ''' enforced, and either can stay Nothing.
    ''' </summary>
    Private M_BeginContractDate As String
    ''' <summary>
    ''' تاریخ شروع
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
    ''' An Integer whose name matches the BI_ShoppingGroupOffType class. It reads 0 until a caller
    ''' assigns it.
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
