''' <summary>
''' Carries the typed values of one education-history record together with the name of its table.
''' Every member is a plain field with a pass-through property, so nothing checks values on
''' assignment. Codes are split between Integer fields (country, province) and Short fields (city,
''' university type, degree, field), and the narrower Short type limits which codes can be held.
''' Dates are kept as text.
''' </summary>
Public Class MemberCoreEducationLogEntity
    ''' <summary>
    ''' The schema-qualified table name defaults per instance. Changing it through TbName affects
    ''' only that object.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreEducationLog"
    ''' <summary>
    ''' ID and MemberCore are Decimal and read 0 until assigned, so an unsaved record cannot be told
    ''' apart by ID alone.
    ''' </summary>
    Private M_ID As Decimal
    Private M_Description As String
    Private M_MemberCore As Decimal
    Private M_BI_Country As Integer
    ''' <summary>
    ''' BI_City is Short and holds only -32,768 to 32,767, while BI_Country and BI_Province beside
    ''' it are Integer. A city code of 40,000 fits the Integer fields but not this one.
    ''' </summary>
    Private M_BI_City As Short
    Private M_BI_Province As Integer
    ''' <summary>
    ''' The university type, degree and field codes are Short as well, with the same -32,768 to
    ''' 32,767 limit.
    ''' </summary>
    Private M_BI_UniversityType As Short
    Private M_BI_EducationDegree As Short
    Private M_BI_EducationField As Short
    ''' <summary>
    ''' All four date fields, EnterDate, ExitDate, EngExitDate and ConfirmEduDate, are plain
    ''' strings. Any text is accepted, and an unset date reads Nothing rather than a default date.
    ''' </summary>
    Private M_EnterDate As String
    Private M_ExitDate As String
    Private M_EngExitDate As String
    Private M_UniversityName As String
    Private M_ConfirmEduDate As String
    ''' <summary>
    ''' Modifier and Creator are Integer, narrower than the Decimal ID and MemberCore, and read 0
    ''' until set.
    ''' </summary>
    Private M_Modifier As Integer
    Private M_ModifiedDate As String
    Private M_Creator As Integer
    Private M_CreatedDate As String
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    Public Property BI_Country() As Integer
        Get
            Return M_BI_Country
        End Get
        Set(ByVal value As Integer)
            M_BI_Country = value
        End Set
    End Property
    Public Property BI_City() As Short
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Short)
            M_BI_City = value
        End Set
    End Property
    Public Property BI_Province() As Integer
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As Integer)
            M_BI_Province = value
        End Set
    End Property
    Public Property BI_UniversityType() As Short
        Get
            Return M_BI_UniversityType
        End Get
        Set(ByVal value As Short)
            M_BI_UniversityType = value
        End Set
    End Property
    Public Property BI_EducationDegree() As Short
        Get
            Return M_BI_EducationDegree
        End Get
        Set(ByVal value As Short)
            M_BI_EducationDegree = value
        End Set
    End Property
    Public Property BI_EducationField() As Short
        Get
            Return M_BI_EducationField
        End Get
        Set(ByVal value As Short)
            M_BI_EducationField = value
        End Set
    End Property
    Public Property EnterDate() As String
        Get
            Return M_EnterDate
        End Get
        Set(ByVal value As String)
            M_EnterDate = value
        End Set
    End Property
    Public Property ExitDate() As String
        Get
            Return M_ExitDate
        End Get
        Set(ByVal value As String)
            M_ExitDate = value
        End Set
    End Property
    Public Property EngExitDate() As String
        Get
            Return M_EngExitDate
        End Get
        Set(ByVal value As String)
            M_EngExitDate = value
        End Set
    End Property
    Public Property UniversityName() As String
        Get
            Return M_UniversityName
        End Get
        Set(ByVal value As String)
            M_UniversityName = value
        End Set
    End Property
    Public Property ConfirmEduDate() As String
        Get
            Return M_ConfirmEduDate
        End Get
        Set(ByVal value As String)
            M_ConfirmEduDate = value
        End Set
    End Property
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
End Class
