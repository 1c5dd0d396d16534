Option Compare Text

Imports DataAccessLayer

''' <summary>
''' Lookup layer for gas usage tariffs, keyed by usage type and effective date.
''' </summary>
Public Class BI_GasUsageTypeTariffLayer : Inherits ObjectLayer(Of BI_GasUsageTypeTariff) : Implements IDisposable

    ''' <summary>
    ''' Returns the tariff for the given usage type at the current effective date, or Nothing when
    ''' no row matches.
    ''' </summary>
    Public Function GetBI_GasUsageTypeTariff(ByVal pBI_GasUsageType As Integer) As BI_GasUsageTypeTariff
        Try

            ' The effective date is compared as a string, so stored EffectiveDate values must use
            ' exactly the same format.
            Dim ET As String = Me.GetEffectiveDate
            ' If several rows share the same type and date, FirstOrDefault returns one of them
            ' with no defined order.
            Return Me.Db.BI_GasUsageTypeTariffs.Where(Function(x) x.BI_GasUsageType = pBI_GasUsageType And _
            x.EffectiveDate = ET).FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function
#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean), which is the  
    ' Overloads of Dispose() method for the class.
    Public Sub New()
        MyBase.New(0, "BI_GasUsageTypeTariff")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "BI_GasUsageTypeTariff")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "BI_GasUsageTypeTariff", PUserID)
    End Sub
    Private disposedValue As Boolean = False        ' To detect redundant calls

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
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
