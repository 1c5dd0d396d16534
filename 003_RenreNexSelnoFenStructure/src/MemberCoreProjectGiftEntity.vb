' Carries one row of dbo.MemberCoreProjectGift as typed properties that mirror most columns of the
' MemberCoreProjectGift descriptor. Keys and the task count use Decimal, user ids and capacity use
' Integer, and the two MW_ references use Short. Dates, letter details and comments are strings.
' TbName names the target table and may be changed per instance, and every setter stores its value
' unchanged.
Option Explicit On
Option Strict On
Public Class MemberCoreProjectGiftEntity

    ''' <summary>
    ''' Each instance starts with this schema-qualified table name. Reassigning it affects only that
    ''' instance.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreProjectGift"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    ''' <summary>
    ''' ID and the other Decimal fields default to 0, so an unfilled entity cannot be told apart
    ''' from one whose value really is 0.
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
    ''' ProjectNID, MemberCore and MemberCoreSpecialization are Decimal, matching the numeric-kind
    ''' key columns in the descriptor.
    ''' </summary>
    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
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
    Private M_MemberCoreSpecialization As Decimal
    Public Property MemberCoreSpecialization() As Decimal
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreSpecialization = Value
        End Set
    End Property
    Private M_TaskCountValue As Decimal
    Public Property TaskCountValue() As Decimal
        Get
            Return M_TaskCountValue
        End Get
        Set(ByVal Value As Decimal)
            M_TaskCountValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Integer, unlike TaskCountValue. With Option Strict On, assigning a Decimal here needs CInt,
    ''' and CInt(2.5D) gives 2 because halves round to the even neighbour.
    ''' </summary>
    Private M_CapacityValue As Integer
    Public Property CapacityValue() As Integer
        Get
            Return M_CapacityValue
        End Get
        Set(ByVal Value As Integer)
            M_CapacityValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Creator and Modifier are Integer, so values copied from a Decimal column need an explicit
    ''' conversion.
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
    ''' <summary>
    ''' Dates are held as strings, so no format is enforced here and whatever text is assigned is
    ''' kept.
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
    Private M_LetterNo As String
    Public Property LetterNo() As String
        Get
            Return M_LetterNo
        End Get
        Set(ByVal Value As String)
            M_LetterNo = Value
        End Set
    End Property
    Private M_LetterDate As String
    Public Property LetterDate() As String
        Get
            Return M_LetterDate
        End Get
        Set(ByVal Value As String)
            M_LetterDate = Value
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
    ''' <summary>
    ''' Short holds -32768 to 32767. Converting a larger value with CShort, for example 40000,
    ''' throws OverflowException rather than wrapping.
    ''' </summary>
    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberCourse = Value
        End Set
    End Property
    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberTask = Value
        End Set
    End Property

End Class
