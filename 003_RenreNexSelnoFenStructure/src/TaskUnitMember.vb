''' <summary>
''' Declares the row type for dbo.TaskUnitMember and the property half of a partial metadata class
''' whose constructor is in TaskUnitMember_Child. The row's sixteen properties and the metadata's
''' sixteen ClsColumn properties share the same names one for one.
''' </summary>
Public Class TaskUnitMemberEntity
    Public Property TbName As String = "dbo.TaskUnitMember"
    ''' <summary>
    ''' ID, TaskUnitSchedule and MemberCore are Decimal while BI_TaskUnit is Integer, so moving
    ''' values between these keys needs a conversion.
    ''' </summary>
    Public Property ID As Decimal
    Public Property TaskUnitSchedule As Decimal
    Public Property BI_TaskUnit As Integer
    Public Property MemberCore As Decimal
    Public Property TakenDate As String
    Public Property TakenTime As String
    ''' <summary>
    ''' Most dates and times here are strings; EndTakenDate alone is a Date, whose default when
    ''' never assigned is DateTime.MinValue.
    ''' </summary>
    Public Property EndTakenDate As Date
    Public Property ScheduleNo As Integer
    Public Property CreatedDate As String
    Public Property Creator As Integer
    Public Property ModifiedDate As String
    Public Property Modifier As Integer
    Public Property MW_Validation As Short
    Public Property CancelDateTime As String
    Public Property PrintDateTime As String
    Public Property ReportComment As String
End Class

Partial Public Class TaskUnitMember
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each As New gives the instance its own ClsColumn, created before the constructor in the
    ''' _Child file configures it.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property TaskUnitSchedule As New ClsColumn
    Public Property BI_TaskUnit As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property TakenDate As New ClsColumn
    Public Property TakenTime As New ClsColumn
    Public Property EndTakenDate As New ClsColumn
    Public Property ScheduleNo As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property MW_Validation As New ClsColumn
    Public Property CancelDateTime As New ClsColumn
    Public Property PrintDateTime As New ClsColumn
    Public Property ReportComment As New ClsColumn

End Class
