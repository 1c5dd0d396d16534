''' <summary>
''' DB طراحی شده برای  جدول 
''' </summary>
''' <remarks></remarks>
Public Class ProjectNIDGetConfirmFromMemberCoreEntity

    ''' <summary>
    ''' One row of dbo.ProjectNIDGetConfirmFromMemberCore. It holds two Decimal project keys,
    ''' ProjectNID and ProjectNIDCopy. The column-setting class marks both as foreign keys and hides
    ''' only ProjectNIDCopy.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNIDGetConfirmFromMemberCore"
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
    ''' MW_MemberTask is Short, with a range of -32768 to 32767, while the BI_ type code below is
    ''' Integer.
    ''' </summary>
    Private M_MW_MemberTask As Short
    ''' <summary>
    ''' MW_MemberTask
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(value As Short)
            M_MW_MemberTask = value
        End Set
    End Property

    Private M_ProjectNID As Decimal
    ''' <summary>
    ''' ProjectNID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(value As Decimal)
            M_ProjectNID = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectNIDCopy is a separate field, and setting ProjectNID never changes it.
    ''' </summary>
    Private M_ProjectNIDCopy As Decimal
    ''' <summary>
    ''' ProjectNIDCopy
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ProjectNIDCopy() As Decimal
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(value As Decimal)
            M_ProjectNIDCopy = value
        End Set
    End Property

    ''' <summary>
    ''' RefNo is free text. No length or format is checked, and it is Nothing until set.
    ''' </summary>
    Private M_RefNo As String
    ''' <summary>
    ''' شماره درخواست
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RefNo() As String
        Get
            Return M_RefNo
        End Get
        Set(value As String)
            M_RefNo = value
        End Set
    End Property

    Private M_BI_GetConfirmFromMemberCoreType As Integer
    ''' <summary>
    ''' BI_GetConfirmFromMemberCoreType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_GetConfirmFromMemberCoreType() As Integer
        Get
            Return M_BI_GetConfirmFromMemberCoreType
        End Get
        Set(value As Integer)
            M_BI_GetConfirmFromMemberCoreType = value
        End Set
    End Property

    ''' <summary>
    ''' AdminComment may be Nothing. No length limit is applied here.
    ''' </summary>
    Private M_AdminComment As String
    ''' <summary>
    ''' AdminComment
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AdminComment() As String
        Get
            Return M_AdminComment
        End Get
        Set(value As String)
            M_AdminComment = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Integer and default to 0. The dates are strings and default to
    ''' Nothing, so an untouched row has user 0 and no dates.
    ''' </summary>
    Private M_Modifier As Integer
    ''' <summary>
    ''' ویرایشگر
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
    ''' تاریخ ویرایش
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

    Private M_CreatedDate As String
    ''' <summary>
    ''' تاریخ ثبت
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


End Class
