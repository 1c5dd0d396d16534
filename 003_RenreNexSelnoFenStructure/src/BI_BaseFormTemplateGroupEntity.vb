''' <summary>
''' Holds one template-group row with an Int32 ID and audit fields, keeping dates as strings. TbName
''' defaults to dbo.BI_BaseFormTemplateGroup, and callers may overwrite it.
''' </summary>
Public Class BI_BaseFormTemplateGroupEntity
    Private M_TbName As String = "dbo.BI_BaseFormTemplateGroup"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set

    End Property

    Public Property ID As Int32
    Public Property Description As String
    Public Property EntityCode As String
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String

End Class
