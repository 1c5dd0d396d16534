''' <summary>
''' Describes the columns of a task-unit schedule record as ClsColumn objects on a BaseDataInfo
''' subclass, with one property per column. Each ClsColumn is created by its property initializer
''' before the Sub New body runs, so the constructor only has to fill in metadata: ColEngName,
''' ColFrsName, Visible, ShowInGrid, DefineType and IsForignKey. SetSetting is the constructor's
''' last step, and for ID its values replace what the ID block set. Other code reaches this metadata
''' only through the public properties.
''' </summary>
Public Class TaskUnitSchedule
    Inherits BaseDataInfo

    ''' <summary>
    ''' This runs after every column block, so ID ends with Visible True and ShowInGrid False even
    ''' though the ID block set Visible to False. If the call were moved earlier, the ID block's
    ''' value would win.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

    ''' <summary>
    ''' Each property holds column metadata, not a row value. Each has a public setter, so outside
    ''' code can replace the ClsColumn instance after construction.
    ''' </summary>
    Property ID As New ClsColumn
    Property BI_TaskUnit As New ClsColumn
    Property ScheduleDate As New ClsColumn
    Property StartTime As New ClsColumn
    Property EndTime As New ClsColumn
    Property StartDateTime As New ClsColumn
    Property EngStartDate As New ClsColumn
    Property EndDateTime As New ClsColumn
    Property EngEndDate As New ClsColumn
    Property Capacity As New ClsColumn
    Property MW_Validation As New ClsColumn
    Property CancelDayDate As New ClsColumn
    Property AqCapacity As New ClsColumn
    Property CreatedDate As New ClsColumn
    Property Creator As New ClsColumn
    Property ModifiedDate As New ClsColumn
    Property Modifier As New ClsColumn


    ''' <summary>
    ''' The With blocks touch only their own column, so their order, which differs from the
    ''' declaration order, does not change the result. ShowInGrid is never assigned for EndTime,
    ''' EngStartDate, EngEndDate, Creator, ModifiedDate or Modifier, so those keep whatever a new
    ''' ClsColumn starts with.
    ''' </summary>
    Sub New()


        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_TaskUnit
            .ColEngName = "BI_TaskUnit"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' IsForignKey is True only for BI_TaskUnit and MW_Validation in this class.
            .IsForignKey = True
        End With
        With Me.ScheduleDate
            .ColEngName = "ScheduleDate"
            .ColFrsName = "تاریخ نوبت"
            .Visible = True
            .ShowInGrid = True
            ' ScheduleDate and the other time and date columns are typed "string", while the
            ' hidden EngStartDate and EngEndDate columns are "numeric".
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.StartTime
            .ColEngName = "StartTime"
            .ColFrsName = "ساعت شروع "
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EndTime
            .ColEngName = "EndTime"
            .ColFrsName = "ساعت پایان "
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.StartDateTime
            .ColEngName = "StartDateTime"
            .ColFrsName = "شروع اخذ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EndDateTime
            .ColEngName = "EndDateTime"
            .ColFrsName = "پایان اخذ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.CancelDayDate
            .ColEngName = "CancelDayDate"
            .ColFrsName = "تاریخ مهلت لغو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.AqCapacity
            .ColEngName = "AqCapacity"
            .ColFrsName = "تعدادرزرو"
            .Visible = True
            .ShowInGrid = True
            ' AqCapacity is typed "string" while Capacity, configured next, is "numeric", so
            ' comparing the two needs a conversion.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Capacity
            .ColEngName = "Capacity"
            .ColFrsName = "ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.EngStartDate
            .ColEngName = "EngStartDate"
            .ColFrsName = "EngStartDate"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.EngEndDate
            .ColEngName = "EngEndDate"
            .ColFrsName = "EngEndDate"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True

        End With
        SetSetting()
    End Sub
End Class
