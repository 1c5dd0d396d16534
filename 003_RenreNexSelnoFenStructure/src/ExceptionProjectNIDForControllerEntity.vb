''' <summary>
''' Holds one record as typed values for a separate table whose schema-qualified name the
''' constructor stores in TbName. It shares most fields with ExceptionProjectNIDEntity. It has no
''' MW_ExceptionType or FileUrl, and adds MW_MemberTask, MW_MemberCourse, ProjectNIDCopy and
''' BI_ProjectReqType. Every field keeps its type's default, 0 or Nothing, until assigned.
''' </summary>
Public Class ExceptionProjectNIDForControllerEntity
    Private M_TbName As String
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' The default table name is set here and can be changed afterwards through TbName.
    ''' </summary>
    Public Sub New()
        M_TbName = "dbo.ExceptionProjectNIDForController"
    End Sub

    ''' <summary>
    ''' ID is Decimal as in ExceptionProjectNIDEntity. A new instance has ID 0 until assigned, and
    ''' the class itself does not tell that apart from a real key of 0.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_ProjectNID As Decimal
    Public Property ProjectNID As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property

    ''' <summary>
    ''' MW_MemberTask and MW_MemberCourse are Int16 like MW_Validation, so each must fit in -32768
    ''' to 32767.
    ''' </summary>
    Private M_MW_MemberTask As Int16
    Public Property MW_MemberTask As Int16
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Int16)
            M_MW_MemberTask = value
        End Set
    End Property

    Private M_MW_MemberCourse As Int16
    Public Property MW_MemberCourse As Int16
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Int16)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_Modifier As Int32
    Public Property Modifier As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Int32)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Int32
    Public Property Creator As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Int32)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

    Private M_IP As String
    Public Property IP As String
        Get
            Return M_IP
        End Get
        Set(ByVal value As String)
            M_IP = value
        End Set
    End Property

    Private M_MW_Validation As Int16
    Public Property MW_Validation As Int16
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Int16)
            M_MW_Validation = value
        End Set
    End Property

    Private M_UserComment As String
    Public Property UserComment As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As String)
            M_UserComment = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectNIDCopy uses Decimal, the same type as ProjectNID, so a value copied between them
    ''' needs no conversion and cannot overflow.
    ''' </summary>
    Private M_ProjectNIDCopy As Decimal
    Public Property ProjectNIDCopy As Decimal
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNIDCopy = value
        End Set
    End Property

    ''' <summary>
    ''' BI_ProjectReqType is Int32, matching the same-named fields in ESISanadSettingReqEntity and
    ''' ESISanadSettingSplitEntity.
    ''' </summary>
    Private M_BI_ProjectReqType As Int32
    Public Property BI_ProjectReqType As Int32
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As Int32)
            M_BI_ProjectReqType = value
        End Set
    End Property

End Class
