Partial Public Class ESIReportTypeMember
   
End Class
