Partial Public Class BI_GroupProjectType
End Class
