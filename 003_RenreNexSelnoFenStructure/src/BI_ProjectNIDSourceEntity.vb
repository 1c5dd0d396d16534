''' <summary>
''' Plain row holder for dbo.BI_ProjectNIDSource, with a Short ID.
''' </summary>
Public Class BI_ProjectNIDSourceEntity
    Property TbName() As String = "dbo.BI_ProjectNIDSource"
    Public Property ID As Short
    Public Property Description As String
    Public Property EntityCode As String

End Class
