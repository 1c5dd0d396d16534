''' <summary>
''' Holds one row of dbo.BI_RuleMultiMemberForNID as typed fields with no logic. The fields are a
''' range bounded by FromMetraj and ToMetraj, a member count, ESICourseDate and MW_MemberCourse, a
''' validation code with accompanying text, and creator and modifier audit values. TbName defaults
''' to the schema-qualified table name and can be reassigned.
''' </summary>
Public Class BI_RuleMultiMemberForNIDEntity
    Private M_TbName As String = "dbo.BI_RuleMultiMemberForNID"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is Decimal, unlike the Short and Integer fields below. Every numeric field starts at 0,
    ''' so a stored 0 cannot be told apart from an unset value.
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
    ''' <summary>
    ''' The two bounds are stored as given, with no check that FromMetraj does not exceed ToMetraj.
    ''' </summary>
    Private M_FromMetraj As Integer
    Public Property FromMetraj() As Integer
        Get
            Return M_FromMetraj
        End Get
        Set(ByVal value As Integer)
            M_FromMetraj = value
        End Set
    End Property
    Private M_ToMetraj As Integer
    Public Property ToMetraj() As Integer
        Get
            Return M_ToMetraj
        End Get
        Set(ByVal value As Integer)
            M_ToMetraj = value
        End Set
    End Property
    ''' <summary>
    ''' CountMember, MW_Validation and MW_MemberCourse are Short, so values outside -32768 to 32767
    ''' cannot be held and narrowing one in throws OverflowException.
    ''' </summary>
    Private M_CountMember As Short
    Public Property CountMember() As Short
        Get
            Return M_CountMember
        End Get
        Set(ByVal value As Short)
            M_CountMember = value
        End Set
    End Property
    ''' <summary>
    ''' ESICourseDate is held as an Integer, while ModifiedDate and CreatedDate are strings, so the
    ''' two kinds of date field are not interchangeable without conversion.
    ''' </summary>
    Private M_ESICourseDate As Integer
    Public Property ESICourseDate() As Integer
        Get
            Return M_ESICourseDate
        End Get
        Set(ByVal value As Integer)
            M_ESICourseDate = value
        End Set
    End Property
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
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
    ''' Kept alongside MW_Validation, but nothing in the class ties the two together or requires
    ''' this text when the code is set.
    ''' </summary>
    Private M_UnValidInfo As String
    Public Property UnValidInfo() As String
        Get
            Return M_UnValidInfo
        End Get
        Set(ByVal value As String)
            M_UnValidInfo = value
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
End Class
