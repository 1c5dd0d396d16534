''' <summary>
''' Represents the tariff-group "other" table in two forms. BI_TariffGroupProjectOtherEntity holds
''' typed values for one row plus a settable table name. BI_TariffGroupProjectOther describes the
''' same columns as ClsColumn metadata through BaseDataInfo. The metadata class works like the
''' tariff-group one: field initializers create each column, New labels and flags them, and
''' SetSetting then overrides the ID column. The two classes do not match one to one: the metadata
''' also lists BI_EsRegion, which has no entity property, and only the entity has TbName.
''' </summary>
Public Class BI_TariffGroupProjectOtherEntity


    ''' <summary>
    ''' Starts as the schema-qualified table name, and callers can replace it on each instance.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_TariffGroupProjectOther"
    Public Property TbName() As String
        Get
            Return Me.M_TbName
        End Get
        Set(ByVal value As String)
            Me.M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' Integer fields start at 0 and string fields start at Nothing until they are assigned, so an
    ''' entity that was never filled has ID 0.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As Integer)
            Me.M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the parent tariff group's key as an Integer. It corresponds to the
    ''' BI_TariffGroupProject column that the metadata class flags as a foreign key.
    ''' </summary>
    Private M_BI_TariffGroupProject As Integer
    Public Property BI_TariffGroupProject() As Integer
        Get
            Return Me.M_BI_TariffGroupProject
        End Get
        Set(ByVal value As Integer)
            Me.M_BI_TariffGroupProject = value
        End Set
    End Property

    ''' <summary>
    ''' PricePerMeter and PercentOfValue are Integer, so they hold only whole amounts and whole
    ''' percentages.
    ''' </summary>
    Private M_PricePerMeter As Integer
    Public Property PricePerMeter() As Integer
        Get
            Return Me.M_PricePerMeter
        End Get
        Set(ByVal value As Integer)
            Me.M_PricePerMeter = value
        End Set
    End Property

    Private M_PercentOfValue As Integer
    Public Property PercentOfValue() As Integer
        Get
            Return Me.M_PercentOfValue
        End Get
        Set(ByVal value As Integer)
            Me.M_PercentOfValue = value
        End Set
    End Property

    ''' <summary>
    ''' BI_City is Decimal, while the other key-like fields here are Integer.
    ''' </summary>
    Private M_BI_City As Decimal
    Public Property BI_City() As Decimal
        Get
            Return Me.M_BI_City
        End Get
        Set(ByVal value As Decimal)
            Me.M_BI_City = value
        End Set
    End Property


    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As Integer)
            Me.M_Modifier = value
        End Set
    End Property


    ''' <summary>
    ''' Dates are kept as plain strings, and this class does no parsing or checking of their format.
    ''' </summary>
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As String)
            Me.M_ModifiedDate = value
        End Set
    End Property


    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return Me.M_Creator
        End Get
        Set(ByVal value As Integer)
            Me.M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return Me.M_CreatedDate
        End Get
        Set(ByVal value As String)
            Me.M_CreatedDate = value
        End Set
    End Property


End Class

''' <summary>
''' Column metadata for the same table, following the constructor-then-SetSetting order described
''' above.
''' </summary>
Public Class BI_TariffGroupProjectOther
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each field is created by its initializer before New runs, so every With block in New has a
    ''' non-null column to configure.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_BI_TariffGroupProject As ClsColumn = New ClsColumn
    Private M_PricePerMeter As ClsColumn = New ClsColumn
    Private M_PercentOfValue As ClsColumn = New ClsColumn
    Private M_BI_City As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn
    Private M_BI_EsRegion As ClsColumn = New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ID = value
        End Set
    End Property

    Public Property BI_TariffGroupProject() As ClsColumn
        Get
            Return Me.M_BI_TariffGroupProject
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_BI_TariffGroupProject = value
        End Set
    End Property


    Public Property PricePerMeter() As ClsColumn
        Get
            Return Me.M_PricePerMeter
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_PricePerMeter = value
        End Set
    End Property


    Public Property PercentOfValue() As ClsColumn
        Get
            Return Me.M_PercentOfValue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_PercentOfValue = value
        End Set
    End Property


    Public Property BI_City() As ClsColumn
        Get
            Return Me.M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_BI_City = value
        End Set
    End Property


    Public Property Modifier() As ClsColumn
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Modifier = value
        End Set
    End Property


    Public Property ModifiedDate() As ClsColumn
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ModifiedDate = value
        End Set
    End Property


    Public Property Creator() As ClsColumn
        Get
            Return Me.M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Creator = value
        End Set
    End Property

    Public Property CreatedDate() As ClsColumn
        Get
            Return Me.M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_CreatedDate = value
        End Set
    End Property

    Public Property BI_EsRegion() As ClsColumn
        Get
            Return Me.M_BI_EsRegion
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_BI_EsRegion = value
        End Set
    End Property

    ''' <summary>
    ''' ShowInGrid is never assigned for ID (until SetSetting), Modifier, ModifiedDate, Creator or
    ''' CreatedDate. Apart from ID, those columns keep ClsColumn's default for grid display.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' This is one of three foreign-key columns here, together with BI_City and BI_EsRegion.
        ' The first two carry the "numeric" tag.
        With BI_TariffGroupProject
            .ColEngName = "BI_TariffGroupProject"
            .ColFrsName = "گروه تعرفه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With PricePerMeter
            .ColEngName = "PricePerMeter"
            .ColFrsName = "مبلغ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With PercentOfValue
            .ColEngName = "PercentOfValue"
            .ColFrsName = "درصد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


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


        ' Here Creator is left Visible, whereas in BI_TariffGroupProject it ends hidden.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' BI_EsRegion is the only foreign-key column in this class tagged "string" instead of
        ' "numeric".
        With BI_EsRegion
            .ColEngName = "BI_EsRegion"
            .ColFrsName = "محدوده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        ' This call must stay last in New. If it ran earlier, the ID With block would set Visible
        ' back to False.
        SetSetting()

    End Sub

    ''' <summary>
    ''' Traced through New and then this method, ID goes from Visible False to Visible True, and its
    ''' ShowInGrid ends as False.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub
End Class
