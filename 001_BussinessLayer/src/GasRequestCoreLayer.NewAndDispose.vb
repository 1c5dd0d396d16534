Imports System.Data.Linq
Imports System.Data.SqlClient
Imports DataAccessLayer
Imports System.Linq.Expressions

Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of GasRequestCore)
    Implements IDisposable

    Private IsAdvanced As Boolean = False

    Public Sub New()
        ' Passes 0 in the same position where the user-only constructor passes PUserID.
        MyBase.New(0, "GasRequestCore")
    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "GasRequestCore")
    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        ' The base overload takes the index first and the user ID last, unlike the user-only
        ' constructor, where the ID comes first.
        MyBase.New(i, "GasRequestCore", PUserID)
    End Sub

    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' Set on every call, so later Dispose calls skip the cleanup branch.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
