''' <summary>
''' Describes, column by column, how a gas usage type tariff record is named, captioned and typed.
''' The constructor fills one ClsColumn per column with its database name, caption, visibility, grid
''' flag, value type and foreign-key flag, then calls SetSetting, whose ID settings win because they
''' run last. Each ClsColumn comes from its property initializer, which in Visual Basic runs before
''' the constructor body, so every With block works on an existing object. Columns whose ShowInGrid
''' is never set here keep whatever default ClsColumn gives them.
''' </summary>
Public Class BI_GasUsageTypeTariff
    Inherits BaseDataInfo

    Public Sub New()


        '-----------------------------------------------------------------------------------ID
        With ID
            ' ID is marked hidden here, but SetSetting later sets Visible back to True, so this
            ' False never survives construction.
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        'This => BI_GasUsageType
        '------------------------------------------------------------------
        With Me.BI_GasUsageType
            ' This is one of three columns flagged as foreign keys; it and MW_GasUsageTariff are
            ' typed numeric, while BI_GasPipeType is typed string.
            .ColEngName = "BI_GasUsageType"
            .ColFrsName = "نحوه مصرف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        '------------------------------------------------------------------
        With EffectiveDate
            .ColEngName = "EffectiveDate"
            .ColFrsName = "تاریخ اعمال"
            .Visible = True
            .ShowInGrid = True
            ' The effective date is typed string rather than as a date, like every date column in
            ' this set.
            .DefineType = "string"
            .IsForignKey = False
        End With

        'This => MW_GasUsageTariff
        '------------------------------------------------------------------
        With MW_GasUsageTariff
            .ColEngName = "MW_GasUsageTariff"
            ' This caption is the same text, trailing space included, as BI_GasPipeType's caption,
            ' so only ColEngName tells the two columns apart.
            .ColFrsName = "نوع "
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        '------------------------------------------------------------------
        With PerUnitForTariff
            .ColEngName = "PerUnitForTariff"
            .ColFrsName = "بازه شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        '------------------------------------------------------------------
        With PerValueForTariff
            .ColEngName = "PerValueForTariff"
            .ColFrsName = "بازه پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        '------------------------------------------------------------------
        With Modifier
            ' All four audit columns (Modifier, ModifiedDate, Creator, CreatedDate) are visible,
            ' but only CreatedDate also sets ShowInGrid.
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        '------------------------------------------------------------------
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        '------------------------------------------------------------------
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        '------------------------------------------------------------------
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        'This => BI_GasPipeType
        '------------------------------------------------------------------
        With Me.BI_GasPipeType
            .ColEngName = "BI_GasPipeType"
            .ColFrsName = "نوع "
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With


        ' This must stay the last step of the constructor because SetSetting overwrites the ID
        ' flags set above; any later code that touched ID would replace that result in turn.
        Me.SetSetting()
    End Sub

    ''' <summary>
    ''' The net result for ID is Visible = True and ShowInGrid = False, whatever its With block set
    ''' before.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

#Region "Attributes"

    ''' <summary>
    ''' Each property starts as a new ClsColumn, so none is Nothing when New runs; assigning a new
    ''' ClsColumn after construction discards the settings made in New.
    ''' </summary>
    Public Property ID As ClsColumn = New ClsColumn
    Public Property BI_GasUsageType As ClsColumn = New ClsColumn
    Public Property EffectiveDate As ClsColumn = New ClsColumn
    Public Property MW_GasUsageTariff As ClsColumn = New ClsColumn
    Public Property PerUnitForTariff As ClsColumn = New ClsColumn
    Public Property PerValueForTariff As ClsColumn = New ClsColumn
    Public Property Modifier As ClsColumn = New ClsColumn
    Public Property ModifiedDate As ClsColumn = New ClsColumn
    Public Property Creator As ClsColumn = New ClsColumn
    Public Property CreatedDate As ClsColumn = New ClsColumn
    Public Property BI_GasPipeType As ClsColumn = New ClsColumn

#End Region



End Class
