''' <summary>
''' Plain holder for one row of dbo.MemberCoreShopping: TbName starts with that table name and can
''' be reassigned, and every other property stores exactly the value it is given, with no checks. A
''' new instance reads 0 for numbers, Nothing for strings, and DateTime.MinValue for
''' EngReseveDateTime. Most dates and times, SellDateTime included, are free-form strings, so they
''' compare as text unless parsed. EngReseveDateTime is the only real DateTime. MoneyValue is an
''' Int32, so it holds whole amounts up to 2,147,483,647 and nothing fractional.
''' </summary>
Public Class MemberCoreShoppingEntity
    Private M_TbName As String = "dbo.MemberCoreShopping"
    Public Property TbName As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Decimal

    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property


    Private M_BI_ShoppingType As Int32

    Public Property BI_ShoppingType() As Int32
        Get
            Return M_BI_ShoppingType
        End Get
        Set(ByVal Value As Int32)
            M_BI_ShoppingType = Value
        End Set
    End Property
    Private M_MW_DayName As Int16

    Public Property MW_DayName() As Int16
        Get
            Return M_MW_DayName
        End Get
        Set(ByVal Value As Int16)
            M_MW_DayName = Value
        End Set
    End Property
    Private M_CourseNumber As Int16

    Public Property CourseNumber() As Int16
        Get
            Return M_CourseNumber
        End Get
        Set(ByVal Value As Int16)
            M_CourseNumber = Value
        End Set
    End Property
    Private M_MoneyValue As Int32

    Public Property MoneyValue() As Int32
        Get
            Return M_MoneyValue
        End Get
        Set(ByVal Value As Int32)
            M_MoneyValue = Value
        End Set
    End Property
    Private M_MW_MemberRentStatuse As Int16

    Public Property MW_MemberRentStatuse() As Int16
        Get
            Return M_MW_MemberRentStatuse
        End Get
        Set(ByVal Value As Int16)
            M_MW_MemberRentStatuse = Value
        End Set
    End Property
    Private M_ExpireDate As String

    Public Property ExpireDate() As String
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal Value As String)
            M_ExpireDate = Value
        End Set
    End Property
    Private M_DateIn As String

    Public Property DateIn() As String
        Get
            Return M_DateIn
        End Get
        Set(ByVal Value As String)
            M_DateIn = Value
        End Set
    End Property
    Private M_TimeIn As String

    Public Property TimeIn() As String
        Get
            Return M_TimeIn
        End Get
        Set(ByVal Value As String)
            M_TimeIn = Value
        End Set
    End Property
    Private M_MW_GenderForShopping As Int16

    Public Property MW_GenderForShopping() As Int16
        Get
            Return M_MW_GenderForShopping
        End Get
        Set(ByVal Value As Int16)
            M_MW_GenderForShopping = Value
        End Set
    End Property
    Private M_CreatedDate As String

    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
    Private M_Modifier As Int32

    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property
    Private M_ModifiedDate As String

    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_Creator As Int32

    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property
    Private M_EngReseveDateTime As DateTime

    Public Property EngReseveDateTime() As DateTime
        Get
            Return M_EngReseveDateTime
        End Get
        Set(ByVal Value As DateTime)
            M_EngReseveDateTime = Value
        End Set
    End Property
    Private M_SellDateTime As String

    Public Property SellDateTime() As String
        Get
            Return M_SellDateTime
        End Get
        Set(ByVal Value As String)
            M_SellDateTime = Value
        End Set
    End Property
    Private M_MemberCore As Decimal

    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property
    Private M_RefNopay As String

    Public Property RefNopay() As String
        Get
            Return M_RefNopay
        End Get
        Set(ByVal Value As String)
            M_RefNopay = Value
        End Set
    End Property
    Private M_MemberCoreInfo As Decimal

    Public Property MemberCoreInfo() As Decimal
        Get
            Return M_MemberCoreInfo
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreInfo = Value
        End Set
    End Property
End Class
