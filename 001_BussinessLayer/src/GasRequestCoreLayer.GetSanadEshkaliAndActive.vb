' Builds gas-request MemberCoreActivitySanad records from a GasRequestCoreLog. Each method fills
' the sanad it is given, or a new one, with project and payer data taken through the log's
' GasRequestCore1 and OwnerGasRequest1. It stamps the current date and time and derives
' TotalESIValueExtra and TaxValue from the total. GetSanadEshkaliByValue uses a caller-given
' amount and reads module details through Db. GetSanadActive takes its amounts from the log.
' Neither method submits changes; the caller receives the filled object.
Imports System.Data.Linq.SqlClient
Imports System.Data.Linq
Imports System.Linq.Expressions
Imports DataAccessLayer

Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of GasRequestCore)


    Public Function GetSanadEshkaliByValue(ByVal objsanad1 As MemberCoreActivitySanad, ByVal pMoneyValue As Integer, ByVal ObjGasreqLog As GasRequestCoreLog, ByVal pGasMOduleLogID As Decimal) As MemberCoreActivitySanad
        Try
            ' A missing or zero TotalFinalPayValue yields Nothing and leaves objsanad1 untouched,
            ' even though the amount actually written below is pMoneyValue.
            If ObjGasreqLog.TotalFinalPayValue Is Nothing Then
                Return Nothing
            ElseIf ObjGasreqLog.TotalFinalPayValue = 0 Then
                Return Nothing
            End If
            ' refrencetype is never assigned, so MW_RefrenceType is always cleared to Nothing.
            Dim refrencetype As Short?
            ' A caller-supplied sanad is changed in place and returned; only a null one is
            ' replaced.
            If objsanad1 Is Nothing Then objsanad1 = New MemberCoreActivitySanad()
            With objsanad1
                .Course = "اشکالی گاز"
                .OwnerProject = (ObjGasreqLog.GasRequestCore1.OwnerGasRequest1.OwnerProject)
                .ProjectNID = ObjGasreqLog.GasRequestCore1.OwnerGasRequest1.ProjectNID
                .MemberCorePayer = ObjGasreqLog.GasRequestCore1.MemberCoreAgent
                .MW_RefrenceType = refrencetype
                .MW_TariffGroupProjectType = TariffGroupProjectType.گاز
                .SanadDate = GeneralObject.Today
                .SanadTime = GeneralObject.GetSimpleTimeNow
                .TotalSanadValue = pMoneyValue
                ' Example: pMoneyValue 1000 gives TotalESIValueExtra 150, then TaxValue
                ' Convert.ToInt64(13.5) = 14, because Convert.ToInt64 rounds halves to the even
                ' number.
                .TotalESIValueExtra = Convert.ToInt64(Convert.ToDouble(.TotalSanadValue) * 0.15)
                .TaxValue = Convert.ToInt64(Convert.ToDouble(.TotalESIValueExtra) * 0.09)
                .TotalSanadValueToPay = pMoneyValue
                .GasModuleLog = pGasMOduleLogID
                .GasRequestCoreLog = ObjGasreqLog.ID
                ' If no GasModuleLog row matches, UserConfirmFishOwner keeps its previous value.
                Dim NoeNaghshe = (From x In Db.GasModuleLogs Where x.ID = pGasMOduleLogID Select New With {.ModuleNo = x.GasModule1.ModuleNo, .Version = x.GasModule1.GasVersion}).FirstOrDefault
                If NoeNaghshe IsNot Nothing Then
                    .UserConfirmFishOwner = ("نقشه:" & NoeNaghshe.ModuleNo.ToString())
                    ' The version suffix is added only when the version text is non-blank.
                    If Not String.IsNullOrWhiteSpace(NoeNaghshe.Version) Then
                        .UserConfirmFishOwner &= " ورژن" & NoeNaghshe.Version.ToString()
                    End If
                End If
            End With

            Return objsanad1
        Catch ex As Exception
            ' Rethrows with the original stack trace; no error is handled here.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Declared as Object, but it returns the filled MemberCoreActivitySanad.
    ''' </summary>
    Public Function GetSanadActive(ByVal objsanad1 As MemberCoreActivitySanad, ByVal ObjGasreqLog As GasRequestCoreLog) As Object
        Try
            Dim refrencetype As Short?
            If objsanad1 Is Nothing Then objsanad1 = New MemberCoreActivitySanad()
            With objsanad1
                .Course = "مرحله دوم گاز"
                .OwnerProject = ObjGasreqLog.GasRequestCore1.OwnerGasRequest1.OwnerProject
                .ProjectNID = ObjGasreqLog.GasRequestCore1.OwnerGasRequest1.ProjectNID
                .MemberCorePayer = ObjGasreqLog.GasRequestCore1.MemberCoreAgent
                .MW_RefrenceType = refrencetype
                .MW_TariffGroupProjectType = TariffGroupProjectType.گاز
                .SanadDate = GeneralObject.Today
                .SanadTime = GeneralObject.GetSimpleTimeNow
                ' Unlike GetSanadEshkaliByValue, this method also sets PayValue and does not set
                ' GasModuleLog or UserConfirmFishOwner.
                .TotalSanadValue = ObjGasreqLog.TotalFinalPayValue
                .TotalESIValueExtra = Convert.ToInt64(Convert.ToDouble(.TotalSanadValue) * 0.15)
                .TaxValue = Convert.ToInt64(Convert.ToDouble(.TotalESIValueExtra) * 0.09)
                .PayValue = .TotalSanadValue

                .TotalSanadValueToPay = ObjGasreqLog.TotalFinalPayValue
                .GasRequestCoreLog = ObjGasreqLog.ID
            End With

            Return objsanad1

        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
