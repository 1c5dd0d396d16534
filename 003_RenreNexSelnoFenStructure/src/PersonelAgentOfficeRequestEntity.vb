''' <summary>
''' Holds one row of dbo.PersonelAgentOfficeRequest. Decimal keys mirror the numeric columns,
''' Integer holds user IDs, and dates are strings.
''' </summary>
Public Class PersonelAgentOfficeRequestEntity
    Public Property TbName As String = "dbo.PersonelAgentOfficeRequest"
    Public Property ID As Decimal
    Public Property PersonelAgent As Decimal
    Public Property District As Decimal
    Public Property CreatedDate As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
End Class
