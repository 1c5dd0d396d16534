''' <summary>
''' Holds one row of dbo.PrerequireBaseFormTemplate, with the two template IDs stored as Decimal.
''' </summary>
Public Class PrerequireBaseFormTemplateEntity
    Public Property TbName As String = "dbo.PrerequireBaseFormTemplate"
    Public Property ID As Decimal
    Public Property BaseFormTemplate As Decimal
    Public Property PreBaseFormTemplate As Decimal
End Class
