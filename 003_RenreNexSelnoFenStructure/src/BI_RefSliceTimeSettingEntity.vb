''' <summary>
''' Row holder for dbo.BI_RefSliceTimeSetting, with TbName giving the table; the MW_ fields and
''' SliceTime are Short, and BI_City is Integer.
''' </summary>
Public Class BI_RefSliceTimeSettingEntity
    Property TbName() As String = "dbo.BI_RefSliceTimeSetting"
    Public Property ID As Integer
    Public Property MW_MemberCourse As Short
    Public Property MW_BaseGroupProjectType As Short
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property SliceTime As Short
    Public Property BI_City As Integer

End Class
