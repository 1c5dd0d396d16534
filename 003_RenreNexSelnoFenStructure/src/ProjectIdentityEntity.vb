''' <summary>
''' Holds one row of dbo.ProjectIdentity. ID and ProjectNID are Decimal, the status is Short,
''' Modifier and Creator are Integer, and the serial number and every date are strings, matching the
''' string type tags in ProjectIdentity.
''' </summary>
Public Class ProjectIdentityEntity
    Public Property TbName As String = "dbo.ProjectIdentity"
    Public Property ID As Decimal
    Public Property ProjectNID As Decimal
    Public Property IdentityNo As String
    Public Property Datesurvey As String
    Public Property Datedraft As String
    Public Property DateIden As String
    Public Property DateDeliver As String
    Public Property MW_IdentityStatuse As Short
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
End Class
