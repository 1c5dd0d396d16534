Partial Public Class OwnerRequestAgent
End Class
