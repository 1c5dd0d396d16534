' Turns an applicant's saved meter-module rows (UserApplicationGasModules, keyed by
' Extra_IdenUser) into GasModule and GasUnit records on the current GasRequestCore, through the
' shared .Db context. It first queues deletion of modules whose user rows are marked "Deleted". It
' then picks a starting module number and gives each remaining row a new or existing module, a
' number and its units. Along the way it adds up the request's PayValueMoney. Deletions and
' additions are only queued or attached to PropertyObject; nothing here submits them, so the
' caller must submit the context afterwards.
Option Compare Text
Imports DataAccessLayer
Imports System.Data.Linq.SqlClient
Imports System.Data.Linq
Imports System.Linq.Expressions

Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of GasRequestCore)
    Implements IDisposable

#Region "  FillGasModule  "
    Private Sub FillGasModule(ByVal MaxEcode As Decimal, ByVal ECode As String, ByVal MW_GasRequestStause As Integer, Optional ByVal IsAdmin As Boolean = False)
        Try
            With Me
                If Not String.IsNullOrWhiteSpace(.PropertyObject.Extra_IdenUser) Then
                    Dim UserGasModules As New List(Of UserApplicationGasModule)
                    ' Only live rows count; the exception below stops the whole fill when the
                    ' applicant has none, before anything is deleted or renumbered.
                    UserGasModules = (From x In .Db.UserApplicationGasModules Where x.IdenUser = CType(.PropertyObject.Extra_IdenUser, Double) And x.UnitCount <> "Deleted").ToList
                    If UserGasModules.Count = 0 Then
                        Throw New Exception("لطفا اطلاعات کنتور ها را با زدن کپی واحد ها تکمیل نمایید بروز خطا")
                    End If
                    ' Reset so the loop below can rebuild the total from each module's ValueMoney
                    ' without counting an earlier run twice.
                    .PropertyObject.PayValueMoney = 0
                    For Each QGasModule In (From x In .Db.UserApplicationGasModules Where x.IdenUser = CType(.PropertyObject.Extra_IdenUser, Double) And x.UnitCount = "Deleted" And x.GasModule > 0).ToList
                        Dim QGM = (From x In .Db.GasModules Where x.ID = QGasModule.GasModule).FirstOrDefault
                        If (Not QGM Is Nothing) Then
                            ' Only modules at step 1 or 3 are removed; at any other step the
                            ' module stays even though its user row is "Deleted". Logs and units
                            ' are queued before the module so the rows that point at it go too.
                            If QGM.MW_GasModuleStep = 1 Or QGM.MW_GasModuleStep = 3 Then
                                Dim QGMlogs = (From x In .Db.GasModuleLogs Where x.GasModule = QGM.ID).ToList
                                If QGMlogs.Count > 0 Then
                                    .Db.GasModuleLogs.DeleteAllOnSubmit(QGMlogs)
                                End If
                                .Db.GasUnits.DeleteAllOnSubmit((From x In .Db.GasUnits Where x.GasModule = QGM.ID).ToList)
                                .Db.GasModules.DeleteOnSubmit(QGM)
                            End If
                        End If
                    Next

                    ' A Nothing setting skips numbering from settings, and MaxEcode keeps the
                    ' caller's value. A zero or negative setting makes MaxModuleNo stay 0.
                    Dim MaxModuleNoInGasSetting = .Db.GasSettings.FirstOrDefault.MaxModuleNo
                    Dim FindGasModuleNull As Boolean = False
                    If MaxModuleNoInGasSetting IsNot Nothing Then
                        Dim MaxModuleNo As Decimal = 0
                        If MaxModuleNoInGasSetting > 0 Then
                            ' Returns the highest module number at or above the setting, or 0 when
                            ' none exists. The 0 case (and a null result) falls back to the
                            ' setting itself.
                            Dim nextModuleNo As Object = GeneralRule.ExecuteScaller("select ISNULL(Max(ModuleNo),0) from GasModule where ModuleNo>=" & MaxModuleNoInGasSetting.ToString)
                            If nextModuleNo Is Nothing Then
                                nextModuleNo = MaxModuleNoInGasSetting
                                FindGasModuleNull = True
                            ElseIf String.IsNullOrWhiteSpace(nextModuleNo.ToString) OrElse Convert.ToDecimal(nextModuleNo) = 0 Then
                                nextModuleNo = MaxModuleNoInGasSetting
                                FindGasModuleNull = True
                            End If

                            ' The returned maximum is already in use, so this advances at least
                            ' once. For example, setting 1000 with 1005 as the highest existing
                            ' number gives 1006, if 1006 is free.
                            If FindGasModuleNull = False Then
                                ' Moves nextModuleNo forward to the first module number not yet in use.
                                Do While (From x In .Db.GasModules Where x.ModuleNo = Convert.ToDecimal(nextModuleNo) Select x.ID).FirstOrDefault > 0
                                    nextModuleNo = Convert.ToDecimal(nextModuleNo) + 1
                                Loop
                            End If
                            MaxModuleNo = Convert.ToDecimal(nextModuleNo)
                        End If

                        ' The skip loop lands on the first free number and the decrement steps
                        ' back one, so the per-module increment hands out that free number first.
                        ' For example, 1006 free means MaxEcode becomes 1005, and the first module
                        ' gets 1006.
                        MaxEcode = MaxModuleNo
                        Do While (From x In .Db.GasModules Where x.ModuleNo = Convert.ToDecimal(MaxEcode) Select x.ID).FirstOrDefault > 0
                            MaxEcode += 1
                        Loop
                        MaxEcode -= 1
                    End If

                    For Each QGasModule In UserGasModules

                        ' MaxEcode advances for every row, even rows later skipped or keeping
                        ' their old number, so such rows leave that number unused.
                        MaxEcode += 1
                        Dim CQ As New GasModule
                        If QGasModule.GasModule IsNot Nothing Then
                            CQ = (From x In .Db.GasModules Where x.ID = QGasModule.GasModule).FirstOrDefault
                        End If
                        Dim Common As New DataAccessLayer.Common
                        ' Copies the user row's values onto the new or loaded module through the
                        ' shared Common helper, before the explicit assignments below override
                        ' specific fields.
                        Common.CopyObjectForUpdateNotZeroValue(QGasModule, CQ)

                        If IsAdmin Then
                            ' In admin mode a module added later inherits approval and reviewer
                            ' details from the request's first module that has no DEMIS_ENDS_ID.
                            Dim activeModule As GasModule = (From x In .Db.GasModules Where x.GasRequestCore = .PropertyObject.ID And x.DEMIS_ENDS_ID Is Nothing).FirstOrDefault
                            If activeModule IsNot Nothing Then
                                With CQ
                                    .BI_GasResponseType = BI_GasResponseTypes.تایید
                                    .MemberCore = activeModule.MemberCore
                                    .MemberCoreDateTime = activeModule.MemberCoreDateTime
                                    .MW_GasModuleStep = activeModule.MW_GasModuleStep
                                    .MemberComment = "بعد از اشکالی توسط کارشناس اضافه شد"
                                End With
                            End If
                        End If

                        CQ.UnitNos = QGasModule.UnitCount
                        Dim HasChsngeT As Boolean = False
                        If CQ.ID > 0 Then
                            Dim FDR = CQ.GasRequestCore1.BI_GasRegionDetail
                            ' Compares the module's own request region with the current request's
                            ' stored region. A mismatch on a module still below step 4 forces
                            ' renumbering.
                            If FDR <> (From x In .Db.GasRequestCores Where x.ID = .PropertyObject.ID).Select(Function(x) x.BI_GasRegionDetail).FirstOrDefault Then
                                If CQ.MW_GasModuleStep < 4 Then
                                    HasChsngeT = True
                                End If
                            End If
                            ' Modules with a DEMIS_ENDS_ID are left as loaded: no renumbering, no
                            ' field updates and no unit changes.
                            If CQ.DEMIS_ENDS_ID IsNot Nothing Then
                                Continue For
                            End If
                        End If
                        If CQ.ModuleNo = 0 Or HasChsngeT Then
                            ' With any GasLetterNos rows, MainModuleNo mirrors the whole number.
                            ' Otherwise, when there is no setting, it keeps the digits after the
                            ' sixth. For example, 1234567890 gives 7890.
                            If .Db.GasLetterNos.Count > 0 Then
                                CQ.MainModuleNo = Convert.ToDecimal(MaxEcode.ToString.Trim)
                            Else
                                If MaxEcode.ToString.Length > 6 And MaxModuleNoInGasSetting Is Nothing Then
                                    CQ.MainModuleNo = CDec(MaxEcode.ToString.Substring(6))
                                End If
                            End If
                            CQ.ModuleNo = MaxEcode
                        End If


                        ' Writes the final number back to the user row so the next fill sees it as
                        ' already numbered.
                        QGasModule.ModuleNo = CQ.ModuleNo
                        If CQ.ID = 0 Then CQ.MW_GasModuleStep = MW_GasRequestStause
                        If CQ.ID = 0 Then CQ.CreatedDate = GeneralObject.Today()
                        CQ.ModuleCapacity = QGasModule.ModuleCapacity
                        CQ.ModuleMetraj = QGasModule.ModuleMetraj
                        CQ.GasTariff = QGasModule.GasTariff
                        CQ.MemberCoreAgentModule = .PropertyObject.MemberCoreAgent
                        If CQ.MemberCoreAgentModule = 0 Then CQ.MemberCoreAgentModule = Nothing '' عامل ثبت اطلاعات(پیمانکار) در مرحله اطلاعات مشترک
                        CQ.ValueMoney = QGasModule.ValueMoney
                        CQ.BI_GasUsageType = QGasModule.BI_GasUsageType
                        CQ.MW_GasTariffType = QGasModule.MW_GasTariffType
                        ' A new child of an existing module shares the parent's ModuleNo,
                        ' overriding the number just assigned. GasVersion is the count of modules
                        ' already holding that number, padded to two digits. For example, 3 gives
                        ' "03" and 12 gives "12".
                        If QGasModule.ParentID IsNot Nothing And QGasModule.GasModule Is Nothing Then
                            Dim parentModule = (From x In .Db.GasModules Where x.ID = QGasModule.ParentID).FirstOrDefault
                            If parentModule IsNot Nothing Then
                                CQ.ParentID = QGasModule.ParentID
                                Dim sameNumberCount = (From x In .Db.GasModules Where x.ModuleNo = parentModule.ModuleNo).Count
                                CQ.ModuleNo = parentModule.ModuleNo
                                CQ.GasVersion = sameNumberCount.ToString
                                If sameNumberCount < 10 Then CQ.GasVersion = "0" & sameNumberCount.ToString
                            End If
                        End If

                        ' Each module overwrites the request's tariff type, so the last row
                        ' processed decides it.
                        .PropertyObject.MW_GasTariffType = QGasModule.MW_GasTariffType
                        .PropertyObject.PayValueMoney += CQ.ValueMoney
                        ' When the user row has no unit rows, one unit is still created below, yet
                        ' CountUnit stays 0.
                        CQ.CountUnit = QGasModule.UserApplicationGasUnits.ToList.Count

                        If QGasModule.UserApplicationGasUnits.ToList.Count > 0 Then
                            For Each QUserGasUnit In QGasModule.UserApplicationGasUnits.ToList
                                Dim VU As New GasUnit
                                If QGasModule.GasModule IsNot Nothing Then
                                    ' Reuses the existing unit with the same number on the linked
                                    ' module, so repeated fills update units instead of
                                    ' duplicating them.
                                    VU = (From x In .Db.GasUnits Where x.GasModule = QGasModule.GasModule And x.UnitNo = QUserGasUnit.UnitNo).FirstOrDefault
                                End If
                                If VU Is Nothing Then
                                    VU = New GasUnit
                                End If
                                VU.MW_GasUnitModuleRequestType = QUserGasUnit.MW_GasUnitModuleRequestType
                                VU.UnitNo = QUserGasUnit.UnitNo
                                ' A module not yet saved has no ID, so the unit is tied through
                                ' the navigation property and gets its key on submit.
                                If CQ.ID = 0 Then
                                    VU.GasModule1 = CQ
                                Else
                                    VU.GasModule = CQ.ID
                                End If
                                ' A blank CreatedDate marks a unit that did not exist before. Only
                                ' such units are stamped and attached to the request, while loaded
                                ' units are just updated.
                                If String.IsNullOrWhiteSpace(VU.CreatedDate) Then
                                    VU.CreatedDate = GeneralObject.Today
                                    If CQ.ID = 0 Then VU.Creator = .UserTableID
                                    .PropertyObject.GasUnits.Add(VU)
                                End If
                            Next
                        Else
                            ' Without unit rows, UnitNos is treated as a single unit number, so it
                            ' must convert to a number or CDbl and CInt throw.
                            Dim VU As New GasUnit
                            If QGasModule.GasModule IsNot Nothing Then
                                VU = (From x In .Db.GasUnits Where x.GasModule = QGasModule.GasModule And x.UnitNo = CDbl(CQ.UnitNos)).FirstOrDefault
                            End If
                            If VU Is Nothing Then
                                VU = New GasUnit
                            End If
                            VU.MW_GasUnitModuleRequestType = 1
                            VU.UnitNo = CInt(CQ.UnitNos)
                            If String.IsNullOrWhiteSpace(VU.CreatedDate) Then
                                VU.Creator = .UserTableID
                                If CQ.ID = 0 Then
                                    VU.GasModule1 = CQ
                                Else
                                    VU.GasModule = CQ.ID
                                End If
                                VU.CreatedDate = GeneralObject.Today
                                .PropertyObject.GasUnits.Add(VU)
                            End If
                        End If
                        ' Only new modules are attached to the request. Loaded ones came through
                        ' .Db and are updated in place.
                        If CQ.ID = 0 Then
                            CQ.IsNewModule = True
                            .PropertyObject.GasModules.Add(CQ)
                        End If

                    Next
                End If
            End With
        Catch ex As Exception
            ' Throw with no argument keeps the original stack trace. The Try block adds no
            ' handling of its own.
            Throw
        End Try
    End Sub
#End Region
End Class
