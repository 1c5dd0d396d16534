''' <summary>
''' Describes the columns of a split record tied to a setting, as ClsColumn objects created at
''' construction and configured in New. Apart from ID, every column is Visible and shown in the
''' grid. Description is the only string column and PercentSplit is a plain numeric value.
''' ESISanadSetting, MW_ESISanadSplitType, BI_ProjectReqType and BaseFormTemplate are numeric
''' foreign keys. SetSetting runs after all columns are configured, leaving ID visible but out of
''' the grid.
''' </summary>
Public Class ESISanadSettingSplit
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_ESISanadSetting As New ClsColumn
    Public Property ESISanadSetting As ClsColumn
        Get
            Return M_ESISanadSetting
        End Get
        Set(ByVal value As ClsColumn)
            M_ESISanadSetting = value
        End Set
    End Property

    ''' <summary>
    ''' PercentSplit is numeric and not a foreign key. The matching entity property is a Double, so
    ''' fractional values such as 12.5 fit, and nothing here bounds the value to 0 through 100.
    ''' </summary>
    Private M_PercentSplit As New ClsColumn
    Public Property PercentSplit As ClsColumn
        Get
            Return M_PercentSplit
        End Get
        Set(ByVal value As ClsColumn)
            M_PercentSplit = value
        End Set
    End Property

    Private M_Description As New ClsColumn
    Public Property Description As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Private M_MW_ESISanadSplitType As New ClsColumn
    Public Property MW_ESISanadSplitType As ClsColumn
        Get
            Return M_MW_ESISanadSplitType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ESISanadSplitType = value
        End Set
    End Property

    Private M_BI_ProjectReqType As New ClsColumn
    Public Property BI_ProjectReqType As ClsColumn
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectReqType = value
        End Set
    End Property

    Private M_BaseFormTemplate As New ClsColumn
    Public Property BaseFormTemplate As ClsColumn
        Get
            Return M_BaseFormTemplate
        End Get
        Set(ByVal value As ClsColumn)
            M_BaseFormTemplate = value
        End Set
    End Property

    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ESISanadSetting
            .ColEngName = "ESISanadSetting"
            .ColFrsName = "سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With PercentSplit
            .ColEngName = "PercentSplit"
            .ColFrsName = "درصد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Description carries the same ColFrsName text that ESISanadSettingReq uses for its
        ' ESISanadSetting column, so the two share one display label.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_ESISanadSplitType
            .ColEngName = "MW_ESISanadSplitType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_ProjectReqType
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' BaseFormTemplate is a numeric foreign key here, and ESISanadSettingSplitEntity holds it
        ' as a Decimal rather than an integer type.
        With BaseFormTemplate
            .ColEngName = "BaseFormTemplate"
            .ColFrsName = "قالب نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        SetSetting()
    End Sub

    ''' <summary>
    ''' This runs after every With block in New, so its ID values win: ID.Visible becomes True and
    ''' ID.ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
