''' <summary>
''' Plain record for one row of the request log; TbName carries the table it is written to and can
''' be changed per instance.
''' </summary>
Public Class GasRequestCoreLogEntity
    Public Property TbName As String = "dbo.GasRequestCoreLog"
    Public Property ID As Decimal 'ID
    Public Property GasRequestCore As Decimal 'GasRequestCore
    Public Property MW_GasRequestStep As Short 'GasRequestStep
    Public Property UserFullName As String 'کاربرثبت
    Public Property UserRoleName As String 'UserRoleName
    Public Property LogDateTime As String 'زمان ثبت
    Public Property AdminComment As String 'توضیح کارشناس
    Public Property IP As String 'IP
    Public Property GasTariff As Decimal 'GasTariff
    ''' <summary>
    ''' FinalPayValue is an Integer here, while the other money and key values are Decimal.
    ''' </summary>
    Public Property FinalPayValue As Integer 'مبلغ
    Public Property UserComment As String 'توضیح متقاضی
    Public Property BI_GasReport As Short 'نوع گزارش
    Public Property ReportComment As String 'گزارش
    Public Property GasModule As Decimal 'GasModule
    Public Property FileUrl As String 'فایل
    Public Property BI_GasResponseType As Short 'نوع کارشناسی
    Public Property ResponseDateTime As String 'تاریخ و زمان پاسخ
End Class
