' Holds one formula's title, two names and a dictionary of expressions; the dictionary starts
' empty and IsNew starts False.
Imports System.Data.Linq.Mapping
Public Class FormolaModel
    Public Sub New()
        FormulaExpression = New Dictionary(Of String, String)
        IsNew = False
    End Sub
    Public Property IsNew As Boolean
    Public Property Title As String
    Public Property FormulaEngName As String
    Public Property FormulaFrsName As String
    Public Property FormulaExpression As Dictionary(Of String, String)
End Class
