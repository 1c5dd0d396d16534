' Keeps a shared connection string and runs one SQL text command, returning the first column of
' the first row. ConnectionString must be set before ExecuteScaller is called, and each call opens
' and disposes its own connection.
Imports RenreNex.SelnoFenStructure
Imports System.Data.SqlClient
Namespace Global.RenreNex
Public Class Common
    Public Shared ConnectionString As String
    Public Shared AllDifineDataInfoComleted As Boolean = False
    Public Shared Function ExecuteScaller(ByVal Pstr As String) As Object
        Try
            Dim Result As Object = Nothing
            Using con As New SqlConnection(ConnectionString)
                Dim objCommand As New SqlCommand
                objCommand.Connection = con
                objCommand.CommandText = Pstr
                Try
                    con.Open()
                    ' ExecuteScalar returns Nothing when the query yields no rows.
                    Result = objCommand.ExecuteScalar()
                    con.Close()
                Catch ex As Exception
                    ' Closes the connection before rethrowing, so a failed command leaves no open
                    ' connection behind.
                    If con.State <> ConnectionState.Closed Then con.Close()
                    Throw ex
                End Try
            End Using
            Return Result

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
End Namespace
