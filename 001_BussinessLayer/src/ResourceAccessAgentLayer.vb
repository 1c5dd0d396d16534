Option Compare Text
Option Strict Off
Imports DataAccessLayer
Imports System.Data.SqlClient
Imports System.Linq.Dynamic
Public Class ResourceAccessAgentLayer
    Inherits ObjectLayer(Of ResourceAccessAgent)
    Implements IDisposable
    Private disposedValue As Boolean = False        ' To detect redundant calls
    Private Sub SetOnChild()
    End Sub
    ''' <summary>
    ''' Any exception from the base save is caught and rethrown, so a failed save is
    ''' reported to the caller and can be told apart from a successful one.
    ''' </summary>
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub New()
        MyBase.New(0, "ResourceAccessAgent")
    End Sub
    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "ResourceAccessAgent")
    End Sub
    ''' <summary>
    ''' The record index comes first here, while the single-argument constructor passes only the
    ''' user ID.
    ''' </summary>
    Public Sub New(i As Integer, PUserID As Integer)
        MyBase.New(i, "ResourceAccessAgent", PUserID)
    End Sub
    ' IDisposable

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
