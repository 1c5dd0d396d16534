''' <summary>
''' Holds one row of the table named by TbName as thirteen typed properties, each a direct get and
''' set over its own field with no checks. ID and OfficeBase are Decimal, BI_GroupProjectType and
''' the MW_ values are Short, Modifier, Creator and BI_StructureType are Integer, and the two dates
''' are String. A new instance reads 0 for every number and Nothing for both date strings until they
''' are assigned.
''' </summary>
Public Class TaskTemplateEntity
     
    ''' <summary>
    ''' Starts as the schema-qualified table name; replacing it affects only this instance.
    ''' </summary>
    Private M_TbName As String = "dbo.TaskTemplate"
     
    Property TbName() As String
    Get
     Return M_TbName
    End Get
   Set(ByVal Value As String)
   M_TbName = Value
   End Set
  End Property

    Private M_ID As Decimal
     
        Property ID() As Decimal
        Get
        Return M_ID
        End Get
            Set(ByVal Value As Decimal)
            M_ID = Value
            End Set
        End Property

    ''' <summary>
    ''' BI_GroupProjectType is Short but BI_StructureType is Integer, so the two BI_ values differ
    ''' in range: 40000 fits the second but overflows the first on conversion.
    ''' </summary>
    Private M_BI_GroupProjectType As Short
     
        Property BI_GroupProjectType() As Short
        Get
        Return M_BI_GroupProjectType
        End Get
            Set(ByVal Value As Short)
            M_BI_GroupProjectType = Value
            End Set
        End Property

    ''' <summary>
    ''' OfficeBase is Decimal like ID, so it keeps values beyond Integer range, and any fractional
    ''' part, unchanged.
    ''' </summary>
    Private M_OfficeBase As Decimal
     
        Property OfficeBase() As Decimal
        Get
        Return M_OfficeBase
        End Get
            Set(ByVal Value As Decimal)
            M_OfficeBase = Value
            End Set
        End Property

    Private M_MW_MemberCourse As Short
     
        Property MW_MemberCourse() As Short
        Get
        Return M_MW_MemberCourse
        End Get
            Set(ByVal Value As Short)
            M_MW_MemberCourse = Value
            End Set
        End Property

    Private M_MW_MemberTask As Short
     
        Property MW_MemberTask() As Short
        Get
        Return M_MW_MemberTask
        End Get
            Set(ByVal Value As Short)
            M_MW_MemberTask = Value
            End Set
        End Property

    Private M_MW_MemberDegree As Short
     
        Property MW_MemberDegree() As Short
        Get
        Return M_MW_MemberDegree
        End Get
            Set(ByVal Value As Short)
            M_MW_MemberDegree = Value
            End Set
        End Property

    Private M_MW_MemberCoreType As Short
     
        Property MW_MemberCoreType() As Short
        Get
        Return M_MW_MemberCoreType
        End Get
            Set(ByVal Value As Short)
            M_MW_MemberCoreType = Value
            End Set
        End Property

    ''' <summary>
    ''' CreatedDate and ModifiedDate are free text; no parsing or format check happens here.
    ''' </summary>
    Private M_CreatedDate As String
     
        Property CreatedDate() As String
        Get
        Return M_CreatedDate
        End Get
            Set(ByVal Value As String)
            M_CreatedDate = Value
            End Set
        End Property

    Private M_Modifier As Integer
     
        Property Modifier() As Integer
        Get
        Return M_Modifier
        End Get
            Set(ByVal Value As Integer)
            M_Modifier = Value
            End Set
        End Property

    Private M_ModifiedDate As String
     
        Property ModifiedDate() As String
        Get
        Return M_ModifiedDate
        End Get
            Set(ByVal Value As String)
            M_ModifiedDate = Value
            End Set
        End Property

    Private M_Creator As Integer
     
        Property Creator() As Integer
        Get
        Return M_Creator
        End Get
            Set(ByVal Value As Integer)
            M_Creator = Value
            End Set
        End Property

    Private M_BI_StructureType As Integer
     
        Property BI_StructureType() As Integer
        Get
        Return M_BI_StructureType
        End Get
            Set(ByVal Value As Integer)
            M_BI_StructureType = Value
            End Set
        End Property

    ''' <summary>
    ''' Short like the other MW_ fields. An unassigned value reads 0, the same as an explicitly
    ''' stored 0, so the two cannot be told apart here.
    ''' </summary>
    Private M_MW_TaskTemplateNecessary As Short
     
        Property MW_TaskTemplateNecessary() As Short
        Get
        Return M_MW_TaskTemplateNecessary
        End Get
            Set(ByVal Value As Short)
            M_MW_TaskTemplateNecessary = Value
            End Set
        End Property


End Class
