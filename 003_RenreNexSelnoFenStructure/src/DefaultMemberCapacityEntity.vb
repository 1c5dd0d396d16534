''' <summary>
''' Holds one row of the default member capacity table as plain typed values. It has no logic beyond
''' getting and setting fields. TbName carries the dbo-qualified table name next to the data. Each
''' other property reads and writes exactly one private field. Unassigned numbers start at 0 and
''' unassigned strings start at Nothing.
''' </summary>
Public Class DefaultMemberCapacityEntity
    ''' <summary>
    ''' Each new instance starts with this table name. The setter accepts any string without
    ''' checking it, and the change affects only that instance.
    ''' </summary>
    Private M_TbName As String = "dbo.DefaultMemberCapacity"
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    ''' <summary>
    ''' The degree, course, task and ESI type codes are Short, so each can hold only -32768 to
    ''' 32767. BI_City is a full Integer.
    ''' </summary>
    Private M_MW_MemberDegree As Short
    Private M_BI_City As Integer
    Private M_MW_MemberCourse As Short
    Private M_MW_MemberTask As Short
    Private M_MW_ESIType As Short
    ''' <summary>
    ''' Both date bounds are kept as text with no parsing or format check. Nothing here ties
    ''' FromDate to ToDate, so a reversed range is stored as given.
    ''' </summary>
    Private M_FromDate As String
    Private M_ToDate As String
    Private M_DefaultCapacity As Short
    ''' <summary>
    ''' DefaultTaskCount is the only Double here, so it can hold a fraction such as 2.5, while
    ''' DefaultCapacity is a whole Short.
    ''' </summary>
    Private M_DefaultTaskCount As Double
    Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(value As Integer)
            M_ID = value
        End Set
    End Property

    Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As Short)
            M_MW_MemberDegree = value
        End Set
    End Property
    Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
        End Set
    End Property
    Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property
    Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            M_MW_MemberTask = value
        End Set
    End Property
    Property MW_ESIType() As Short
        Get
            Return M_MW_ESIType
        End Get
        Set(ByVal value As Short)
            M_MW_ESIType = value
        End Set
    End Property
    Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property
    Property ToDate() As String
        Get
            Return M_ToDate
        End Get
        Set(ByVal value As String)
            M_ToDate = value
        End Set
    End Property
    Property DefaultCapacity() As Short
        Get
            Return M_DefaultCapacity
        End Get
        Set(ByVal value As Short)
            M_DefaultCapacity = value
        End Set
    End Property
    Property DefaultTaskCount() As Double
        Get
            Return M_DefaultTaskCount
        End Get
        Set(ByVal value As Double)
            M_DefaultTaskCount = value
        End Set
    End Property

End Class
