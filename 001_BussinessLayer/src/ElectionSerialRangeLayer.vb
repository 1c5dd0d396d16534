Imports DataAccessLayer

''' <summary>
''' Has no rules of its own, so saves go straight to ObjectLayer. ElectionSerialDetailLayer reads
''' these rows to link each serial to its range.
''' </summary>
Public Class ElectionSerialRangeLayer
    Inherits ObjectLayer(Of ElectionSerialRange)
    Implements IDisposable

    Public Sub New()
        MyBase.New(0, "ElectionSerialRange")
    End Sub
    Public Sub New(PUserID As Integer)
        MyBase.New(PUserID, "ElectionSerialRange")
    End Sub

    Public Sub New(i As Integer, PUserID As Integer)
        MyBase.New(i, "ElectionSerialRange", PUserID)
    End Sub


#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Nothing is released here. The flag only makes repeated calls do nothing.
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
#End Region

End Class
