''' <summary>
''' Holds one license type row, with TbName preset to the schema-qualified table name, Modifier and
''' Creator as Integer, and dates kept as String.
''' </summary>
Public Class BI_LicenseTypeEntity
    Public Property TbName As String = "dbo.BI_LicenseType"
    Public Property ID As Integer
    Public Property Description As String
    Public Property EntityCode As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String

End Class
