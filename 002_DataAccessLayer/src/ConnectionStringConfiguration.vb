' Builds a SQL Server connection string from a Linq.Dat file in the application folder and keeps
' it in shared state. ConnectionString returns Nothing until Crack succeeds or a value is
' assigned.
Imports System.Data.SqlClient
Imports System.IO

Public Class ConnectionStringConfiguration
    Private Shared ConnStr As String
    Public Shared Property ConnectionString() As String
        Get
            Return ConnStr
        End Get
        Set(ByVal value As String)
            ConnStr = value
        End Set
    End Property
    Shared Function Crack() As Boolean
        Try
            Dim FilePath As String = My.Application.Info.DirectoryPath & "\Linq.Dat"
            If File.Exists(FilePath) = True Then
                ' Line feeds are dropped: the values are split at the carriage return only.
                Dim fileText As String = My.Computer.FileSystem.ReadAllText(FilePath).Replace(ControlChars.Lf, "")
                Dim Builder As New SqlConnectionStringBuilder
                ' Server, database, user and password must be the first four lines, in that order;
                ' extra lines are ignored.
                Builder.DataSource = fileText.Split(ControlChars.NewLine)(0)
                Builder.InitialCatalog = fileText.Split(ControlChars.NewLine)(1)
                Builder.UserID = fileText.Split(ControlChars.NewLine)(2)
                Builder.Password = fileText.Split(ControlChars.NewLine)(3)
                ' Quotes the builder may add around values are kept.
                ConnStr = Builder.ConnectionString

                Return True
            Else
                Return False
            End If
        Catch ex As Exception

            ' A file with fewer than four lines fails here, and ConnStr keeps its previous value.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True whatever the current state.
    ''' </summary>
    Public Function SecurityCheckLevel() As Boolean
        Return True
    End Function
End Class
