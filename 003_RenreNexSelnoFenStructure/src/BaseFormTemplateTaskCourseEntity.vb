''' <summary>
''' Holds one template, course and task row, stored in dbo.BaseFormTemplateTaskCourse unless TbName
''' is changed. BaseFormTemplate is Decimal to match the template's ID. The course, task and
''' validation keys are Short, and the audit dates stay strings.
''' </summary>
Public Class BaseFormTemplateTaskCourseEntity
    Private M_TbName As String = "dbo.BaseFormTemplateTaskCourse"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set

    End Property

    Public Property ID As Int32
    Public Property BaseFormTemplate As Decimal
    Public Property MW_MemberCourse As Short
    Public Property MW_MemberTask As Short
    Public Property CreatedDate As String
    Public Property Creator As Int32
    Public Property MW_Validation As Short
    Public Property Modifier As Int32
    Public Property ModifiedDate As String

End Class
