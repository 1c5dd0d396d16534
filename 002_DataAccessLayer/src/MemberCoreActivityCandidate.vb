' Adds one auto-implemented string property, Extra_IssuDate, to this partial class.
Partial Public Class MemberCoreActivityCandidate
    Public Property Extra_IssuDate() As String
    
End Class
