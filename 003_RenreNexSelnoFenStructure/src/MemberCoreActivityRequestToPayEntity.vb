''' <summary>
''' Holds one row of dbo.MemberCoreActivityRequestToPay as a plain property bag; setters store
''' values unchanged, and nothing is validated or derived. It points to a request through
''' MemberCoreActivityRequest and to a member through MemberCore, both Decimal like ID. Amounts are
''' Integer, the percentage is Double, and every date or date-time is a string.
''' </summary>
Public Class MemberCoreActivityRequestToPayEntity

    ''' <summary>
    ''' Default table name, replaceable per instance like the TbName on
    ''' MemberCoreActivityRequestSanadEntity.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreActivityRequestToPay"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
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

    Private M_MemberCoreActivityRequest As Decimal
    Public Property MemberCoreActivityRequest() As Decimal
        Get
            Return M_MemberCoreActivityRequest
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreActivityRequest = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer code that reads 0 until it is set, so an unset value looks the same as a stored 0.
    ''' </summary>
    Private M_BI_MemberCoreToPay As Integer
    Public Property BI_MemberCoreToPay() As Integer
        Get
            Return M_BI_MemberCoreToPay
        End Get
        Set(ByVal Value As Integer)
            M_BI_MemberCoreToPay = Value
        End Set
    End Property

    Private M_MemberCoreValue As Integer
    Public Property MemberCoreValue() As Integer
        Get
            Return M_MemberCoreValue
        End Get
        Set(ByVal Value As Integer)
            M_MemberCoreValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Double with no range check, so the scale of the stored number (for example 25 or 0.25) is up
    ''' to whoever writes it. MemberCoreValue is not computed from it in this class.
    ''' </summary>
    Private M_PercentValue As Double
    Public Property PercentValue() As Double
        Get
            Return M_PercentValue
        End Get
        Set(ByVal Value As Double)
            M_PercentValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so an empty or malformed date is accepted here and only causes trouble when
    ''' something parses it.
    ''' </summary>
    Private M_DatePayMemberCore As String
    Public Property DatePayMemberCore() As String
        Get
            Return M_DatePayMemberCore
        End Get
        Set(ByVal Value As String)
            M_DatePayMemberCore = Value
        End Set
    End Property

    Private M_MemberValueComment As String
    Public Property MemberValueComment() As String
        Get
            Return M_MemberValueComment
        End Get
        Set(ByVal Value As String)
            M_MemberValueComment = Value
        End Set
    End Property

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

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property

    Private M_UserInfo As String
    Public Property UserInfo() As String
        Get
            Return M_UserInfo
        End Get
        Set(ByVal Value As String)
            M_UserInfo = Value
        End Set
    End Property

    Private M_RefPayNo As String
    Public Property RefPayNo() As String
        Get
            Return M_RefPayNo
        End Get
        Set(ByVal Value As String)
            M_RefPayNo = Value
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
    ''' Date and time share one string here, unlike the separate SanadDate and SanadTime on the
    ''' Sanad entity, so code that moves values between the two must split or join them.
    ''' </summary>
    Private M_UserConfirmDateTime As String
    Public Property UserConfirmDateTime() As String
        Get
            Return M_UserConfirmDateTime
        End Get
        Set(ByVal Value As String)
            M_UserConfirmDateTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer like MemberCoreValue, with the same 2,147,483,647 ceiling.
    ''' </summary>
    Private M_ReturnValue As Integer
    Public Property ReturnValue() As Integer
        Get
            Return M_ReturnValue
        End Get
        Set(ByVal Value As Integer)
            M_ReturnValue = Value
        End Set
    End Property

    Private M_LetterNo As String
    Public Property LetterNo() As String
        Get
            Return M_LetterNo
        End Get
        Set(ByVal Value As String)
            M_LetterNo = Value
        End Set
    End Property

    Private M_LetterComment As String
    Public Property LetterComment() As String
        Get
            Return M_LetterComment
        End Get
        Set(ByVal Value As String)
            M_LetterComment = Value
        End Set
    End Property

End Class
