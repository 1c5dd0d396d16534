''' <summary>
''' Holds one row of dbo.OwnerComplainant as typed properties: the complainant's contact fields, the
''' violation's date, place and reason, a file path, and the member it is linked to. Every property
''' is a plain stored field with no validation or conversion, so any format or range checks must be
''' done by the code that fills or saves it. Keys and links are Decimal, MW_ codes are Short, user
''' ids are Integer, and dates, contact details and free text are Strings.
''' OwnerComplainantMemberCoreEntity refers back to a row of this type through its Decimal
''' OwnerComplainant property.
''' </summary>
Public Class OwnerComplainantEntity
    ''' <summary>
    ''' Default schema-qualified table name. A caller may overwrite it, and nothing here checks the
    ''' value.
    ''' </summary>
    Private M_TbName As String = "dbo.OwnerComplainant"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property




    ''' <summary>
    ''' Decimal key. OwnerComplainantMemberCoreEntity.OwnerComplainant uses the same type to refer
    ''' to it.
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

    ''' <summary>
    ''' Decimal link that reads zero until assigned, so an unset link and a zero value look the
    ''' same.
    ''' </summary>
    Private M_OwnerRegisterInfo As Decimal
    Public Property OwnerRegisterInfo() As Decimal
        Get
            Return M_OwnerRegisterInfo
        End Get
        Set(ByVal Value As Decimal)
            M_OwnerRegisterInfo = Value
        End Set
    End Property
    ''' <summary>
    ''' MW_ codes are Short and start at zero, so an unset code reads as 0.
    ''' </summary>
    Private M_MW_MemberCoreType As Short
    Public Property MW_MemberCoreType() As Short
        Get
            Return M_MW_MemberCoreType
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberCoreType = Value
        End Set
    End Property
    Private M_MW_PostComplainant As Short
    Public Property MW_PostComplainant() As Short
        Get
            Return M_MW_PostComplainant
        End Get
        Set(ByVal Value As Short)
            M_MW_PostComplainant = Value
        End Set
    End Property
    ''' <summary>
    ''' Mobile, PhoneNumber and NationalCode are Strings, so leading zeros and separators are kept
    ''' as entered. Nothing here checks their length or digits.
    ''' </summary>
    Private M_Mobile As String
    Public Property Mobile() As String
        Get
            Return M_Mobile
        End Get
        Set(ByVal Value As String)
            M_Mobile = Value
        End Set
    End Property
    Private M_PhoneNumber As String
    Public Property PhoneNumber() As String
        Get
            Return M_PhoneNumber
        End Get
        Set(ByVal Value As String)
            M_PhoneNumber = Value
        End Set
    End Property
    Private M_NationalCode As String
    Public Property NationalCode() As String
        Get
            Return M_NationalCode
        End Get
        Set(ByVal Value As String)
            M_NationalCode = Value
        End Set
    End Property
    Private M_AddressComplainant As String
    Public Property AddressComplainant() As String
        Get
            Return M_AddressComplainant
        End Get
        Set(ByVal Value As String)
            M_AddressComplainant = Value
        End Set
    End Property
    Private M_ComplainantComment As String
    Public Property ComplainantComment() As String
        Get
            Return M_ComplainantComment
        End Get
        Set(ByVal Value As String)
            M_ComplainantComment = Value
        End Set
    End Property
    ''' <summary>
    ''' ViolationDate and ComplainantDateTime are plain Strings, so their format is whatever the
    ''' caller stored.
    ''' </summary>
    Private M_ViolationDate As String
    Public Property ViolationDate() As String
        Get
            Return M_ViolationDate
        End Get
        Set(ByVal Value As String)
            M_ViolationDate = Value
        End Set
    End Property
    Private M_ViolationPlace As String
    Public Property ViolationPlace() As String
        Get
            Return M_ViolationPlace
        End Get
        Set(ByVal Value As String)
            M_ViolationPlace = Value
        End Set
    End Property
    Private M_ComplainantDateTime As String
    Public Property ComplainantDateTime() As String
        Get
            Return M_ComplainantDateTime
        End Get
        Set(ByVal Value As String)
            M_ComplainantDateTime = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as text only. Nothing here checks that the path or address points anywhere.
    ''' </summary>
    Private M_FileUrl As String
    Public Property FileUrl() As String
        Get
            Return M_FileUrl
        End Get
        Set(ByVal Value As String)
            M_FileUrl = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal, the same type MemberCore has in OtherMemberCoreActivityEntity.
    ''' </summary>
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
    ''' ESNo and LicNo are Strings, so any leading zeros and letters are kept as given.
    ''' </summary>
    Private M_ESNo As String
    Public Property ESNo() As String
        Get
            Return M_ESNo
        End Get
        Set(ByVal Value As String)
            M_ESNo = Value
        End Set
    End Property
    Private M_LicNo As String
    Public Property LicNo() As String
        Get
            Return M_LicNo
        End Get
        Set(ByVal Value As String)
            M_LicNo = Value
        End Set
    End Property
    Private M_ReasonForViolation As String
    Public Property ReasonForViolation() As String
        Get
            Return M_ReasonForViolation
        End Get
        Set(ByVal Value As String)
            M_ReasonForViolation = Value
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
    ''' <summary>
    ''' Modifier and Creator are Integer user ids, while ModifiedDate and CreatedDate are Strings,
    ''' as in the other entities here.
    ''' </summary>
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
    Private M_MW_ComplainantType As Short
    Public Property MW_ComplainantType() As Short
        Get
            Return M_MW_ComplainantType
        End Get
        Set(ByVal Value As Short)
            M_MW_ComplainantType = Value
        End Set
    End Property
    ''' <summary>
    ''' A Short code that reads 0 until assigned, so a fresh instance cannot be told apart from one
    ''' explicitly set to code 0.
    ''' </summary>
    Private M_MW_ComplainantStatuse As Short
    Public Property MW_ComplainantStatuse() As Short
        Get
            Return M_MW_ComplainantStatuse
        End Get
        Set(ByVal Value As Short)
            M_MW_ComplainantStatuse = Value
        End Set
    End Property

End Class
