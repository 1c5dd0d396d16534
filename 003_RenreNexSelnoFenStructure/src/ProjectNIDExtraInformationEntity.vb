''' <summary>
''' DB طراحی شده برای  جدول 
''' </summary>
''' <remarks></remarks>
Public Class ProjectNIDExtraInformationEntity

    ''' <summary>
    ''' The default table name includes the dbo schema. The public setter lets any instance replace
    ''' it, and nothing in this class checks the new value.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNIDExtraInformation"
    ''' <summary>
    ''' نام جدول
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' ID is Decimal, like ProjectNID, while the lookup and user fields below are Integer. An
    ''' entity whose ID was never set reads 0.
    ''' </summary>
    Private M_ID As Decimal
    ''' <summary>
    ''' شناسه سیستمی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(value As Decimal)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' String fields start as Nothing, so a new entity has no NID until one is assigned. The setter
    ''' accepts any text, including an empty string.
    ''' </summary>
    Private M_NID As String
    ''' <summary>
    ''' کدنوسازی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NID() As String
        Get
            Return M_NID
        End Get
        Set(value As String)
            M_NID = value
        End Set
    End Property
    ''' <summary>
    ''' This holds the value of the column that ProjectNIDExtraInformation marks as a hidden numeric
    ''' foreign key. It reads 0 until set.
    ''' </summary>
    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(value As Decimal)
            M_ProjectNID = value
        End Set
    End Property

        ''' <summary>
        ''' CommentDate, CreatedDate and ModifiedDate are plain strings, matching the "string"
        ''' DefineType their columns get. No date parsing or validation happens in this class.
        ''' </summary>
        Private M_CommentDate As String
    ''' <summary>
    ''' تاریخ ثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CommentDate() As String
        Get
            Return M_CommentDate
        End Get
        Set(value As String)
            M_CommentDate = value
        End Set
    End Property
    ''' <summary>
    ''' The comment text is stored exactly as given, with no length limit or trimming applied here.
    ''' </summary>
    Private M_Comment As String
    ''' <summary>
    ''' توضیح
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(value As String)
            M_Comment = value
        End Set
    End Property

    ''' <summary>
    ''' This is the Integer counterpart of the column labelled "علت ثبت", which the column class
    ''' marks as a numeric foreign key. It reads 0 until set, so an unset value and a stored 0 look
    ''' the same.
    ''' </summary>
    Private M_BI_NIDExtraInformationType As Integer
    ''' <summary>
    ''' علت ثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_NIDExtraInformationType() As Integer
        Get
            Return M_BI_NIDExtraInformationType
        End Get
        Set(value As Integer)
            M_BI_NIDExtraInformationType = value
        End Set
    End Property

    Private M_CreatedDate As String
    ''' <summary>
    ''' CreatedDate
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(value As String)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Integer user references. An unset value reads 0, the same as an
    ''' explicit 0.
    ''' </summary>
    Private M_Modifier As Integer
    ''' <summary>
    ''' Modifier
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(value As Integer)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    ''' <summary>
    ''' ModifiedDate
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Integer
    ''' <summary>
    ''' کاربرثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(value As Integer)
            M_Creator = value
        End Set
    End Property


End Class
