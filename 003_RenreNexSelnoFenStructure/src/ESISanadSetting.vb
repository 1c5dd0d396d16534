''' <summary>
''' Describes the columns of a setting record as ClsColumn objects, one per property, created at
''' construction and then named, labelled and flagged in New. Every column except ID and the two
''' dates is a numeric foreign key, and FromDate and EndDate are string columns shown in the grid.
''' ESISanadSettingEntity carries the same property names as typed values, and ESISanadSettingReq
''' and ESISanadSettingSplit each hold an ESISanadSetting foreign-key column. SetSetting runs last
''' and leaves ID visible but out of the grid.
''' </summary>
Public Class ESISanadSetting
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

    ''' <summary>
    ''' The matching property in ESISanadSettingEntity is Int16, so a value for this column must fit
    ''' in -32768 to 32767 to be stored there. The same holds for the other MW_ columns.
    ''' </summary>
    Private M_MW_TariffGroupProjectType As New ClsColumn
    Public Property MW_TariffGroupProjectType As ClsColumn
        Get
            Return M_MW_TariffGroupProjectType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_TariffGroupProjectType = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a new ClsColumn through a setter discards the labels and flags configured in New,
    ''' so a replacement column must be set up by whoever supplies it.
    ''' </summary>
    Private M_MW_ESISettingPayer As New ClsColumn
    Public Property MW_ESISettingPayer As ClsColumn
        Get
            Return M_MW_ESISettingPayer
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ESISettingPayer = value
        End Set
    End Property

    Private M_MW_ESISettingCalcType As New ClsColumn
    Public Property MW_ESISettingCalcType As ClsColumn
        Get
            Return M_MW_ESISettingCalcType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ESISettingCalcType = value
        End Set
    End Property

    Private M_MW_ESISettingNextSanadType As New ClsColumn
    Public Property MW_ESISettingNextSanadType As ClsColumn
        Get
            Return M_MW_ESISettingNextSanadType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ESISettingNextSanadType = value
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

    Private M_FromDate As New ClsColumn
    Public Property FromDate As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = value
        End Set
    End Property

    Private M_EndDate As New ClsColumn
    Public Property EndDate As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property


    ''' <summary>
    ''' Columns are set up in declaration order. ColEngName strings repeat the property names, so
    ''' renaming a property leaves the column name unchanged unless the string is edited as well.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_TariffGroupProjectType
            .ColEngName = "MW_TariffGroupProjectType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ESISettingPayer
            .ColEngName = "MW_ESISettingPayer"
            .ColFrsName = "پرداخت کننده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ESISettingCalcType
            .ColEngName = "MW_ESISettingCalcType"
            .ColFrsName = "نحوه محاسبه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ESISettingNextSanadType
            .ColEngName = "MW_ESISettingNextSanadType"
            .ColFrsName = "اسناد آتی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The from and end dates are string columns, matching the String properties of
        ' ESISanadSettingEntity, and no ordering between them is enforced here.
        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "از تاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "تا تاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        SetSetting()
    End Sub

    ''' <summary>
    ''' New calls this last, so it overrides the Visible = False set for ID earlier. The final state
    ''' is ID.Visible True and ID.ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
