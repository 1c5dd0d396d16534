''' <summary>
''' Builds the column metadata for BI_ProjectReqType records on top of BaseDataInfo. Each ClsColumn
''' property is created by its initializer. The constructor then sets its English name, Persian
''' label, visibility, grid flag, value type and foreign-key flag. SetSetting runs at the end and
''' revises the ID settings, so it must stay after the With blocks.
''' </summary>
Public Class BI_ProjectReqType
    Inherits BaseDataInfo
    Property ID As New ClsColumn
    Property Description As New ClsColumn
    Property EntityCode As New ClsColumn
    Property MW_ProjectNIDCalcByUser As New ClsColumn
    Property Modifier As New ClsColumn
    Property ModifiedDate As New ClsColumn
    Property Creator As New ClsColumn
    Property CreatedDate As New ClsColumn
    Property MW_OfficeLevel As New ClsColumn
    Property MW_ESIPlanType As New ClsColumn
    Property MW_ValidationForOffice As New ClsColumn

    Sub New()
        ' ID is hidden here only until SetSetting makes it Visible; it still stays off the grid.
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
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' All four MW_ columns in this class are foreign keys typed "string", unlike the numeric
        ' MW_ keys of BI_ProjectLicType.
        With MW_ProjectNIDCalcByUser
            .ColEngName = "MW_ProjectNIDCalcByUser"
            .ColFrsName = "وضعیت کارشناسی"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        ' The audit columns leave ShowInGrid at ClsColumn's default while staying Visible.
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

        With MW_OfficeLevel
            .ColEngName = "MW_OfficeLevel"
            .ColFrsName = "پیش خوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        With MW_ESIPlanType
            .ColEngName = "MW_ESIPlanType"
            .ColFrsName = "نوع طرح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        With MW_ValidationForOffice
            .ColEngName = "MW_ValidationForOffice"
            .ColFrsName = "الزام مهندس درخواست دفاتر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        ' This runs last so that its ID settings override the first With block.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        With ID
            .ShowInGrid = False
            .Visible = True
        End With
    End Sub


End Class
