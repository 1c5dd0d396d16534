Option Compare Text
Imports System.Linq.Dynamic
Imports DataAccessLayer
Imports System.Data.Linq.SqlClient
Public Class MW_MemberTaskLayer
    Inherits ObjectLayer(Of MW_MemberTask)
    Implements IDisposable
    Public Function GetMW_MemberTask()
        Try
            Dim List = (From x In Db.MW_MemberTasks Where x.ID = 1 Or x.ID = 2)
            Return List.ToList


        Catch ex As Exception
            Throw
        End Try
    End Function
#Region "Constructor"
    Public Sub New()
        MyBase.New(0, "MW_MemberTask")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MW_MemberTask")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MW_MemberTask", PUserID)
    End Sub
#End Region

#Region "Destructor"
#Region "IDisposable Support"
    Private disposedValue As Boolean = False ' To detect redundant calls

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
#End Region
#End Region

End Class
