' Adds one extra string property to the partial MemberCoreConfirmToPay class.
Imports SelnoFen.Enum

Partial Public Class MemberCoreConfirmToPay

    ''' <summary>
    ''' Auto-property; holds Nothing until a caller assigns it.
    ''' </summary>
    Public Property Extra_MemberCoreActivityRequet As String
End Class
