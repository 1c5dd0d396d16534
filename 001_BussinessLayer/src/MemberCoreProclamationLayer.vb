Option Compare Text
Imports BussinessLayer.GeneralObject
Imports DataAccessLayer
''' <summary>
''' There is no Save override, so inserts, updates and deletes all go through the base layer
''' unchanged.
''' </summary>
Public Class MemberCoreProclamationLayer
    Inherits ObjectLayer(Of MemberCoreProclamation)
    Implements IDisposable
    Private disposedValue As Boolean = False        ' To detect redundant calls
    Public Sub New()
        MyBase.New(0, "MemberCoreProclamation")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreProclamation")
    End Sub
    ''' <summary>
    ''' The record argument goes first and the user ID third, while the one-argument constructor
    ''' passes the user ID first.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreProclamation", PUserID)
    End Sub
    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' Set even on repeated calls. Nothing is released here.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
