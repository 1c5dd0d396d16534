''' <summary>
''' ستون های جدول ProjectNIDGetConfirmFromMemberCore
''' </summary>
''' <remarks></remarks>
Public Class ProjectNIDGetConfirmFromMemberCore : Inherits BaseDataInfo

    ''' <summary>
    ''' The ID column is created at declaration and then configured in the constructor through the
    ''' getter, which hands back this same instance.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' شناسه سیستمی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ID As ClsColumn
        Get
            Return M_ID
        End Get
        Set(value As ClsColumn)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' This column is labelled "صلاحیت". It is a numeric foreign key shown in the grid, and
    ''' ProjectNIDGetConfirmFromMemberCoreEntity holds it as Short.
    ''' </summary>
    Private M_MW_MemberTask As New ClsColumn
    ''' <summary>
    ''' صلاحیت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MW_MemberTask As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike in ProjectNIDExtraInformation, ProjectNID here is visible and shown in the grid,
    ''' under the label "بنا".
    ''' </summary>
    Private M_ProjectNID As New ClsColumn
    ''' <summary>
    ''' بنا
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ProjectNID As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property

    ''' <summary>
    ''' This is a second numeric foreign key next to ProjectNID. Both Visible and ShowInGrid are
    ''' explicitly False for it, so it stays out of display while still flagged as a key.
    ''' </summary>
    Private M_ProjectNIDCopy As New ClsColumn
    ''' <summary>
    ''' ProjectNIDCopy
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ProjectNIDCopy As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(value As ClsColumn)
            M_ProjectNIDCopy = value
        End Set
    End Property

    ''' <summary>
    ''' A text column labelled "شماره درخواست". The entity stores it as String, so leading zeros and
    ''' non-digit characters are kept.
    ''' </summary>
    Private M_RefNo As New ClsColumn
    ''' <summary>
    ''' شماره درخواست
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RefNo As ClsColumn
        Get
            Return M_RefNo
        End Get
        Set(value As ClsColumn)
            M_RefNo = value
        End Set
    End Property

    ''' <summary>
    ''' A numeric foreign key labelled "علت" and shown in the grid. The entity holds it as Integer,
    ''' which reads 0 until set.
    ''' </summary>
    Private M_BI_GetConfirmFromMemberCoreType As New ClsColumn
    ''' <summary>
    ''' علت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_GetConfirmFromMemberCoreType As ClsColumn
        Get
            Return M_BI_GetConfirmFromMemberCoreType
        End Get
        Set(value As ClsColumn)
            M_BI_GetConfirmFromMemberCoreType = value
        End Set
    End Property

    ''' <summary>
    ''' ColFrsName keeps the trailing space that this summary also has, so the label text is "توضیح
    ''' " with a space at the end.
    ''' </summary>
    Private M_AdminComment As New ClsColumn
    ''' <summary>
    ''' توضیح 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AdminComment As ClsColumn
        Get
            Return M_AdminComment
        End Get
        Set(value As ClsColumn)
            M_AdminComment = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier is a numeric column that is not a foreign key, while Creator is a numeric foreign
    ''' key. Modifier and ModifiedDate are made visible but get no ShowInGrid assignment.
    ''' </summary>
    Private M_Modifier As New ClsColumn
    ''' <summary>
    ''' ویرایشگر
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Modifier As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    ''' <summary>
    ''' تاریخ ویرایش
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ModifiedDate As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    ''' <summary>
    ''' کاربرثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Creator As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    ''' <summary>
    ''' تاریخ ثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CreatedDate As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property


    ''' <summary>
    ''' Each block sets ColEngName to the property name, which also matches the entity property. It
    ''' then sets the Persian label, the visibility and grid flags, the type tag and the foreign-key
    ''' flag. SetSetting runs after all of them.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting replaces this value and leaves ID visible.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With ProjectNIDCopy
            .ColEngName = "ProjectNIDCopy"
            .ColFrsName = "ProjectNIDCopy"
            .Visible = False
            ' ShowInGrid is set to False explicitly here. ID, the other hidden key, also ends with
            ' ShowInGrid False, but only through SetSetting.
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With RefNo
            .ColEngName = "RefNo"
            .ColFrsName = "شماره درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With BI_GetConfirmFromMemberCoreType
            .ColEngName = "BI_GetConfirmFromMemberCoreType"
            .ColFrsName = "علت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With AdminComment
            .ColEngName = "AdminComment"
            .ColFrsName = "توضیح "
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The edit date is tagged "string", like CreatedDate, and the entity keeps both dates as
        ' String without parsing them.
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' SetSetting is kept last so that its ID settings override those from the ID block.
        SetSetting()
    End Sub
    ''' <summary>
    ''' After construction ID has Visible True and ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
