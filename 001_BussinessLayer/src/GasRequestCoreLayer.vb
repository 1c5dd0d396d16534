' Reassigns gas sanad rows (MemberCoreActivitySanad) that share one GasRequestCoreLog, so that
' each sanad ends up tied to a gas module of the same request with an equal money value. A SQL
' query picks the logs that hold several such sanads. For each log, the first sanad keeps the
' existing log and is matched to a module, while each later sanad gets its own new log plus a
' GasModuleLog for its module. Sanads with no direct match are queued and passed to GetSanadID,
' which can supply module IDs for a combined log. One DataModelDataContext tracks every entity,
' and Option Compare Text makes this file's plain string = comparisons case-insensitive.
Option Compare Text
Imports System.Data.Linq.SqlClient
Imports DataAccessLayer
Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of GasRequestCore)
    Implements IDisposable

    ''' <summary>
    ''' Works on one request when pId parses to its ID, or on every request with new-style modules
    ''' when pId is blank or "0". Changes are submitted step by step, so an exception rethrown
    ''' midway leaves earlier submitted changes in place.
    ''' </summary>
    Public Shared Function GenerateGasRequestCoreLog(pId As String) As Object
        Try
            ' Holds the logs whose first sanad has been handled, so later sanads of the same log
            ' take the split branch instead.
            Dim markedLogIds As New List(Of Decimal)
            Dim db As New DataModelDataContext
            If String.IsNullOrWhiteSpace(pId) Then
                pId = "0"
            End If
            Dim requestId As Decimal = 0
            ' Example: "42" yields requestId 42. A non-numeric value such as "abc" leaves
            ' requestId at 0 while pId keeps its text, so the per-request query runs with
            ' GasRequestCore=0. Invariant formatting keeps culture separators out of the SQL text.
            Decimal.TryParse(pId, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, requestId)
            ' Per-request mode selects the logs of this request that carry more than one sanad of
            ' the fixed course literal.
            Dim listQuery As String = "Select GasRequestCoreLog,Count(*) c from MemberCoreActivitySanad  where Course=N'سندبدهی گاز' " _
                                        & " and  GasRequestCoreLog in (select ID from GasRequestCoreLog  where GasRequestCore=" & requestId.ToString(Globalization.CultureInfo.InvariantCulture) & ") " _
                                        & "  Group By GasRequestCoreLog Having Count(*)>1"
            ' Whole-table mode covers only requests with a GasModule flagged IsNewModule. It
            ' counts distinct sanads so that joining several modules does not inflate the count,
            ' and it needs exactly two sanads per log.
            If pId = "0" Then
                listQuery = "Select GasRequestCoreLog,Count(distinct MemberCoreActivitySanad.ID) c from MemberCoreActivitySanad join GasRequestCoreLog On GasRequestCoreLog.ID=GasRequestCoreLog join GasModule On GasModule.GasRequestCore=GasRequestCoreLog.GasRequestCore  " _
                           & " where Course=N'سندبدهی گاز' " _
                           & " and GasModule.IsNewModule=1 " _
                           & "  Group By GasRequestCoreLog Having Count(distinct MemberCoreActivitySanad.ID)=2"
            End If

            For Each item In DataAccessLayer.GeneralRule.GetData(listQuery).Rows
                ' usedModuleIds and newSanads are reset for each log. A module taken by one sanad
                ' cannot match again within this log, but it can be reused for another log.
                Dim logId As Decimal = Convert.ToDecimal(item("GasRequestCoreLog"))
                Dim usedModuleIds As New List(Of Decimal)
                Dim newSanads As New List(Of Decimal)

                ' The sanads are materialized into a list so the loop can change
                ' sanad.GasRequestCoreLog and submit without disturbing the enumeration.
                Dim logSanads = (From x In db.MemberCoreActivitySanads
                                Where x.GasRequestCoreLog = logId And x.Course = "سندبدهی گاز"
                                Select x).ToList
                For Each sanad In logSanads
                    ' The first sanad processed for a log takes this branch. Once the log is
                    ' marked, the remaining sanads go to the split branch below.
                    If Not markedLogIds.Contains(item("GasRequestCoreLog")) Then

                        Dim glog As New GasRequestCoreLog
                        glog = (From x In db.GasRequestCoreLogs
                                    Where x.ID = logId).FirstOrDefault
                        ' A blank UserComment only marks the log, so the first sanad stays on the
                        ' original log without a module match.
                        If Not String.IsNullOrWhiteSpace(glog.UserComment) Then
                            ' This Continue For, like the one below, moves to the next sanad
                            ' without marking the log, so that next sanad is again treated as the
                            ' first one.
                            If glog.UserComment = "داده قدیمی" Then
                                Continue For
                            End If
                            Dim moduleNo As Double = 0
                            ' UserComment may hold a module number. When it does not parse,
                            ' isModuleNo stays False and the first lookup cannot match anything.
                            Dim isModuleNo As Boolean = Double.TryParse(glog.UserComment, moduleNo)
                            ' A candidate module must belong to the same request, have no
                            ' DEMIS_ENDS_ID, be unused in this log, be created no later than the
                            ' sanad date, and have ValueMoney equal to the sanad total. The
                            ' highest ID wins; for example, if modules 7 and 9 both match, module
                            ' 9 is taken.
                            Dim ModuleEdit = (From x In db.GasModules
                                            Where x.GasRequestCore = glog.GasRequestCore And
                                                     x.DEMIS_ENDS_ID.HasValue = False And
                                                     usedModuleIds.Contains(x.ID) = False And
                                                      x.CreatedDate <= sanad.SanadDate And
                                                     x.ValueMoney = sanad.TotalSanadValue And
                                                      isModuleNo And x.ModuleNo = moduleNo
                                            ).OrderByDescending(Function(xx) xx.ID).FirstOrDefault
                            ' Falls back to the same filters without the module number.
                            If ModuleEdit Is Nothing Then
                                ModuleEdit = (From x In db.GasModules
                                            Where x.GasRequestCore = glog.GasRequestCore And
                                                     x.DEMIS_ENDS_ID.HasValue = False And
                                                     usedModuleIds.Contains(x.ID) = False And
                                                      x.CreatedDate <= sanad.SanadDate And
                                                     x.ValueMoney = sanad.TotalSanadValue
                                            ).OrderByDescending(Function(xx) xx.ID).FirstOrDefault
                            End If
                            ' An unmatched sanad is queued in newSanads for GetSanadID after the
                            ' loop.
                            If ModuleEdit Is Nothing Then
                                newSanads.Add(sanad.ID)
                                Continue For
                            ElseIf ModuleEdit IsNot Nothing Then
                                usedModuleIds.Add(ModuleEdit.ID)
                                ' Rewrites UserComment to the matched module's number, so the log
                                ' records which module it now covers.
                                glog.UserComment = ModuleEdit.ModuleNo.ToString
                                ' Reuses the log's first GasModuleLog if one exists and only
                                ' repoints its GasModule. Otherwise it builds a new one dated from
                                ' the sanad.
                                Dim log = glog.GasModuleLogs.FirstOrDefault
                                If log Is Nothing Then
                                    log = New GasModuleLog
                                    With log
                                        .CreatedDate = sanad.SanadDate
                                        .GasModule = ModuleEdit.ID
                                        .GasTariff = ModuleEdit.GasTariff
                                        .LogDateTime = sanad.SanadDate & " " & sanad.SanadTime
                                        .FileTitle = ModuleEdit.ModuleNo
                                        .FinalPayValue = ModuleEdit.ValueMoney
                                        .MemberCore = ModuleEdit.GasRequestCore1.MemberCoreAgent
                                        .MW_GasModuleStep = MW_GasModuleSteps.درخواست_خام
                                        .MW_GasMemberType = MW_GasMemberType.مشترک
                                        .Creator = 9999
                                        .BI_GasResponseType = BI_GasResponseTypes.تایید
                                        .GasRequestCoreLog = glog.ID
                                    End With
                                End If
                                log.GasModule = ModuleEdit.ID
                                ' An ID of 0 means the entity is not yet saved, so it is queued
                                ' for insert.
                                If log.ID = 0 Then
                                    db.GasModuleLogs.InsertOnSubmit(log)
                                End If
                            End If
                        End If
                        markedLogIds.Add(item("GasRequestCoreLog"))
                    Else

                        'Edit Sanad

                        Dim logAdd = (From x In db.GasRequestCoreLogs
                                    Where x.ID = logId).FirstOrDefault

                        ' A later sanad is matched only on request, unused module, date and value;
                        ' no module number is consulted.
                        Dim ModuleEdit = (From x In db.GasModules
                                        Where x.GasRequestCore = logAdd.GasRequestCore And
                                                 x.DEMIS_ENDS_ID.HasValue = False And
                                                 usedModuleIds.Contains(x.ID) = False And
                                                      x.CreatedDate <= sanad.SanadDate And
                                                 x.ValueMoney = sanad.TotalSanadValue
                                        ).OrderByDescending(Function(xx) xx.ID).FirstOrDefault

                        If ModuleEdit Is Nothing Then
                            newSanads.Add(sanad.ID)
                            Continue For
                        End If
                        usedModuleIds.Add(ModuleEdit.ID)

                        ' Each later sanad gets a new log on the same request. The log copies the
                        ' user fields from the original and records the module number in
                        ' UserComment.
                        Dim log As New GasRequestCoreLog
                        With log
                            .LogDateTime = sanad.SanadDate & " " & sanad.SanadTime
                            .MW_GasRequestStep = 13
                            .MW_GasMemberType = MW_GasMemberType.کارشناس_ورود
                            .UserFullName = logAdd.UserFullName
                            .AdminComment = logAdd.AdminComment
                            .UserRoleName = "کارشناس ورود"
                            .IP = logAdd.IP
                            .UserComment = ModuleEdit.ModuleNo
                            .TotalFinalPayValue = 0
                            .MW_GasTariffType = Nothing
                            .GasRequestCore = logAdd.GasRequestCore
                        End With
                        ' Unlike the first branch, this GasModuleLog is dated today rather than
                        ' from the sanad.
                        Dim state As New GasModuleLog
                        With state
                            .CreatedDate = Today()
                            .GasModule = ModuleEdit.ID
                            .GasTariff = ModuleEdit.GasTariff
                            .LogDateTime = Today() & " " & GetSimpleTimeNow()
                            .FileTitle = ModuleEdit.ModuleNo
                            .FinalPayValue = ModuleEdit.ValueMoney
                            .MemberCore = logAdd.GasRequestCore1.MemberCoreAgent
                            .MW_GasModuleStep = MW_GasModuleSteps.درخواست_خام
                            .MW_GasMemberType = MW_GasMemberType.مشترک
                            .Creator = 9999
                            .BI_GasResponseType = BI_GasResponseTypes.تایید
                        End With
                        ' Adding the state to log.GasModuleLogs links it to the new log, so both
                        ' are inserted together.
                        log.GasModuleLogs.Add(state)
                        If log.ID = 0 Then
                            db.GasRequestCoreLogs.InsertOnSubmit(log)
                        End If
                        ' Submitting here makes the database assign log.ID before the sanad is
                        ' pointed at it.
                        db.SubmitChanges()
                        sanad.GasRequestCoreLog = log.ID
                    End If

                    ' Persists either the first-branch changes or the sanad's new log reference
                    ' from the split branch.
                    db.SubmitChanges()
                Next

                ' Queued sanads are handled after the loop, when usedModuleIds already lists every
                ' module taken by this log's direct matches.
                If newSanads.Count > 0 Then
                    For Each sanad In newSanads
                        Dim sanadItem = (From x In db.MemberCoreActivitySanads
                                        Where x.ID = sanad).FirstOrDefault
                        Dim moduleIds As New List(Of Decimal)
                        Dim excludedModuleIds As New List(Of Decimal)
                        Dim sanadLog = (From x In db.GasRequestCoreLogs Where x.ID = logId).FirstOrDefault
                        ' moduleIds starts empty, and a new log is built only if it holds entries
                        ' after the call.
                        GetSanadID(sanadItem, usedModuleIds, moduleIds, excludedModuleIds, sanadLog.GasRequestCore)
                        If moduleIds.Count > 0 Then
                            Dim logAdd = (From x In db.GasRequestCoreLogs
                                                Where x.ID = logId).FirstOrDefault
                            Dim log As New GasRequestCoreLog
                            With log
                                .LogDateTime = sanadItem.SanadDate & " " & sanadItem.SanadTime
                                .MW_GasRequestStep = 13
                                .MW_GasMemberType = MW_GasMemberType.کارشناس_ورود
                                .UserFullName = logAdd.UserFullName
                                .AdminComment = logAdd.AdminComment
                                .UserRoleName = "کارشناس ورود"
                                .IP = logAdd.IP
                                .UserComment = ""
                                .TotalFinalPayValue = 0
                                .MW_GasTariffType = Nothing
                                .GasRequestCore = logAdd.GasRequestCore
                            End With
                            ' UserComment collects module numbers, and trimming commas after each
                            ' append keeps the list tidy. For modules 3 and 5 it goes ",3", then
                            ' "3", then "3,5".
                            For Each addedModule In db.GasModules.Where(Function(x) moduleIds.Contains(x.ID)).ToList
                                log.UserComment &= "," & addedModule.ModuleNo.ToString
                                Dim stateNew As New GasModuleLog
                                With stateNew
                                    .CreatedDate = Today()
                                    .GasModule = addedModule.ID
                                    .GasTariff = addedModule.GasTariff
                                    .LogDateTime = Today() & " " & GetSimpleTimeNow()
                                    .FileTitle = addedModule.ModuleNo
                                    .FinalPayValue = addedModule.ValueMoney
                                    .MemberCore = logAdd.GasRequestCore1.MemberCoreAgent
                                    .MW_GasModuleStep = MW_GasModuleSteps.درخواست_خام
                                    .MW_GasMemberType = MW_GasMemberType.مشترک
                                    .Creator = 9999
                                    .BI_GasResponseType = BI_GasResponseTypes.تایید
                                End With
                                log.GasModuleLogs.Add(stateNew)
                                log.UserComment = log.UserComment.Trim(","c)
                            Next
                            ' Same two-step save as the split branch: insert, then submit to get
                            ' log.ID, then repoint the sanad and submit again.
                            If log.ID = 0 Then
                                db.GasRequestCoreLogs.InsertOnSubmit(log)
                            End If
                            db.SubmitChanges()
                            sanadItem.GasRequestCoreLog = log.ID
                            db.SubmitChanges()
                        End If
                    Next

                End If
            Next
        Catch ex As Exception
            ' Throw with no argument rethrows the caught exception and keeps its original stack
            ' trace.
            Throw
        End Try
    End Function

End Class
