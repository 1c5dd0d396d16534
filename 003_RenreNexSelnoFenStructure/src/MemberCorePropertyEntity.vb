' Holds one row of the dbo.MemberCoreProperty table as plain typed properties. Identifiers are
' Decimal, user ids and the money amount are Integer, and one type reference is Short. The plate
' parts, national code, bank, dates and comment are strings. Setters store values unchanged, and
' TbName can be reassigned per instance.
Option Explicit On
Option Strict On
Public Class MemberCorePropertyEntity

    ''' <summary>
    ''' The default table name. A caller may overwrite it, and nothing here checks the new value.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreProperty"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    ''' <summary>
    ''' ID and MemberCore are Decimal and default to 0 until assigned.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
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
    ''' <summary>
    ''' MainPlak, SubPlak, GhatePlak and BakhshPlak are strings, so they keep any leading zeros or
    ''' non-digit characters exactly as given.
    ''' </summary>
    Private M_MainPlak As String
    Public Property MainPlak() As String
        Get
            Return M_MainPlak
        End Get
        Set(ByVal Value As String)
            M_MainPlak = Value
        End Set
    End Property
    Private M_SubPlak As String
    Public Property SubPlak() As String
        Get
            Return M_SubPlak
        End Get
        Set(ByVal Value As String)
            M_SubPlak = Value
        End Set
    End Property
    Private M_GhatePlak As String
    Public Property GhatePlak() As String
        Get
            Return M_GhatePlak
        End Get
        Set(ByVal Value As String)
            M_GhatePlak = Value
        End Set
    End Property
    Private M_BakhshPlak As String
    Public Property BakhshPlak() As String
        Get
            Return M_BakhshPlak
        End Get
        Set(ByVal Value As String)
            M_BakhshPlak = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator are Integer, so a Decimal source needs CInt under Option Strict On.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Integer)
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
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Integer)
            M_Creator = Value
        End Set
    End Property
    ''' <summary>
    ''' CreatedDate and ModifiedDate are plain strings with no format check, and they are Nothing
    ''' until set.
    ''' </summary>
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
    ''' <summary>
    ''' A String rather than a number, so a code that starts with zeros keeps them; a numeric type
    ''' would drop them.
    ''' </summary>
    Private M_NationalCode As String
    Public Property NationalCode() As String
        Get
            Return M_NationalCode
        End Get
        Set(ByVal Value As String)
            M_NationalCode = Value
        End Set
    End Property
    ''' <summary>
    ''' MemberCoreCompany and OzvHogugiLab are Decimal like ID and MemberCore, and default to 0 when
    ''' unset.
    ''' </summary>
    Private M_MemberCoreCompany As Decimal
    Public Property MemberCoreCompany() As Decimal
        Get
            Return M_MemberCoreCompany
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreCompany = Value
        End Set
    End Property
    Private M_OzvHogugiLab As Decimal
    Public Property OzvHogugiLab() As Decimal
        Get
            Return M_OzvHogugiLab
        End Get
        Set(ByVal Value As Decimal)
            M_OzvHogugiLab = Value
        End Set
    End Property
    ''' <summary>
    ''' Short covers -32768 to 32767. Assigning from an Integer needs CShort under Option Strict On,
    ''' which throws OverflowException for a value like 40000.
    ''' </summary>
    Private M_MW_MemberCorePropertyType As Short
    Public Property MW_MemberCorePropertyType() As Short
        Get
            Return M_MW_MemberCorePropertyType
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberCorePropertyType = Value
        End Set
    End Property
    ''' <summary>
    ''' An Integer, so the largest value it holds is 2,147,483,647. A Decimal amount such as 1500.5
    ''' needs CInt and becomes 1500, since halves round to even.
    ''' </summary>
    Private M_MoneyValue As Integer
    Public Property MoneyValue() As Integer
        Get
            Return M_MoneyValue
        End Get
        Set(ByVal Value As Integer)
            M_MoneyValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Bank and UserComment are free strings and stay Nothing until assigned.
    ''' </summary>
    Private M_Bank As String
    Public Property Bank() As String
        Get
            Return M_Bank
        End Get
        Set(ByVal Value As String)
            M_Bank = Value
        End Set
    End Property
    Private M_UserComment As String
    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal Value As String)
            M_UserComment = Value
        End Set
    End Property

End Class
