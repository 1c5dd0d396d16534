''' <summary>
''' Holds one print-parameter row in dbo.BaseTemplatePrintParam, or in whatever table TbName is set
''' to. ID is Decimal, the course key is Short and the request type is Int32.
''' </summary>
Public Class BaseTemplatePrintParamEntity
    Private M_TbName As String = "dbo.BaseTemplatePrintParam"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set

    End Property

    Public Property ID As Decimal
    Public Property MW_MemberCourse As Short
    Public Property BI_ProjectReqType As Int32
    Public Property Description As String

End Class
