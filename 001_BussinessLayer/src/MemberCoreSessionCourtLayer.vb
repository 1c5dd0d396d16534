Option Compare Text
Imports System.Data.SqlClient
Imports DataAccessLayer

''' <summary>
''' Has no Save override, so every action uses the ObjectLayer Save unchanged.
''' </summary>
Public Class MemberCoreSessionCourtLayer
    Inherits ObjectLayer(Of MemberCoreSessionCourt)
    Implements IDisposable

#Region "Dispose Debug"
    Public Sub New()
        MyBase.New(0, "MemberCoreSessionCourt")
    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreSessionCourt")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreSessionCourt", PUserID)
    End Sub
#End Region
#Region "Dispose Debug"

    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here. The flag only records that Dispose has run.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
