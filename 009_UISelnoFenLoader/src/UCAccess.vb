Public Partial Class UCAccess

End Class
