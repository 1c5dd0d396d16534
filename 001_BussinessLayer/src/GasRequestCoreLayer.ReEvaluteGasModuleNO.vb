' Recomputes and saves the module number of each gas module whose CreatedDate contains a fixed
' text pattern. For each module it builds a candidate from the year part of GeneralObject.Today
' and a region code. The global MaxModuleNo setting and then a per-city GasLetterNo setting can
' replace that candidate. Each module is submitted before the next one is processed, so later max
' queries see numbers already assigned. Exceptions are rethrown unchanged.
Option Compare Text

Imports DataAccessLayer

Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of GasRequestCore)
    Implements IDisposable


    Public Sub ReEvaluteGasModuleNO()
        Try
            ' ToList loads the whole set before the loop starts changing and submitting rows.
            For Each Item In Db.GasModules.Where(Function(x) x.CreatedDate.Contains("1401/04/")).ToList
                Dim gasRequestCore = Item.GasRequestCore1
                Dim NewModuleNO As Decimal = Nothing
                Dim cityID As Integer? = Db.OwnerGasRequests.Where(Function(x) x.ID = Item.GasRequestCore1.OwnerGasRequest).Select(Function(x) x.ProjectNID1.BI_City).FirstOrDefault
                Dim BIRegionCode As String = ""
                BIRegionCode = Db.BI_GasRegions.Where(Function(x) x.ID = Item.GasRequestCore1.BI_GasRegion).Select(Function(x) x.EntityCode).FirstOrDefault
                cityID = Db.BI_GasRegions.Where(Function(x) x.ID = Item.GasRequestCore1.BI_GasRegion).Select(Function(x) x.BI_City).FirstOrDefault
                ' For city 1 the prefix code comes from the region detail instead of the region.
                If cityID = 1 Then
                    BIRegionCode = Db.BI_GasRegionDetails.Where(Function(x) x.ID = Item.GasRequestCore1.BI_GasRegionDetail).Select(Function(x) x.EntityCode).FirstOrDefault
                End If
                ' Reads the highest ModuleNo whose text starts with the year part, the region code
                ' and four zeros, or 0 when no row matches.
                NewModuleNO = CDec(GeneralRule.ExecuteScaller("select ISNULL(Max(ModuleNo),0) from GasModule where cast(GasModule.ModuleNo  as nvarchar(250)) like '" & GeneralObject.Today().Split("/")(0) & BIRegionCode & "0000%' "))
                If String.IsNullOrWhiteSpace(NewModuleNO.ToString) Or NewModuleNO = 0 Then
                    ' With no match the series restarts at the prefix plus five zeros. For
                    ' example, year part Y and code 12 give Y1200000, which the increment below
                    ' turns into Y1200001.
                    NewModuleNO = Convert.ToDecimal(GeneralObject.Today().Split("/")(0) & BIRegionCode & "00000")
                End If

                NewModuleNO += 1
                Dim MaxModuleNo = Db.GasSettings.FirstOrDefault.MaxModuleNo
                Dim FlagModuleNO As Boolean = False
                If MaxModuleNo.HasValue Then
                    Dim ModuelID As Decimal = Nothing, ModuleNo_ As Object
                    If MaxModuleNo > 0 Then
                        ' A positive MaxModuleNo overrides the prefix scheme and continues from
                        ' the highest number at or above it.
                        ModuleNo_ = GeneralRule.ExecuteScaller("select ISNULL(Max(ModuleNo),0) from GasModule where ModuleNo>=" & MaxModuleNo.ToString)
                        If ModuleNo_ Is Nothing Then
                            ModuleNo_ = MaxModuleNo
                            FlagModuleNO = True
                        Else
                            If String.IsNullOrWhiteSpace(ModuleNo_.ToString) OrElse Convert.ToDecimal(ModuleNo_) = 0 Then
                                ModuleNo_ = MaxModuleNo
                                FlagModuleNO = True
                            End If
                        End If
                        If Not FlagModuleNO Then
                            ' Starting from that existing maximum, the loop steps upward until a
                            ' number no module uses is found, normally the maximum plus one.
                            Do While Db.GasModules.Where(Function(x) x.ModuleNo = Convert.ToDecimal(ModuleNo_)).Select(Function(x) x.ID).FirstOrDefault > 0
                                ModuleNo_ = Convert.ToDecimal(ModuleNo_) + 1
                            Loop
                        End If
                        NewModuleNO = Convert.ToDecimal(ModuleNo_)
                    End If
                End If
                ' Without a MaxModuleNo setting, MainModuleNo takes the digits after the first six
                ' characters.
                If NewModuleNO.ToString.Length > 6 And Not MaxModuleNo.HasValue Then
                    Item.MainModuleNo = CDec(NewModuleNO.ToString.Substring(6))
                End If
                If Db.GasLetterNos.Count > 0 Then
                    Dim GasLetterNo = Db.GasLetterNos.Where(Function(x) x.BI_City = cityID).FirstOrDefault
                    If Not GasLetterNo Is Nothing Then
                        ' When the city has a letter-number setting, it takes one more than the highest
                        ' later module number at or above MaxLetterNo, or MaxLetterNo itself.
                        Dim GasModuleX = Db.GasModules.Where(Function(x) x.GasRequestCore1.OwnerGasRequest1.ProjectNID1.BI_City = cityID And x.ModuleNo >= GasLetterNo.MaxLetterNo And x.CreatedDate > "1401/04/01").OrderByDescending(Function(x) x.ModuleNo).Select(Function(x) x.ModuleNo).FirstOrDefault
                        If GasModuleX = 0 Then
                            NewModuleNO = GasLetterNo.MaxLetterNo
                        Else
                            NewModuleNO = GasModuleX + 1
                        End If
                    End If
                End If
                ' Both fields receive the final number. Submitting here makes it visible to the
                ' next iteration's queries.
                Item.ModuleNo = NewModuleNO
                Item.MainModuleNo = NewModuleNO
                Db.SubmitChanges()
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub



End Class
