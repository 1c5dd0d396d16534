''' <summary>
''' Holds one row of dbo.OtherMemberCoreActivity as plain typed properties with no logic of their
''' own, next to the column metadata in OtherMemberCoreActivity. Keys and foreign keys are Decimal,
''' MW_ lookup codes are Short, user ids and capacity are Integer, and every date is a String kept
''' exactly as assigned, without parsing. A new instance reads zero in each numeric property and
''' Nothing in each String until a caller assigns them.
''' </summary>
Public Class OtherMemberCoreActivityEntity
    ''' <summary>
    ''' Default schema-qualified table name. The setter lets a caller point the same entity at
    ''' another name, and nothing here checks the value.
    ''' </summary>
    Private M_TbName As String = "dbo.OtherMemberCoreActivity"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property




    ''' <summary>
    ''' Decimal, matching the "numeric" tag of the ID column. It reads zero until assigned, so an
    ''' unassigned ID cannot be told apart from an explicit zero.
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

    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property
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
    ''' The only non-date String column. It matches the "string" tag that OtherMemberCoreActivity
    ''' gives RefNo.
    ''' </summary>
    Private M_RefNo As String
    Public Property RefNo() As String
        Get
            Return M_RefNo
        End Get
        Set(ByVal Value As String)
            M_RefNo = Value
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
    ''' MW_ lookup codes are Short, so they cannot hold values outside -32768 to 32767.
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
    Private M_MW_MemberDegree As Short
    Public Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberDegree = Value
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
    ''' <summary>
    ''' Capacity is a whole-number Integer, while the task coefficient below is Decimal and can
    ''' carry a fraction.
    ''' </summary>
    Private M_ProjectCapacity As Integer
    Public Property ProjectCapacity() As Integer
        Get
            Return M_ProjectCapacity
        End Get
        Set(ByVal Value As Integer)
            M_ProjectCapacity = Value
        End Set
    End Property
    Private M_ProjectTaskCoff As Decimal
    Public Property ProjectTaskCoff() As Decimal
        Get
            Return M_ProjectTaskCoff
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectTaskCoff = Value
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
    ''' <summary>
    ''' Decimal, like the other foreign-key properties, even though its metadata column is hidden.
    ''' </summary>
    Private M_MemberCoreSpecialization As Decimal
    Public Property MemberCoreSpecialization() As Decimal
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreSpecialization = Value
        End Set
    End Property
    Private M_MW_Activitystatuse As Short
    Public Property MW_Activitystatuse() As Short
        Get
            Return M_MW_Activitystatuse
        End Get
        Set(ByVal Value As Short)
            M_MW_Activitystatuse = Value
        End Set
    End Property
    ''' <summary>
    ''' The last property. There is no FreeDate or NID here, although OtherMemberCoreActivity
    ''' describes both columns.
    ''' </summary>
    Private M_ActivityDate As String
    Public Property ActivityDate() As String
        Get
            Return M_ActivityDate
        End Get
        Set(ByVal Value As String)
            M_ActivityDate = Value
        End Set
    End Property

End Class
