''' <summary>
''' Plain property bag for one rule row: course, task and degree codes as Short, plus From/To bounds
''' for metraj and floor as Decimal pairs. Nothing here checks the bounds.
''' </summary>
Public Class MemberCoreActivityAgentRuleEntity

    Public Property TbName() As String = "dbo.MemberCoreActivityAgentRule"

    Public Property ID() As Decimal

    Public Property MW_MemberCourse() As Short

    Public Property MW_MemberTask() As Short

    Public Property MW_MemberDegree() As Short

    Public Property FromMetraj() As Decimal

    Public Property ToMetraj() As Decimal

    Public Property FromFloor() As Decimal

    Public Property ToFloor() As Decimal

End Class
