''' <summary>
''' Pairs a plain typed row for dbo.TaskTemplateByProjectReqType with a partial class holding one
''' ClsColumn of metadata per column. The metadata constructor is in the _Child file. The metadata
''' also declares ProjectNID, which the row class has no property for.
''' </summary>
Public Class TaskTemplateByProjectReqTypeEntity
    Public Property TbName As String = "dbo.TaskTemplateByProjectReqType"
    Public Property ID As Integer
    Public Property BI_ProjectReqType As Integer
    Public Property MW_MemberTask As Short
    Public Property MW_MemberCourse As Short
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
End Class

Partial Public Class TaskTemplateByProjectReqType
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    Public Property BI_ProjectReqType As New ClsColumn
    Public Property ProjectNID As New ClsColumn
    Public Property MW_MemberTask As New ClsColumn
    Public Property MW_MemberCourse As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn

End Class
