''' <summary>
''' Describes the columns of a project exception record as ClsColumn objects, one per property,
''' created at construction and named, labelled and flagged in New. Besides ID it covers ProjectNID,
''' an exception type, Modifier and Creator with their date strings, an IP string, a validity flag,
''' a user comment, a file path and ProjectNIDCopy. ProjectNID, MW_ExceptionType, Creator,
''' MW_Validation and ProjectNIDCopy are flagged as foreign keys. SetSetting runs last and leaves ID
''' visible but out of the grid.
''' </summary>
Public Class ExceptionProjectNID
    Inherits BaseDataInfo
    ''' <summary>
    ''' Replacing a column through its setter drops the names and flags New assigned. New configures
    ''' only the objects created by the field initializers, not later replacements.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property

    Private M_MW_ExceptionType As New ClsColumn
    Public Property MW_ExceptionType As ClsColumn
        Get
            Return M_MW_ExceptionType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ExceptionType = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Private M_IP As New ClsColumn
    Public Property IP As ClsColumn
        Get
            Return M_IP
        End Get
        Set(ByVal value As ClsColumn)
            M_IP = value
        End Set
    End Property

    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

    Private M_UserComment As New ClsColumn
    Public Property UserComment As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As ClsColumn)
            M_UserComment = value
        End Set
    End Property

    Private M_FileUrl As New ClsColumn
    Public Property FileUrl As ClsColumn
        Get
            Return M_FileUrl
        End Get
        Set(ByVal value As ClsColumn)
            M_FileUrl = value
        End Set
    End Property

    ''' <summary>
    ''' ExceptionProjectNIDForControllerEntity holds a ProjectNIDCopy value as a Decimal, the same
    ''' type as ProjectNID.
    ''' </summary>
    Private M_ProjectNIDCopy As New ClsColumn
    Public Property ProjectNIDCopy As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNIDCopy = value
        End Set
    End Property
    ''' <summary>
    ''' Columns are configured in declaration order and SetSetting comes last, so the ID block's
    ''' Visible = False is only an intermediate value.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ExceptionType
            .ColEngName = "MW_ExceptionType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Modifier and ModifiedDate are Visible but leave ShowInGrid unassigned, so they keep
        ' whatever a new ClsColumn holds. Creator and CreatedDate are explicitly shown in the
        ' grid.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Creator is flagged as a foreign key and shown in the grid here.
        ' ESIGasLimitionPackageCoff configures its Creator column with no foreign-key flag and no
        ' ShowInGrid assignment.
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

        ' IP is a string column shown in the grid, with the same text in ColEngName and
        ' ColFrsName.
        With IP
            .ColEngName = "IP"
            .ColFrsName = "IP"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' FileUrl is a plain string column, and nothing here checks its format.
        With FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "فایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ProjectNIDCopy
            .ColEngName = "ProjectNIDCopy"
            .ColFrsName = "ارجاع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        SetSetting()
    End Sub

    ''' <summary>
    ''' This is the final pass over ID after every column is configured: ID.Visible ends True and
    ''' ID.ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
