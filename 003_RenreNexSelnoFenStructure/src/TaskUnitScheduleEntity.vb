''' <summary>
''' Holds one row of dbo.TaskUnitSchedule as plain typed properties, with no ClsColumn metadata
''' beside it here. Start and end each appear as a string date, a string time and a separate Date
''' field.
''' </summary>
Public Class TaskUnitScheduleEntity
    Public Property TbName As String = "dbo.TaskUnitSchedule"
    Public Property ID As Decimal
    Public Property BI_TaskUnit As Integer
    Public Property ScheduleDate As String
    Public Property StartDate As String
    Public Property StartTime As String
    Public Property EngStartDate As Date
    Public Property EndDate As String
    Public Property EndTime As String
    Public Property EngEndDate As Date
    Public Property Capacity As Integer
    Public Property CreatedDate As String
    Public Property Creator As Integer
    Public Property ModifiedDate As String
    Public Property Modifier As Integer
    Public Property MW_Validation As Short
    Public Property CancelDayDate As String
End Class
