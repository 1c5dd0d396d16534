' Configures the metadata columns declared in the other half of this partial class. The
' constructor sets each ClsColumn's names, visibility, grid flag, type tag and foreign-key flag,
' then calls SetSetting last. ProjectNID, BI_ProjectReqType, MW_MemberTask and MW_MemberCourse are
' the foreign-key columns.
Partial Public Class TaskTemplateByProjectReqType
    Inherits BaseDataInfo

    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' ProjectNID is set up as a visible foreign-key grid column even though
        ' TaskTemplateByProjectReqTypeEntity has no property of that name.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_ProjectReqType
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "سلاحیت"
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

        ' Modifier and ModifiedDate leave ShowInGrid unset, while Creator and CreatedDate below
        ' set it True, so only the creation pair is explicitly put in the grid.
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
            .ShowInGrid = True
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

        SetSetting()
    End Sub

    ''' <summary>
    ''' Called last from Sub New, so ID ends up with Visible True and ShowInGrid False despite the
    ''' Visible False set at the top.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
