''' <summary>
''' Describes the columns of a BI_ProjectLicType record on top of BaseDataInfo. Each property is a
''' ClsColumn. The constructor gives each one its English column name, Persian label, visibility,
''' grid flag, value type and foreign-key flag. The property initializers create every ClsColumn
''' before the constructor body runs, so the With blocks only set values on existing objects.
''' SetSetting runs last and overrides part of the ID setup. BI_City and the seven MW_ columns are
''' the only columns flagged as foreign keys.
''' </summary>
Public Class BI_ProjectLicType
    Inherits BaseDataInfo
    Property ID As New ClsColumn
    Property Description As New ClsColumn
    Property BI_City As New ClsColumn
    Property EntityCode As New ClsColumn
    Property MW_ProjectLicCalcType As New ClsColumn
    Property PercentProject As New ClsColumn
    Property MW_ProjectCalcGroupType As New ClsColumn
    Property MW_ProjectTaskByMetraj As New ClsColumn
    Property Modifier As New ClsColumn
    Property ModifiedDate As New ClsColumn
    Property Creator As New ClsColumn
    Property CreatedDate As New ClsColumn
    Property MaxMetrajForScore As New ClsColumn
    Property MaxMetraj As New ClsColumn
    Property MW_ProjectLicTaskType As New ClsColumn
    Property PercentProjectS As New ClsColumn
    Property PercentProjectD As New ClsColumn
    Property PercentProjectEffS As New ClsColumn
    Property PercentProjectEffD As New ClsColumn
    Property MW_ESIOwneType As New ClsColumn
    Property MW_LicTypeS As New ClsColumn
    Property MW_LicTypeD As New ClsColumn
    Property MaxES As New ClsColumn
    Property MaxED As New ClsColumn
    Property MaxOwner As New ClsColumn



    Sub New()
        ' ID starts hidden here, but SetSetting later makes it Visible while keeping ShowInGrid
        ' False, so the settings from SetSetting are the ones that remain.
        With ID
            .ColEngName = "ID"
            ' ID's label is the same as its English name, unlike the Persian labels of the other
            ' columns.
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' BI_City is the only foreign key in this class typed as "string"; the MW_ foreign keys
        ' below use "numeric".
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_ProjectLicCalcType
            .ColEngName = "MW_ProjectLicCalcType"
            .ColFrsName = "نحوه محاسبه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' PercentProject is a plain numeric value, not a foreign key.
        With PercentProject
            .ColEngName = "PercentProject"
            .ColFrsName = "مقدارکسرمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxMetraj
            .ColEngName = "MaxMetraj"
            .ColFrsName = "حداکثر متراز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_ProjectCalcGroupType
            .ColEngName = "MW_ProjectCalcGroupType"
            .ColFrsName = "نحوه محاسبه گروه بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ProjectTaskByMetraj
            .ColEngName = "MW_ProjectTaskByMetraj"
            .ColFrsName = "نحوه محاسبه تعداد کار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ProjectLicTaskType
            .ColEngName = "MW_ProjectLicTaskType"
            .ColFrsName = "محاسبه تعدادکار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The S/D pairs (PercentProjectS/D, PercentProjectEffS/D, MW_LicTypeS/D) are configured
        ' identically except for their names and labels.
        With PercentProjectS
            .ColEngName = "PercentProjectS"
            .ColFrsName = "درصد اعمالی نظارت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PercentProjectD
            .ColEngName = "PercentProjectD"
            .ColFrsName = "درصداعمالی طراحی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PercentProjectEffS
            .ColEngName = "PercentProjectEffS"
            .ColFrsName = "درصد مالی نظارت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PercentProjectEffD
            .ColEngName = "PercentProjectEffD"
            .ColFrsName = "درصد مالی طراحی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' MW_ESIOwneType keeps its spelling as it stands because ColEngName must match the stored
        ' column name exactly.
        With MW_ESIOwneType
            .ColEngName = "MW_ESIOwneType"
            .ColFrsName = "نحوه محاسبه سهم سازمان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_LicTypeS
            .ColEngName = "MW_LicTypeS"
            .ColFrsName = "نحوه  تعرفه نظارت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_LicTypeD
            .ColEngName = "MW_LicTypeD"
            .ColFrsName = "نحوه  تعرفه طرااحی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' MaxED is configured before MaxES, the reverse of their declaration order; both are
        ' numeric and not foreign keys.
        With MaxED
            .ColEngName = "MaxED"
            .ColFrsName = "سقف مهندس طراح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxES
            .ColEngName = "MaxES"
            .ColFrsName = "سقف مهندس ناظر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxOwner
            .ColEngName = "MaxOwner"
            .ColFrsName = "سقف مالک  "
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The four audit columns (Modifier, ModifiedDate, Creator, CreatedDate) never set
        ' ShowInGrid, so they keep ClsColumn's default while being Visible. The dates are typed
        ' "string" and the user references "numeric".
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


        ' MaxMetrajForScore is the only Max column typed "string"; MaxMetraj, MaxES, MaxED and
        ' MaxOwner are all "numeric".
        With MaxMetrajForScore
            .ColEngName = "MaxMetrajForScore"
            .ColFrsName = "حداکثرمتراژ امتیاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This must stay the last call in the constructor. It overwrites the ID settings made in
        ' the first With block, and calling it earlier would let that block hide ID again.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Holds the final per-column overrides. It touches only ID, leaving it Visible but out of the
    ''' grid.
    ''' </summary>
    Private Sub SetSetting()
        With ID
            .ShowInGrid = False
            .Visible = True
        End With
    End Sub


End Class
