''' <summary>
''' Describes the columns of a log entry recorded against a gas request, using the same pattern as
''' GasRequestCore: property initializers build each ClsColumn, and then SetSetting adjusts ID in
''' the constructor. The GasRequestCore column is the numeric foreign key that ties each log row to
''' its request. Six columns use dotted ColEngName values such as "GasRequestCore.NID", whose part
''' after the dot matches a column name in GasRequestCore rather than a column of the log. The
''' remaining columns hold the entry's step, user, time, comments, tariff, payment, report, file and
''' response details.
''' </summary>
Public Class GasRequestCoreLog : Inherits BaseDataInfo

    ''' <summary>
    ''' As in GasRequestCore, the initializers have already created ID by the time SetSetting runs
    ''' here.
    ''' </summary>
    Public Sub New()
        SetSetting()
    End Sub

    ''' <summary>
    ''' Leaves ID with Visible True, reversing its initializer, and ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = False, .DefineType = "numeric", .IsForignKey = False}

    ''' <summary>
    ''' Visible = False with ShowInGrid = True, the opposite pairing from ID after SetSetting.
    ''' </summary>
    Public Property GasRequestCore As New ClsColumn With {.ColEngName = "GasRequestCore", .ColFrsName = "GasRequestCore", .Visible = False, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = True}
    ''' <summary>
    ''' NID, BuildingNo, MainMetraj, CountFloor, OwnerFullName and UnitCount are the dotted columns,
    ''' and all six are both Visible and ShowInGrid.
    ''' </summary>
    Public Property NID As New ClsColumn With {.ColEngName = "GasRequestCore.NID", .ColFrsName = "کدنوسازی", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property BuildingNo As New ClsColumn With {.ColEngName = "GasRequestCore.BuildingNo", .ColFrsName = "شناسه بنا", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property MainMetraj As New ClsColumn With {.ColEngName = "GasRequestCore.MainMetraj", .ColFrsName = "متراژ", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property CountFloor As New ClsColumn With {.ColEngName = "GasRequestCore.CountFloor", .ColFrsName = "طبقه", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property OwnerFullName As New ClsColumn With {.ColEngName = "GasRequestCore.OwnerFullName", .ColFrsName = "مالک", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    Public Property UnitCount As New ClsColumn With {.ColEngName = "GasRequestCore.UnitCount", .ColFrsName = "واحد", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}

    ''' <summary>
    ''' MW_GasRequestStep is a numeric foreign key that is Visible but excluded from the grid with
    ''' ShowInGrid = False.
    ''' </summary>
    Public Property MW_GasRequestStep As New ClsColumn With {.ColEngName = "MW_GasRequestStep", .ColFrsName = "وضعیت", .Visible = True, .ShowInGrid = False, .DefineType = "numeric", .IsForignKey = True}
    Public Property UserFullName As New ClsColumn With {.ColEngName = "UserFullName", .ColFrsName = "کاربرثبت", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    ''' <summary>
    ''' UserRoleName sets Visible = False and leaves ShowInGrid at ClsColumn's default.
    ''' </summary>
    Public Property UserRoleName As New ClsColumn With {.ColEngName = "UserRoleName", .ColFrsName = "UserRoleName", .Visible = False, .DefineType = "string", .IsForignKey = False}
    Public Property LogDateTime As New ClsColumn With {.ColEngName = "LogDateTime", .ColFrsName = "زمان ثبت", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    ''' <summary>
    ''' AdminComment, UserComment and ReportComment are the three free-text comment columns, and
    ''' each has both Visible and ShowInGrid False.
    ''' </summary>
    Public Property AdminComment As New ClsColumn With {.ColEngName = "AdminComment", .ColFrsName = "توضیح کارشناس", .Visible = False, .ShowInGrid = False, .DefineType = "string", .IsForignKey = False}
    Public Property IP As New ClsColumn With {.ColEngName = "IP", .ColFrsName = "IP", .Visible = True, .DefineType = "string", .IsForignKey = False}
    ''' <summary>
    ''' GasTariff and GasModule are numeric foreign keys with Visible = False and no ShowInGrid
    ''' setting.
    ''' </summary>
    Public Property GasTariff As New ClsColumn With {.ColEngName = "GasTariff", .ColFrsName = "GasTariff", .Visible = False, .DefineType = "numeric", .IsForignKey = True}
    ''' <summary>
    ''' FinalPayValue is numeric and shown in both places, with the same label as PayValueMoney in
    ''' GasRequestCore.
    ''' </summary>
    Public Property FinalPayValue As New ClsColumn With {.ColEngName = "FinalPayValue", .ColFrsName = "مبلغ", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = False}
    Public Property UserComment As New ClsColumn With {.ColEngName = "UserComment", .ColFrsName = "توضیح متقاضی", .Visible = False, .ShowInGrid = False, .DefineType = "string", .IsForignKey = False}
    Public Property BI_GasReport As New ClsColumn With {.ColEngName = "BI_GasReport", .ColFrsName = "نوع گزارش", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = True}
    Public Property ReportComment As New ClsColumn With {.ColEngName = "ReportComment", .ColFrsName = "گزارش", .Visible = False, .ShowInGrid = False, .DefineType = "string", .IsForignKey = False}
    Public Property GasModule As New ClsColumn With {.ColEngName = "GasModule", .ColFrsName = "GasModule", .Visible = False, .DefineType = "numeric", .IsForignKey = True}
    ''' <summary>
    ''' FileUrl is typed "string" and is both Visible and ShowInGrid.
    ''' </summary>
    Public Property FileUrl As New ClsColumn With {.ColEngName = "FileUrl", .ColFrsName = "فایل", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
    Public Property BI_GasResponseType As New ClsColumn With {.ColEngName = "BI_GasResponseType", .ColFrsName = "نوع کارشناسی", .Visible = True, .ShowInGrid = True, .DefineType = "numeric", .IsForignKey = True}
    ''' <summary>
    ''' ResponseDateTime, like LogDateTime, is typed "string", so both times are described as text.
    ''' </summary>
    Public Property ResponseDateTime As New ClsColumn With {.ColEngName = "ResponseDateTime", .ColFrsName = "تاریخ و زمان پاسخ", .Visible = True, .ShowInGrid = True, .DefineType = "string", .IsForignKey = False}
End Class
