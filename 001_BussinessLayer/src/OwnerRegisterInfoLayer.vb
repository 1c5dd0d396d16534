Option Compare Text

Public Class OwnerRegisterInfoLayer


    Inherits ObjectLayer(Of DataAccessLayer.OwnerRegisterInfo)
    Implements IDisposable

    Private disposedValue As Boolean = False        ' To detect redundant calls


    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            MyBase.Save(Action)
        Catch ex As Exception
            ' Bare Throw rethrows the same exception with its original stack trace, so failures
            ' from the base save reach the caller unchanged.
            Throw
        End Try
    End Sub


    Public Sub New()
        ' Passes 0 in the slot where the single-argument constructor passes the caller's user ID.
        MyBase.New(0, "OwnerRegisterInfo")

    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "OwnerRegisterInfo")

    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        ' Here the user ID moves to the third argument and i takes the first.
        MyBase.New(i, "OwnerRegisterInfo", PUserID)

    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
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
