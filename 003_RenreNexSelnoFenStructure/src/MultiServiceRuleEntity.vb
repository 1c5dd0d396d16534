''' <summary>
''' Holds one row of the dbo.MultiServiceRule table as plain properties. TbName defaults to that
''' table name, and the creation and modification dates are kept as strings.
''' </summary>
Public Class MultiServiceRuleEntity
    Public Property TbName As String = "dbo.MultiServiceRule"
    Public Property ID As Int32
    Public Property BI_EsRegion As Int32
    Public Property MW_BaseGroupProjectType As Int16
    Public Property MW_MemberCourseSource As Int16
    Public Property MW_MemberCourse As Int16
    Public Property MW_MemberDegree As Int16
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String

End Class
