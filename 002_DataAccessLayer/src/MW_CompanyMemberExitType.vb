Partial Public Class MW_CompanyMemberExitType

End Class
