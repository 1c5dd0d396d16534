' Adds an unmapped Extra_Mobile string to TaskUnitMember objects.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Partial Public Class TaskUnitMember
    Public Property Extra_Mobile As String
End Class
