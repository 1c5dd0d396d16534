Option Compare Text
Imports DataAccessLayer
Partial Public Class MemberCoreFormLayer
    Inherits ObjectLayer(Of MemberCoreForm)
    Implements IDisposable
    Public Sub New()
        ' With no user id supplied, the base layer is given 0.
        MyBase.New(0, "MemberCoreForm")

    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreForm")

    End Sub
    ''' <summary>
    ''' In this overload the user id goes last, after i and the entity name.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreForm", PUserID)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean = False ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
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
        ' Keeps any finalizer that a derived class adds from running after Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
