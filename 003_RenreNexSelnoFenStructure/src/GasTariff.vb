''' <summary>
''' Describes the columns of a gas tariff record as metadata. Each property is a ClsColumn, and the
''' constructor fills in its ColEngName, ColFrsName, Visible, ShowInGrid, DefineType and IsForignKey
''' values. The auto-property initializers create every ClsColumn before the constructor body runs,
''' so the With blocks can write to them directly. The constructor calls SetSetting last, and that
''' call overrides part of the ID setup, so the final state depends on this order. Three columns are
''' flagged as foreign keys, the three date columns are typed "string", and all the others are
''' "numeric".
''' </summary>
Public Class GasTariff
    Inherits BaseDataInfo
    Public Property ID As ClsColumn = New ClsColumn
    Public Property ModuleCapacity As ClsColumn = New ClsColumn
    Public Property BI_GasModuleType As ClsColumn = New ClsColumn
    Public Property FromMetraj As ClsColumn = New ClsColumn
    Public Property EndMetraj As ClsColumn = New ClsColumn
    Public Property FromFloor As ClsColumn = New ClsColumn
    Public Property EndFloor As ClsColumn = New ClsColumn
    Public Property ExtraValue As ClsColumn = New ClsColumn
    Public Property Modifier As ClsColumn = New ClsColumn
    Public Property ModifiedDate As ClsColumn = New ClsColumn
    Public Property Creator As ClsColumn = New ClsColumn
    Public Property CreatedDate As ClsColumn = New ClsColumn
    Public Property EffectiveDate As ClsColumn = New ClsColumn
    Public Property BI_City As ClsColumn = New ClsColumn
    Public Property MW_GasTariffType As ClsColumn = New ClsColumn

    Public Sub New()
        ' ID is hidden here, but SetSetting later overrides this. It ends up Visible = True and
        ' ShowInGrid = False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModuleCapacity
            .ColEngName = "ModuleCapacity"
            .ColFrsName = "ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_GasModuleType
            .ColEngName = "BI_GasModuleType"
            .ColFrsName = "نوع کنتور"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' This is one of exactly three foreign-key columns, together with BI_City and
            ' MW_GasTariffType. Every other column sets IsForignKey to False.
            .IsForignKey = True
        End With

        ' FromMetraj/EndMetraj and FromFloor/EndFloor get identical settings (numeric, visible,
        ' shown in grid). Only their names and captions differ.
        With FromMetraj
            .ColEngName = "FromMetraj"
            .ColFrsName = "ازمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With EndMetraj
            .ColEngName = "EndMetraj"
            .ColFrsName = "تامتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FromFloor
            .ColEngName = "FromFloor"
            .ColFrsName = "ازطبقه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EndFloor
            .ColEngName = "EndFloor"
            .ColFrsName = "تاطبقه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ExtraValue
            .ColEngName = "ExtraValue"
            .ColFrsName = "مبلغ ريال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Modifier and Creator never set ShowInGrid, so they keep whatever default ClsColumn
        ' gives. The date columns next to them set it to True explicitly.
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
            .ShowInGrid = True
            ' ModifiedDate, CreatedDate and EffectiveDate are the only columns whose DefineType is
            ' "string". Their values are text, not numbers.
            .DefineType = "string"
            .IsForignKey = False
        End With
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
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EffectiveDate
            .ColEngName = "EffectiveDate"
            .ColFrsName = "تاریخ اعمال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "نمایندگی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_GasTariffType
            .ColEngName = "MW_GasTariffType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This call must stay after every With block. It overwrites the Visible = False set on ID
        ' above, so calling it earlier would leave ID hidden.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Applies final adjustments once all column defaults are in place. Only ID is changed, to
    ''' Visible = True and ShowInGrid = False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
