' Maps a field name, case-insensitively, to its entity: "creator" and "modifier" give "UserAgent",
' and any other name gives an empty string.
Imports RenreNex.SelnoFenStructure
Namespace Global.RenreNex
Public Class CustomizationField
    Public Shared Function GetEntityInDataBase(ByVal PFieldName As String) As String
        Try
            ' A Nothing name throws inside the Try, the Catch swallows it, and the function
            ' returns Nothing.
            If PFieldName.ToLower = "creator" Or PFieldName.ToLower = "modifier" Then
                Return "UserAgent"
            Else
                Return ""
            End If
        Catch ex As Exception
        End Try
    End Function
End Class
End Namespace
