' Before a gas module record is saved (unless it is being deleted), its project, region, city and
' gas tariff are worked out from stored rows, and the chosen tariff's ID and total value are
' copied onto the object before the base layer save. The constructors pass the entity name to
' ObjectLayer, and Dispose follows the standard pattern without releasing any resources.
Imports DataAccessLayer
Public Class UserApplicationGasModuleLayer
    Inherits ObjectLayer(Of UserApplicationGasModule)
    Implements IDisposable

    Public Overrides Sub Save(Action As ObjectControl)

        Try

            Dim l As New GasTariffLayer(1, 0)

            ' Deletes skip the tariff lookup, so a row can be removed even when no tariff matches
            ' it.
            If Action <> ObjectControl.Delete Then

                ' Reads ProjectNID from the stored row, replacing any value on the object; with no
                ' matching row the object's own value is kept.
                If Db.UserApplicationGasModules.Any(Function(s) s.ID = PropertyObject.ID) Then
                    PropertyObject.ProjectNID = Db.UserApplicationGasModules.Where(Function(s) s.ID = PropertyObject.ID).Select(Function(x) x.ProjectNID).FirstOrDefault
                End If

                ' City starts as the project's BI_City, or Nothing when there is no project row or
                ' no city.
                Dim City As Integer? = Db.ProjectNIDs.Where(Function(x) x.ID = PropertyObject.ProjectNID).Select(Function(x) DirectCast(x.BI_City, Integer?)).FirstOrDefault
            
                ' The region comes only from the stored row, so a record whose ID is not yet
                ' stored gets Nothing and keeps the project's city.
                Dim Region = Db.UserApplicationGasModules.Where(Function(x) x.ID = PropertyObject.ID).Select(Function(x) x.BI_GasRegion).FirstOrDefault

                If Region.HasValue Then
                    PropertyObject.BI_GasRegion = Db.UserApplicationGasModules.Where(Function(x) x.ID = PropertyObject.ID).Select(Function(x) x.BI_GasRegion).FirstOrDefault
                    Dim CityRegion = Db.BI_GasRegions.Where(Function(x) x.ID = PropertyObject.BI_GasRegion).Select(Function(x) DirectCast(x.BI_City, Integer?)).FirstOrDefault
                    ' A region's city overrides the project's city: with project city 5 and region
                    ' city 8 the tariff is looked up for 8, and a region with no city keeps 5.
                    If CityRegion.HasValue Then
                        City = CityRegion
                    End If
                End If
                Dim Tariff As GasTariff = l.GetTariffObject(City, PropertyObject)
                ' With no tariff, the exception is raised before MyBase.Save, so nothing is
                ' written.
                If Tariff Is Nothing Then
                    Throw New Exception("تعرفه ای برای این کنتور پیدا نشد")
                Else
                    PropertyObject.GasTariff = Tariff.ID
                    ' ValueMoney is replaced with the tariff's Extra_TotalValue on every insert or
                    ' update.
                    PropertyObject.ValueMoney = Tariff.Extra_TotalValue
                End If
            End If

            MyBase.Save(Action)
        Catch ex As Exception

            ' A bare Throw rethrows the exception while keeping its original stack trace.
            Throw
        End Try
    End Sub
    Public Sub New()
        MyBase.New(0, "UserApplicationGasModule")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "UserApplicationGasModule")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "UserApplicationGasModule", PUserID)
    End Sub
#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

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

End Class
