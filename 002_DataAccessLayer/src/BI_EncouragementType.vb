Partial Public Class BI_EncouragementType
End Class
