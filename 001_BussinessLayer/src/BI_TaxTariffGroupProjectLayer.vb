Option Compare Text
Imports DataAccessLayer

''' <summary>
''' Adds nothing to the base ObjectLayer behaviour and only binds the entity to the
''' "BI_TaxTariffGroupProject" name.
''' </summary>
Public Class BI_TaxTariffGroupProjectLayer
    Inherits ObjectLayer(Of BI_TaxTariffGroupProject)
    Implements IDisposable

    Public Sub New()
        MyBase.New(0, "BI_TaxTariffGroupProject")

    End Sub

    Public Sub New(ByVal PUserID As Integer)

        MyBase.New(PUserID, "BI_TaxTariffGroupProject")

    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "BI_TaxTariffGroupProject", PUserID)

    End Sub
#Region "  IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' Nothing is released here. The flag only makes repeated Dispose calls harmless.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region
End Class
