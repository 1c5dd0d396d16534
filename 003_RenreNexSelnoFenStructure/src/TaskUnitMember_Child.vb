' Fills in the metadata for each of the sixteen TaskUnitMember columns and then calls SetSetting,
' which runs last and so decides the final ID flags. TaskUnitSchedule, MemberCore and
' MW_Validation are foreign keys that start hidden. BI_TaskUnit is the only other foreign key and
' the only column this constructor explicitly puts in the grid.
Partial Public Class TaskUnitMember
    Inherits BaseDataInfo

    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting overrides this, leaving ID with Visible True and ShowInGrid False.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With TaskUnitSchedule
            .ColEngName = "TaskUnitSchedule"
            .ColFrsName = "TaskUnitSchedule"
            ' TaskUnitSchedule, MemberCore and MW_Validation keep Visible False to the end, since
            ' SetSetting touches only ID.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_TaskUnit
            .ColEngName = "BI_TaskUnit"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' TakenDate and TakenTime are held as two separate string columns, the same split as
        ' StartDate and StartTime in TaskUnitScheduleEntity.
        With TakenDate
            .ColEngName = "TakenDate"
            .ColFrsName = "TakenDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With TakenTime
            .ColEngName = "TakenTime"
            .ColFrsName = "TakenTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndTakenDate
            .ColEngName = "EndTakenDate"
            .ColFrsName = "EndTakenDate"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ScheduleNo
            .ColEngName = "ScheduleNo"
            .ColFrsName = "ScheduleNo"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The audit and status columns from here on leave ShowInGrid unset, so only ID and
        ' BI_TaskUnit get an explicit grid flag in this class.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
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

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' CancelDateTime, PrintDateTime and ReportComment are visible string columns that reuse
        ' the English name as display label, and, like TakenDate, they are String in
        ' TaskUnitMemberEntity.
        With CancelDateTime
            .ColEngName = "CancelDateTime"
            .ColFrsName = "CancelDateTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With PrintDateTime
            .ColEngName = "PrintDateTime"
            .ColFrsName = "PrintDateTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ReportComment
            .ColEngName = "ReportComment"
            .ColFrsName = "ReportComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        SetSetting()
    End Sub

    ''' <summary>
    ''' Runs after every With block, so the ID flags set here are the final ones.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
