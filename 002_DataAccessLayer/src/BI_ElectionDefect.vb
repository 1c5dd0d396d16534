Partial Public Class BI_ElectionDefect
End Class
