''' <summary>
''' Holds one form-template row in typed properties, stored in dbo.BaseFormTemplate unless TbName is
''' reassigned. ID is Decimal, and the small type keys are Short, holding up to 32767.
''' BI_BaseFormTemplateGroup is Int32, the same type as the ID of BI_BaseFormTemplateGroupEntity.
''' </summary>
Public Class BaseFormTemplateEntity
    Private M_TbName As String = "dbo.BaseFormTemplate"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set

    End Property

    Public Property ID As Decimal
    Public Property Description As String
    Public Property EntityCode As String
    Public Property MW_BaseFormType As Short
    Public Property HTMLForm As String
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String
    Public Property BI_BaseFormTemplateGroup As Int32
    Public Property MW_BaseFormUploadTemplate As Short
    Public Property MW_Validation As Short
    Public Property FileUrl As String

End Class
