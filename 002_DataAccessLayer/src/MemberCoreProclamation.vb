' Extends the partial MemberCoreProclamation class with one writable string property.
Imports System
Partial Public Class MemberCoreProclamation

    ''' <summary>
    ''' Auto-implemented, so it stays Nothing until assigned.
    ''' </summary>
    Property Extra_FileUrlOwner As String

End Class
