''' <summary>
''' Carries one row of the disjunction member capacity table as plain properties, with TbName
''' defaulting to "disjunction.DisjunctionMemberCoreCapcity". TotalCap and LeftCap are Integer, and
''' ID is Decimal, the same type DisjunctionCoreEntity uses for DisjunctionMemberCoreCapcity.
''' </summary>
Public Class DisjunctionMemberCoreCapcityEntity

    Public Property TbName() As String = "disjunction.DisjunctionMemberCoreCapcity"
    Public Property ID() As Decimal
    Public Property MemberCoreSpecialization() As Decimal
    Public Property MemberCore() As Decimal
    Public Property TotalCap() As Integer
    Public Property LeftCap() As Integer
    Public Property BI_DisjunctionMemberDegree() As Integer
    Public Property Modifier() As Integer
    Public Property ModifiedDate() As String
    Public Property Creator() As Integer
    Public Property CreatedDate() As String
    Public Property BI_ValidationComment() As Integer
    Public Property MW_Validation() As Short
End Class
