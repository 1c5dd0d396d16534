' Picks gas modules of one request whose values add up exactly to a sanad's total, and returns
' their IDs through moduleIds. Candidates have no DEMIS_ENDS_ID, were created by the sanad date,
' are worth at most the total, and are in neither the used nor the excluded list. They are taken
' cheapest first. An overshoot moves every picked ID into excludedModuleIds and restarts, so each
' pass drops at least one module.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of DataAccessLayer.GasRequestCore)
    Implements IDisposable


    Private Shared Sub GetSanadID(ByVal objsanad As DataAccessLayer.MemberCoreActivitySanad, ByVal usedModuleIds As List(Of Decimal), ByVal moduleIds As List(Of Decimal), ByRef excludedModuleIds As List(Of Decimal), ByVal IDGasreRequest As Decimal)
        Try
            Dim db As New DataAccessLayer.DataModelDataContext()
            Dim Total As Decimal = 0
            Dim excludedSoFar As New List(Of Decimal)
            For Each it In excludedModuleIds
                excludedSoFar.Add(it)
            Next
            Dim candidates = From p In db.GasModules
                        Where p.GasRequestCore = IDGasreRequest And p.ValueMoney <= objsanad.TotalSanadValue And p.DEMIS_ENDS_ID.HasValue = False And excludedSoFar.Contains(p.ID) = False And usedModuleIds.Contains(p.ID) = False And p.CreatedDate <= objsanad.SanadDate
                        Order By p.ValueMoney
            For Each it In candidates.ToList
                Total += it.ValueMoney
                moduleIds.Add(it.ID)


                If Total = objsanad.TotalSanadValue Then
                    Exit Sub
                End If
                ' Example: a total of 100 with values 30, 50 and 60 reaches 140, so all three are
                ' excluded and the retry runs on the remaining modules.
                If Total > objsanad.TotalSanadValue Then
                    For Each it2 In moduleIds
                        excludedModuleIds.Add(it2)
                    Next
                    moduleIds.Clear()
                    GetSanadID(objsanad, usedModuleIds, moduleIds, excludedModuleIds, IDGasreRequest)
                    Exit Sub
                End If
            Next
            ' No exact sum was found, so the caller gets an empty list.
            moduleIds.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub


End Class
