''' <summary>
''' Plain property bag for one row of the table named in TbName, with no logic. Key and link columns
''' are Decimal, user columns are Integer, and dates are strings.
''' </summary>
Public Class MemberCoreActivityAgentEntity

    Public Property TbName() As String = "dbo.MemberCoreActivityAgent"

    Public Property ID() As Decimal

    Public Property ProjectNID() As Decimal

    Public Property MemberCoreActivity() As Decimal

    Public Property MemberCore() As Decimal

    Public Property RefCode() As String

    Public Property Modifier() As Integer

    Public Property ModifiedDate() As String

    Public Property Creator() As Integer

    Public Property CreatedDate() As String

    Public Property Comment() As String

End Class
