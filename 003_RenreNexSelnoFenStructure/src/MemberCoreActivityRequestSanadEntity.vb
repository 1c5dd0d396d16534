''' <summary>
''' Holds one row of dbo.MemberCoreActivityRequestSanad as plain properties with no logic or
''' validation, and every setter stores its value exactly as given. Numeric fields start at zero and
''' string fields at Nothing until a caller fills them. Identifier fields are Decimal, amounts are
''' mostly Integer, coded values are Short, and dates and times are kept as strings.
''' </summary>
Public Class MemberCoreActivityRequestSanadEntity

    ''' <summary>
    ''' Default schema-qualified table name. It is settable, so an instance can point at another
    ''' table name, and any code that builds SQL from it uses whatever string was last assigned.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreActivityRequestSanad"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property

    ''' <summary>
    ''' ID is Decimal, like the other id-style fields here, so values beyond the Integer range fit.
    ''' An unset ID reads as 0, which cannot be told apart from a stored zero.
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

    Private M_MemberCoreActivityRequest As Decimal
    Public Property MemberCoreActivityRequest() As Decimal
        Get
            Return M_MemberCoreActivityRequest
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreActivityRequest = Value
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

    Private M_MemberShipESNo As String
    Public Property MemberShipESNo() As String
        Get
            Return M_MemberShipESNo
        End Get
        Set(ByVal Value As String)
            M_MemberShipESNo = Value
        End Set
    End Property

    Private M_RefNO As String
    Public Property RefNO() As String
        Get
            Return M_RefNO
        End Get
        Set(ByVal Value As String)
            M_RefNO = Value
        End Set
    End Property

    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property

    ''' <summary>
    ''' This value is separate from ProjectNID. Nothing in this class keeps the two in step, so each
    ''' must be set on its own.
    ''' </summary>
    Private M_ProjectNIDCopy As Decimal
    Public Property ProjectNIDCopy() As Decimal
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNIDCopy = Value
        End Set
    End Property

    ''' <summary>
    ''' Double, so fractional quantities are allowed, with the usual binary rounding: for example,
    ''' 0.1 + 0.2 is not exactly 0.3.
    ''' </summary>
    Private M_MetrajProject As Double
    Public Property MetrajProject() As Double
        Get
            Return M_MetrajProject
        End Get
        Set(ByVal Value As Double)
            M_MetrajProject = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer, so the value tops out at 2,147,483,647. Converting a larger number into it raises
    ''' an OverflowException.
    ''' </summary>
    Private M_TotalPayValue As Integer
    Public Property TotalPayValue() As Integer
        Get
            Return M_TotalPayValue
        End Get
        Set(ByVal Value As Integer)
            M_TotalPayValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Short holds -32,768 to 32,767. A code value passed in from a wider type must fit that range,
    ''' or the conversion overflows.
    ''' </summary>
    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberTask = Value
        End Set
    End Property

    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberCourse = Value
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
    ''' Date and time are separate strings with no format check. Sorting or comparing them as text
    ''' gives the right order only if every writer uses the same fixed-width format.
    ''' </summary>
    Private M_SanadDate As String
    Public Property SanadDate() As String
        Get
            Return M_SanadDate
        End Get
        Set(ByVal Value As String)
            M_SanadDate = Value
        End Set
    End Property

    Private M_SanadTime As String
    Public Property SanadTime() As String
        Get
            Return M_SanadTime
        End Get
        Set(ByVal Value As String)
            M_SanadTime = Value
        End Set
    End Property

    ''' <summary>
    ''' The confirm values are strings, while TotalPayValue and MemberCoreValue are Integer.
    ''' Comparing a confirmed value with its amount therefore needs an explicit conversion, which
    ''' fails on empty or non-numeric text.
    ''' </summary>
    Private M_ConfirmTotalValue As String
    Public Property ConfirmTotalValue() As String
        Get
            Return M_ConfirmTotalValue
        End Get
        Set(ByVal Value As String)
            M_ConfirmTotalValue = Value
        End Set
    End Property

    Private M_ConfirmMemberCoreValue As String
    Public Property ConfirmMemberCoreValue() As String
        Get
            Return M_ConfirmMemberCoreValue
        End Get
        Set(ByVal Value As String)
            M_ConfirmMemberCoreValue = Value
        End Set
    End Property

    Private M_PaidMemberCoreValue As Integer
    Public Property PaidMemberCoreValue() As Integer
        Get
            Return M_PaidMemberCoreValue
        End Get
        Set(ByVal Value As Integer)
            M_PaidMemberCoreValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Audit fields record who made the last change and when, and who created the row and when. The
    ''' user ids are Integer and the dates are strings, and callers must fill them because nothing
    ''' here sets them.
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

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property

    Private M_RefPay As String
    Public Property RefPay() As String
        Get
            Return M_RefPay
        End Get
        Set(ByVal Value As String)
            M_RefPay = Value
        End Set
    End Property

    ''' <summary>
    ''' Short type code stored as given. No check ties it to a known set of values.
    ''' </summary>
    Private M_MW_MemberCoreActivityRequestSanadType As Short
    Public Property MW_MemberCoreActivityRequestSanadType() As Short
        Get
            Return M_MW_MemberCoreActivityRequestSanadType
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberCoreActivityRequestSanadType = Value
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

    Private M_MW_MemberSanadValue As Short
    Public Property MW_MemberSanadValue() As Short
        Get
            Return M_MW_MemberSanadValue
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberSanadValue = Value
        End Set
    End Property

End Class
