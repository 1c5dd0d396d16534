''' <summary>
''' Row holder for dbo.BI_Province, with BI_Country held as Short.
''' </summary>
Public Class BI_ProvinceEntity

    Property TbName() As String = "dbo.BI_Province"
    Public Property ID As Integer
    Public Property Description As String
    Public Property EntityCode As String
    Public Property BI_Country As Short

End Class
