' Supplies shared helpers: the current date as a Persian calendar string with Latin digits and a
' zero-padded month and day, and the creation of an object from an assembly file by type name.
' Errors from either are rethrown to the caller.
Imports Persia

Public Class Common
    Public Shared Function Today() As String
        Try
            Dim dateParts() As String
            Today = Calendar.ConvertToPersian(Now.Date).Simple
            dateParts = Today.Split("/")
            dateParts(0) = Number.ConvertToLatin(dateParts(0))
            dateParts(1) = Number.ConvertToLatin(dateParts(1))
            dateParts(2) = Number.ConvertToLatin(dateParts(2))
            ' The string parts are compared numerically with 10, so "5" becomes "05"; parts 1402,
            ' 5 and 7 give 1402/05/07.
            Today = dateParts(0) & "/" & IIf(dateParts(1) < 10, "0" & dateParts(1), dateParts(1)) & "/" & IIf(dateParts(2) < 10, "0" & dateParts(2), dateParts(2))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Shared Function CreateInsnatnceObject(ByVal AssemblyFilePath As String, ByVal ObjectName As String) As Object
        Try
            Dim Obj As Object = Nothing
            ' The folder's own separator: under Mono a "\" path loads a second copy of an assembly
            ' already loaded, whose types then don't match the program's.
            Dim loadedAssembly As Reflection.Assembly = Reflection.Assembly.LoadFile(AssemblyFilePath.Replace("\", IO.Path.DirectorySeparatorChar))
            ' Type name lookup ignores case, and an unknown type yields Nothing.
            If Not IsNothing(loadedAssembly) Then Obj = loadedAssembly.CreateInstance(ObjectName, True)
            Return Obj
        Catch ex As Exception
            Throw ex
        End Try

    End Function
End Class
