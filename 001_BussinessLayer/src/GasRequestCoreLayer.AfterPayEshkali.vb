' Handles the step after an online payment on a gas request: it loads the request log named by the
' payment document, and only when that log is at step 10 does it queue a new step-5 log entry and
' move the request's open modules back to step 5. Every change is made on the passed data context
' and nothing is submitted here, so the caller must submit it.
Option Compare Text

Imports DataAccessLayer

Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of DataAccessLayer.GasRequestCore)
    Implements IDisposable
    Public Sub AfterPayEshkali(ByRef pObjSanad As DataAccessLayer.MemberCoreActivitySanad, pDb As DataAccessLayer.DataModelDataContext)

        Try
            Dim vGasRequestCoreLogId As Decimal = CDec(pObjSanad.GasRequestCoreLog)
            Dim vGasRequestCoreLog As DataAccessLayer.GasRequestCoreLog = (From cn In pDb.GasRequestCoreLogs
                                                        Where cn.ID = vGasRequestCoreLogId
                                                       ).FirstOrDefault
            With vGasRequestCoreLog
                ' At any other step the context is left untouched; if no log matched, this access
                ' throws and the error is rethrown below.
                If .MW_GasRequestStep = 10 Then
                    Dim vLogId As Decimal = CDec(pObjSanad.GasRequestCoreLog)
                    Dim ObjTarikhche As DataAccessLayer.GasRequestCoreLog = New DataAccessLayer.GasRequestCoreLog
                    With ObjTarikhche
                        ' The timestamp text is today's date, a space, then the current time.
                        .LogDateTime = GeneralObject.Today & " " & GeneralObject.GetSimpleTimeNow
                        .MW_GasRequestStep = 5
                        .MW_GasMemberType = 1
                        .UserFullName = vGasRequestCoreLog.GasRequestCore1.MemberCore.Description
                        .AdminComment = "پرداخت آنلاین"
                        .UserRoleName = "مجری"
                        .IP = PropertyObject.IP
                        .DateConfirmFishOwner = pObjSanad.DateConfirmFishOwner
                        .GasRequestCore = (From x In Db.GasRequestCoreLogs
                                            Where x.ID = vLogId
                                            Select x.GasRequestCore).FirstOrDefault
                    End With
                    ' Only modules of the same request with no DEMIS_ENDS_ID and at step 7 or 15
                    ' are reset; the others keep their state.
                    Dim vGasModules As List(Of GasModule) = (From x In pDb.GasModules
                                                                 Where ((x.GasRequestCore = vGasRequestCoreLog.GasRequestCore) And (x.DEMIS_ENDS_ID.HasValue = False) And (x.MW_GasModuleStep = 7 Or x.MW_GasModuleStep = 15))
                                                                 ).ToList
                    For Each vGasModule As GasModule In vGasModules
                        With vGasModule

                            .MW_GasModuleStep = 5
                            .MemberCoreDateTime = Nothing
                            .MemberCoreReportDateTime = Nothing

                        End With
                    Next
                    ' This only queues the insert; nothing is written until the caller submits
                    ' pDb.
                    pDb.GasRequestCoreLogs.InsertOnSubmit(ObjTarikhche)
                End If
            End With

        Catch ex As Exception

            ' A bare Throw keeps the original stack trace.
            Throw
        End Try

    End Sub

End Class
