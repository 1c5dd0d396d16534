''' <summary>
''' Describes the columns of a tariff-group record as ClsColumn metadata objects, one per field,
''' used through the BaseDataInfo base. Each field initializer creates an empty ClsColumn. The
''' constructor then gives each column its English name, a Persian label in ColFrsName, its
''' visibility, its grid display, a type tag ("numeric" or "string") and a foreign-key flag. Last,
''' SetSetting adjusts the ID column. The properties hand out the same ClsColumn instances this
''' object holds, so a caller who edits a returned column edits this object's metadata. SetSetting
''' must run after the With blocks, because it overwrites values they set.
''' </summary>
Public Class BI_TariffGroupProject
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each field is created by its initializer before the constructor body runs, so every With
    ''' block in New finds a non-null column to configure.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_Description As ClsColumn = New ClsColumn
    Private M_MinFloor As ClsColumn = New ClsColumn
    Private M_MaxFloor As ClsColumn = New ClsColumn
    Private M_MinMetraj As ClsColumn = New ClsColumn
    Private M_MaxMetraj As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn
    Private M_PricePerMeter As ClsColumn = New ClsColumn
    Private M_PricePerInsurance As ClsColumn = New ClsColumn
    Private M_PercentForMetraj As ClsColumn = New ClsColumn
    Private M_MW_MemberTask As ClsColumn = New ClsColumn
    Private M_MW_MemberCourse As ClsColumn = New ClsColumn
    Private M_PercentOfSupp As ClsColumn = New ClsColumn
    Private M_TaxPercent As ClsColumn = New ClsColumn
    Private M_MW_TariffGroupProjectType As ClsColumn = New ClsColumn
    Private M_BI_ActivityTariffDate As ClsColumn = New ClsColumn
    Private M_ActivityTariffDate As ClsColumn = New ClsColumn
    Private M_MW_CraneInclude As ClsColumn = New ClsColumn

    ''' <summary>
    ''' The getter returns the live ClsColumn instance held in the field. The setter swaps in a
    ''' whole new object, and that object carries none of the names or flags New set unless the
    ''' caller sets them again. Every property below follows this same pattern.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ID = value
        End Set
    End Property

    Public Property Description() As ClsColumn
        Get
            Return Me.M_Description
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Description = value
        End Set
    End Property

    Public Property MinFloor() As ClsColumn
        Get
            Return Me.M_MinFloor
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MinFloor = value
        End Set
    End Property

    Public Property MaxFloor() As ClsColumn
        Get
            Return Me.M_MaxFloor
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MaxFloor = value
        End Set
    End Property

    Public Property MinMetraj() As ClsColumn
        Get
            Return Me.M_MinMetraj
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MinMetraj = value
        End Set
    End Property

    Public Property MaxMetraj() As ClsColumn
        Get
            Return Me.M_MaxMetraj
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MaxMetraj = value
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

    Public Property PricePerMeter() As ClsColumn
        Get
            Return Me.M_PricePerMeter
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_PricePerMeter = value
        End Set
    End Property

    Public Property PricePerInsurance() As ClsColumn
        Get
            Return Me.M_PricePerInsurance
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_PricePerInsurance = value
        End Set
    End Property

    Public Property PercentForMetraj() As ClsColumn
        Get
            Return Me.M_PercentForMetraj
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_PercentForMetraj = value
        End Set
    End Property

    Public Property MW_MemberTask() As ClsColumn
        Get
            Return Me.M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberTask = value
        End Set
    End Property

    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return Me.M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberCourse = value
        End Set
    End Property

    Public Property PercentOfSupp() As ClsColumn
        Get
            Return Me.M_PercentOfSupp
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_PercentOfSupp = value
        End Set
    End Property

    Public Property TaxPercent() As ClsColumn
        Get
            Return Me.M_TaxPercent
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_TaxPercent = value
        End Set
    End Property

    Public Property MW_TariffGroupProjectType() As ClsColumn
        Get
            Return Me.M_MW_TariffGroupProjectType
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_TariffGroupProjectType = value
        End Set
    End Property

    Public Property BI_ActivityTariffDate() As ClsColumn
        Get
            Return Me.M_BI_ActivityTariffDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_BI_ActivityTariffDate = value
        End Set
    End Property

    Public Property ActivityTariffDate() As ClsColumn
        Get
            Return Me.M_ActivityTariffDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ActivityTariffDate = value
        End Set
    End Property

    Public Property MW_CraneInclude() As ClsColumn
        Get
            Return Me.M_MW_CraneInclude
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_CraneInclude = value
        End Set
    End Property


    ''' <summary>
    ''' New configures each column in place through its property. ID, Modifier and ModifiedDate
    ''' never get ShowInGrid assigned here, so for those columns it keeps whatever ClsColumn starts
    ''' with, except ID, which SetSetting later sets.
    ''' </summary>
    Public Sub New()

        ' Visible is set to False here, but SetSetting later sets it to True. Traced through both
        ' steps, ID ends with Visible True and ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MinFloor and MaxFloor, like MinMetraj and MaxMetraj, are separate numeric columns.
        ' Nothing in this class ties each pair together or checks that the minimum is not above
        ' the maximum.
        With MinFloor
            .ColEngName = "MinFloor"
            .ColFrsName = "حداقل طبقه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxFloor
            .ColEngName = "MaxFloor"
            .ColFrsName = "حداکثرطبقه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MinMetraj
            .ColEngName = "MinMetraj"
            .ColFrsName = "حداقل متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxMetraj
            .ColEngName = "MaxMetraj"
            .ColFrsName = "حداکثرمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Modifier and ModifiedDate are visible, but they have no ShowInGrid setting. Whether they
        ' appear in a grid therefore depends on ClsColumn's default.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The date columns in this class carry the "string" type tag rather than a date or numeric
        ' one.
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Creator is the only column in this class that still has Visible False once construction
        ' ends, and it is also kept out of the grid.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Each With block is independent, so configuring PricePerInsurance before PricePerMeter
        ' has no effect, even though the fields are declared in the other order.
        With PricePerInsurance
            .ColEngName = "PricePerInsurance"
            .ColFrsName = "درصد بیمه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PricePerMeter
            .ColEngName = "PricePerMeter"
            .ColFrsName = "مبلغ هرمتر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Five columns here are flagged as foreign keys: MW_MemberTask, MW_MemberCourse,
        ' MW_TariffGroupProjectType, MW_CraneInclude and BI_ActivityTariffDate. All five carry the
        ' "numeric" type tag.
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' PercentForMetraj, PercentOfSupp and TaxPercent carry only a numeric type tag. No bounds
        ' on their values are set anywhere in this class.
        With PercentForMetraj
            .ColEngName = "PercentForMetraj"
            .ColFrsName = "درصدسهم سازمان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PercentOfSupp
            .ColEngName = "PercentOfSupp"
            .ColFrsName = "درصد ناظرهماهنگ کننده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With TaxPercent
            .ColEngName = "TaxPercent"
            .ColFrsName = "مالیات ارزش افزوده"
            .Visible = True
            .ShowInGrid = True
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

        With MW_CraneInclude
            .ColEngName = "MW_CraneInclude"
            .ColFrsName = "جرثقیل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' BI_ActivityTariffDate and ActivityTariffDate get the same ColFrsName label. Only this
        ' one is a foreign key and has ShowInGrid True, so a list built from ShowInGrid shows that
        ' label once.
        With BI_ActivityTariffDate
            .ColEngName = "BI_ActivityTariffDate"
            .ColFrsName = "تاریخ فعال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' ActivityTariffDate is visible but kept out of the grid. Unlike BI_ActivityTariffDate, it
        ' is not flagged as a foreign key.
        With ActivityTariffDate
            .ColEngName = "ActivityTariffDate"
            .ColFrsName = "تاریخ فعال"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' This call must stay last in New. If it ran earlier, the ID With block would reset
        ' Visible back to False.
        SetSetting()

    End Sub

    ''' <summary>
    ''' Runs after the general setup and overrides the ID column: it is kept out of the grid but
    ''' marked Visible, and these are the values that remain once construction ends.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub
End Class
