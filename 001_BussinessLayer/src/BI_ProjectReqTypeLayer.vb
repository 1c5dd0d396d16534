' Provides BI_ProjectReqType data through the generic ObjectLayer base, adding a lookup sorted by
' EntityCode that returns only ID and Description.
Imports DataAccessLayer

Public Class BI_ProjectReqTypeLayer
    Inherits ObjectLayer(Of BI_ProjectReqType)
    Implements IDisposable

    Public Function GetBIEntityCode()
        ' Sorts on EntityCode even though it is not projected, and ToList runs the query before
        ' returning a list of anonymous-typed rows.
        Dim Q = (From x In Db.BI_ProjectReqTypes Order By x.EntityCode _
                        Select x.ID, x.Description).ToList
        Return Q
    End Function

#Region "Dispose"

    ' To detect redundant calls
    Private disposedValue As Boolean = False

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes repeat calls no-ops, though nothing is released yet.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

    Public Sub New()
        MyBase.New(0, "BI_ProjectReqType")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "BI_ProjectReqType")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        ' This base overload takes i first and PUserID last.
        MyBase.New(i, "BI_ProjectReqType", PUserID)
    End Sub

End Class
