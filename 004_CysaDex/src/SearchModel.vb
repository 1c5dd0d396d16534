''' <summary>
''' Exposes the inherited advanced-search base through public methods that return field lists, table
''' data, foreign-key checks and selected fields, each forwarding to a base member and rethrowing
''' any exception.
''' </summary>
Public Class SearchModel
    Inherits SearchEngin.BaseAdvancedSearch

    Public Sub New(ByVal FullNameSvrObject As String)
        MyBase.New(FullNameSvrObject)

    End Sub

    Public Function FindFields() As DataTable
        Try
            Return Me.GetAllFields()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function FindFieldsForReport() As DataTable
        Try
            Return Me.GetAllFieldsForReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function FindCIData(ByVal PField As String) As DataTable
        Try
            Return Me.FindData(PField)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function FindAllData(ByVal PField As String) As DataTable
        Try
            Return Me.FindData(PField)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only the text after the last dot goes to the base check, so "Orders.CustomerId" becomes
    ''' "CustomerId"; a value without a dot goes through unchanged, and Nothing throws before the
    ''' base is reached.
    ''' </summary>
    Public Overloads Function IsForiegnKey(ByVal PVal As String) As Boolean
        Try
            Return MyBase.IsForiegnKey(PVal.Split("."c)(PVal.Split("."c).Length - 1))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Trims the input to its last dot-separated part, as IsForiegnKey does.
    ''' </summary>
    Public Overloads Function GetSelectedField(ByVal PVal As String) As String
        Try
            Return MyBase.GetSelectedField(PVal.Split("."c)(PVal.Split("."c).Length - 1))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
