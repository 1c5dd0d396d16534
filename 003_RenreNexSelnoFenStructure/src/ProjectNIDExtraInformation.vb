''' <summary>
''' ستون های جدول ProjectNIDExtraInformation
''' </summary>
''' <remarks></remarks>
Public Class ProjectNIDExtraInformation : Inherits BaseDataInfo

    ''' <summary>
    ''' The backing field is created with New where it is declared. So ID already holds a column
    ''' object before the constructor runs, and the constructor's With ID block configures this same
    ''' instance through the getter.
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
            ' The getter returns the stored object itself, which is why settings made through ID
            ' in the constructor stay on M_ID. A caller that later assigns a different ClsColumn
            ' through the setter replaces all of those settings at once.
            Return M_ID
        End Get
        Set(value As ClsColumn)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' NID is the one text identifier in this column set: the constructor gives it DefineType
    ''' "string", while ID and ProjectNID get "numeric".
    ''' </summary>
    Private M_NID As New ClsColumn
    ''' <summary>
    ''' کدنوسازی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NID As ClsColumn
        Get
            Return M_NID
        End Get
        Set(value As ClsColumn)
            M_NID = value
        End Set
    End Property
    ''' <summary>
    ''' ProjectNID has no summary. The constructor marks it as a hidden numeric foreign key, and
    ''' ProjectNIDExtraInformationEntity holds it as Decimal, the same type it uses for ID.
    ''' </summary>
    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property
    Private M_CommentDate As New ClsColumn
    ''' <summary>
    ''' تاریخ ثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CommentDate As ClsColumn
        Get
            Return M_CommentDate
        End Get
        Set(value As ClsColumn)
            M_CommentDate = value
        End Set
    End Property
    Private M_Comment As New ClsColumn
    ''' <summary>
    ''' توضیح
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Comment As ClsColumn
        Get
            Return M_Comment
        End Get
        Set(value As ClsColumn)
            M_Comment = value
        End Set
    End Property
    ''' <summary>
    ''' NextDate is configured like CommentDate, as a visible grid column typed "string". Dates in
    ''' this column set are therefore tagged as text rather than as date values.
    ''' </summary>
    Private M_NextDate As New ClsColumn
    ''' <summary>
    ''' تاریخ مراجعه بعدی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NextDate As ClsColumn
        Get
            Return M_NextDate
        End Get
        Set(value As ClsColumn)
            M_NextDate = value
        End Set
    End Property
    ''' <summary>
    ''' The constructor makes this a numeric foreign key shown in the grid under the label "علت
    ''' ثبت". The entity stores it as Integer, whereas ID and ProjectNID are Decimal there.
    ''' </summary>
    Private M_BI_NIDExtraInformationType As New ClsColumn
    ''' <summary>
    ''' علت ثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BI_NIDExtraInformationType As ClsColumn
        Get
            Return M_BI_NIDExtraInformationType
        End Get
        Set(value As ClsColumn)
            M_BI_NIDExtraInformationType = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor makes CreatedDate, Modifier and ModifiedDate visible but never assigns
    ''' ShowInGrid to them. Their grid flag keeps whatever value a new ClsColumn starts with.
    ''' </summary>
    Private M_CreatedDate As New ClsColumn
    ''' <summary>
    ''' CreatedDate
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

    Private M_Modifier As New ClsColumn
    ''' <summary>
    ''' Modifier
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
    ''' ModifiedDate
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

    ''' <summary>
    ''' Of the four audit columns, Creator is the only one marked as a foreign key and the only one
    ''' explicitly put in the grid.
    ''' </summary>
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

    ''' <summary>
    ''' Each With block gives ColEngName the same text as the property name, which is also the
    ''' property name on ProjectNIDExtraInformationEntity, and gives ColFrsName the Persian display
    ''' label. It then sets visibility, grid display where given, a type tag of "numeric" or
    ''' "string", and the foreign-key flag. The blocks run in a different order from the field
    ''' declarations, but each one touches only its own column.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False does not last: SetSetting, called at the end of the constructor, sets
            ' ID.Visible back to True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With NID
            .ColEngName = "NID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
  ' Unlike the visible columns, this hidden key gets no ShowInGrid assignment, so it keeps the
  ' ClsColumn default for that flag.
  With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "ProjectNID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
  With NextDate
            .ColEngName = "NextDate"
            .ColFrsName = "تاریخ مراجعه بعدی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CommentDate
            .ColEngName = "CommentDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

With Comment
            .ColEngName = "Comment"
            .ColFrsName = "توضیح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.BI_NIDExtraInformationType
            .ColEngName = "BI_NIDExtraInformationType"
            .ColFrsName = "علت ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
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


        ' This call must stay last. SetSetting overrides values the ID block set; if it ran
        ' earlier, the ID block would put Visible back to False.
        SetSetting()
    End Sub
    ''' <summary>
    ''' After construction ID always ends with Visible True and ShowInGrid False, whatever the ID
    ''' block above assigned.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
