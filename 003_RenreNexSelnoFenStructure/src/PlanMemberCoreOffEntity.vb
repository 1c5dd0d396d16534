''' <summary>
''' Holds one row of dbo.PlanMemberCoreOff, with the period and member keys as Decimal and the
''' off-range and created dates as strings.
''' </summary>
Public Class PlanMemberCoreOffEntity
    Public Property TbName As String = "dbo.PlanMemberCoreOff"
    Public Property ID As Decimal
    Public Property BI_PlanRefStartDate As Decimal
    Public Property MemberCore As Decimal
    Public Property FromOffDate As String
    Public Property EndOffDate As String
    Public Property CreatedDate As String
End Class
