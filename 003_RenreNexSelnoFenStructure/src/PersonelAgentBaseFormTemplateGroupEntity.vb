''' <summary>
''' Holds one row of dbo.PersonelAgentBaseFormTemplateGroup, the table named by TbName. Keys are
''' Decimal to fit the numeric columns, user IDs are Integer, and dates are kept as strings.
''' </summary>
Public Class PersonelAgentBaseFormTemplateGroupEntity
    Public Property TbName As String = "dbo.PersonelAgentBaseFormTemplateGroup"
    Public Property ID As Decimal
    Public Property PersonelAgent As Decimal
    Public Property BI_BaseFormTemplateGroup As Decimal
    Public Property BaseFormTemplate As Decimal
    Public Property CreatedDate As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
End Class
