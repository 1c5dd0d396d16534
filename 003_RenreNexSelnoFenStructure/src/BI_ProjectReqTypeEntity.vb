''' <summary>
''' Plain row holder for dbo.BI_ProjectReqType. It carries only ID, code, description and audit
''' fields, and none of the MW_ columns.
''' </summary>
Public Class BI_ProjectReqTypeEntity

    Property TbName() As String = "dbo.BI_ProjectReqType"
    Public Property ID As Integer
    Public Property Description As String
    Public Property EntityCode As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String

End Class
